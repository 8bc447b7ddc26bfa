Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the star sign picture; each lookup click replaces its image and disposes the old one.
    ''' </summary>
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
