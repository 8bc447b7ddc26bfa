''' <summary>
''' The options dialog opened by a double-click on the status bar. Each time it opens it shows
''' ChSave, ckCustom4, ckCustom2, ckCustom1 and ckCustom5 of the main window (CTM.From1); OK hands
''' the choices back there.
''' </summary>
Public Class Custom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each box mirrors one box on CTM.From1: ChSave4 with ChSave, ckCustom44 with ckCustom4,
    ''' ckCustom24 with ckCustom2, ckCustom14 with ckCustom1, and ckCustom54 with ckCustom5.
    ''' </summary>
    Friend WithEvents ChSave4 As System.Windows.Forms.CheckBox
    Friend WithEvents ckCustom44 As System.Windows.Forms.CheckBox
    Friend WithEvents ckCustom24 As System.Windows.Forms.CheckBox
    Friend WithEvents ckCustom14 As System.Windows.Forms.CheckBox
    Friend WithEvents ckCustom54 As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ChSave4 = New System.Windows.Forms.CheckBox
        Me.ckCustom44 = New System.Windows.Forms.CheckBox
        Me.ckCustom24 = New System.Windows.Forms.CheckBox
        Me.ckCustom14 = New System.Windows.Forms.CheckBox
        Me.ckCustom54 = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ChSave4
        '
        Me.ChSave4.Location = New System.Drawing.Point(16, 16)
        Me.ChSave4.Name = "ChSave4"
        Me.ChSave4.Size = New System.Drawing.Size(320, 24)
        Me.ChSave4.Text = "Show the Save and Open button"
        '
        'ckCustom14
        '
        Me.ckCustom14.Location = New System.Drawing.Point(16, 44)
        Me.ckCustom14.Name = "ckCustom14"
        Me.ckCustom14.Size = New System.Drawing.Size(320, 24)
        Me.ckCustom14.Text = "Calculate without questions"
        '
        'ckCustom24
        '
        Me.ckCustom24.Location = New System.Drawing.Point(16, 72)
        Me.ckCustom24.Name = "ckCustom24"
        Me.ckCustom24.Size = New System.Drawing.Size(320, 24)
        Me.ckCustom24.Text = "Do not ask to confirm the date of birth"
        '
        'ckCustom44
        '
        Me.ckCustom44.Location = New System.Drawing.Point(16, 100)
        Me.ckCustom44.Name = "ckCustom44"
        Me.ckCustom44.Size = New System.Drawing.Size(320, 24)
        Me.ckCustom44.Text = "Do not ask for a middle name"
        '
        'ckCustom54
        '
        Me.ckCustom54.Location = New System.Drawing.Point(16, 128)
        Me.ckCustom54.Name = "ckCustom54"
        Me.ckCustom54.Size = New System.Drawing.Size(320, 24)
        Me.ckCustom54.Text = "Mute the sounds"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(256, 164)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.Text = "OK"
        '
        'Custom
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(352, 204)
        Me.Controls.Add(Me.ChSave4)
        Me.Controls.Add(Me.ckCustom14)
        Me.Controls.Add(Me.ckCustom24)
        Me.Controls.Add(Me.ckCustom44)
        Me.Controls.Add(Me.ckCustom54)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Custom"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Custom Options"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Copying CheckState rather than Checked carries an indeterminate state across as well, so the
    ''' dialog starts from the main window's current values when it loads.
    ''' </summary>
    Private Sub Custom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ChSave4.CheckState = CTM.From1.ChSave.CheckState
        ckCustom44.CheckState = CTM.From1.ckCustom4.CheckState
        ckCustom24.CheckState = CTM.From1.ckCustom2.CheckState
        ckCustom14.CheckState = CTM.From1.ckCustom1.CheckState
        ckCustom54.CheckState = CTM.From1.ckCustom5.CheckState
    End Sub

    ''' <summary>
    ''' The values are written back only here, so closing the dialog any other way leaves the main
    ''' window's boxes unchanged.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        CTM.From1.ChSave.CheckState = ChSave4.CheckState
        CTM.From1.ckCustom4.CheckState = ckCustom44.CheckState
        CTM.From1.ckCustom2.CheckState = ckCustom24.CheckState
        CTM.From1.ckCustom1.CheckState = ckCustom14.CheckState
        CTM.From1.ckCustom5.CheckState = ckCustom54.CheckState
    End Sub

End Class
