''' <summary>
''' The help window: the caller loads media\Hp\HelpAll.rtf into rtfHelp and moves it to a heading.
''' </summary>
Public Class Help
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtfHelp As System.Windows.Forms.RichTextBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.rtfHelp = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'rtfHelp
        '
        Me.rtfHelp.BackColor = System.Drawing.Color.White
        Me.rtfHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfHelp.Name = "rtfHelp"
        Me.rtfHelp.ReadOnly = True
        '
        'Help
        '
        Me.ClientSize = New System.Drawing.Size(520, 420)
        Me.Controls.Add(Me.rtfHelp)
        Me.Name = "Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ralvaren Help"
        Me.ResumeLayout(False)
    End Sub

End Class
