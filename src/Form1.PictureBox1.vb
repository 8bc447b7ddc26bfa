Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Unlike the other controls this one is Private, so only Form1 can reach it. Making it Friend
    ''' would open it to the whole assembly.
    ''' </summary>
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
