''' <summary>
''' The training video window that opens beside the main window at start (ckVideo skips it). Video
''' playback is not part of this build, so it shows its title only.
''' </summary>
Public Class TrainingVideo
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblVideo As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.lblVideo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblVideo
        '
        Me.lblVideo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVideo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblVideo.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.lblVideo.Name = "lblVideo"
        Me.lblVideo.Text = "Ralvaren Training Video"
        Me.lblVideo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrainingVideo
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(320, 240)
        Me.Controls.Add(Me.lblVideo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "TrainingVideo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Text = "Training Video"
        Me.ResumeLayout(False)
    End Sub

End Class
