''' <summary>
''' The splash window shown while Form1_Load scans the media folder; lblDrama tells which folder is
''' being read.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Docking to fill overrides its 440 by 40 size, so the text centres in the whole window.
    ''' </summary>
    Friend WithEvents lblDrama As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblDrama = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblDrama
        '
        Me.lblDrama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDrama.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular)
        Me.lblDrama.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.lblDrama.Name = "lblDrama"
        Me.lblDrama.Size = New System.Drawing.Size(440, 40)
        Me.lblDrama.Text = "Please Wait,  Loading......"
        Me.lblDrama.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form2
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(440, 160)
        Me.Controls.Add(Me.lblDrama)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ralvaren"
        Me.ResumeLayout(False)
    End Sub

End Class
