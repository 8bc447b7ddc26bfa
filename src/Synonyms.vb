''' <summary>
''' The small dictionary window: DisplayDictionary puts the meaning of the selected word into
''' txtsynonyms and moves the window to where it was last left.
''' </summary>
Public Class Synonyms
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtsynonyms As System.Windows.Forms.TextBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.txtsynonyms = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtsynonyms
        '
        Me.txtsynonyms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtsynonyms.Multiline = True
        Me.txtsynonyms.Name = "txtsynonyms"
        Me.txtsynonyms.ReadOnly = True
        Me.txtsynonyms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'Synonyms
        '
        Me.ClientSize = New System.Drawing.Size(280, 120)
        Me.Controls.Add(Me.txtsynonyms)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "Synonyms"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Word And Meaning"
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub

End Class
