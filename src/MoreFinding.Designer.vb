Partial Public Class MoreFinding
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents picMoreBoss As System.Windows.Forms.PictureBox
    Friend WithEvents picMoreHouse As System.Windows.Forms.PictureBox
    Friend WithEvents picMoreCoworker As System.Windows.Forms.PictureBox
    Friend WithEvents lblMoreDetail As System.Windows.Forms.Label
    Friend WithEvents lblMoreHouse As System.Windows.Forms.Label
    Friend WithEvents lblMoreCoworker As System.Windows.Forms.Label
    Friend WithEvents lblMoreBoss As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MoreFinding))
        Me.picMoreBoss = New System.Windows.Forms.PictureBox
        Me.picMoreHouse = New System.Windows.Forms.PictureBox
        Me.picMoreCoworker = New System.Windows.Forms.PictureBox
        Me.lblMoreBoss = New System.Windows.Forms.Label
        Me.lblMoreCoworker = New System.Windows.Forms.Label
        Me.lblMoreHouse = New System.Windows.Forms.Label
        Me.lblMoreDetail = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'picMoreBoss
        '
        Me.picMoreBoss.BackColor = System.Drawing.Color.Transparent
        Me.picMoreBoss.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMoreBoss.Image = CType(resources.GetObject("picMoreBoss.Image"), System.Drawing.Image)
        Me.picMoreBoss.Location = New System.Drawing.Point(72, 112)
        Me.picMoreBoss.Name = "picMoreBoss"
        Me.picMoreBoss.Size = New System.Drawing.Size(32, 32)
        Me.picMoreBoss.TabIndex = 0
        Me.picMoreBoss.TabStop = False
        '
        'picMoreHouse
        '
        Me.picMoreHouse.BackColor = System.Drawing.Color.Transparent
        Me.picMoreHouse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMoreHouse.Image = CType(resources.GetObject("picMoreHouse.Image"), System.Drawing.Image)
        Me.picMoreHouse.Location = New System.Drawing.Point(400, 112)
        Me.picMoreHouse.Name = "picMoreHouse"
        Me.picMoreHouse.Size = New System.Drawing.Size(32, 32)
        Me.picMoreHouse.TabIndex = 1
        Me.picMoreHouse.TabStop = False
        '
        'picMoreCoworker
        '
        Me.picMoreCoworker.BackColor = System.Drawing.Color.Transparent
        Me.picMoreCoworker.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMoreCoworker.Image = CType(resources.GetObject("picMoreCoworker.Image"), System.Drawing.Image)
        Me.picMoreCoworker.Location = New System.Drawing.Point(240, 112)
        Me.picMoreCoworker.Name = "picMoreCoworker"
        Me.picMoreCoworker.Size = New System.Drawing.Size(32, 32)
        Me.picMoreCoworker.TabIndex = 2
        Me.picMoreCoworker.TabStop = False
        '
        'lblMoreBoss
        '
        Me.lblMoreBoss.BackColor = System.Drawing.Color.Transparent
        Me.lblMoreBoss.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.lblMoreBoss.Location = New System.Drawing.Point(24, 152)
        Me.lblMoreBoss.Name = "lblMoreBoss"
        Me.lblMoreBoss.Size = New System.Drawing.Size(128, 23)
        Me.lblMoreBoss.TabIndex = 3
        Me.lblMoreBoss.Text = "Lucky Jobs"
        Me.lblMoreBoss.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMoreCoworker
        '
        Me.lblMoreCoworker.BackColor = System.Drawing.Color.Transparent
        Me.lblMoreCoworker.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.lblMoreCoworker.Location = New System.Drawing.Point(184, 152)
        Me.lblMoreCoworker.Name = "lblMoreCoworker"
        Me.lblMoreCoworker.Size = New System.Drawing.Size(160, 23)
        Me.lblMoreCoworker.TabIndex = 3
        Me.lblMoreCoworker.Text = "Co-Workers Comp"
        Me.lblMoreCoworker.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMoreHouse
        '
        Me.lblMoreHouse.BackColor = System.Drawing.Color.Transparent
        Me.lblMoreHouse.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.lblMoreHouse.Location = New System.Drawing.Point(336, 152)
        Me.lblMoreHouse.Name = "lblMoreHouse"
        Me.lblMoreHouse.Size = New System.Drawing.Size(176, 23)
        Me.lblMoreHouse.TabIndex = 3
        Me.lblMoreHouse.Text = "Home Address"
        Me.lblMoreHouse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblMoreDetail
        '
        Me.lblMoreDetail.BackColor = System.Drawing.Color.Transparent
        Me.lblMoreDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.lblMoreDetail.Location = New System.Drawing.Point(8, 56)
        Me.lblMoreDetail.Name = "lblMoreDetail"
        Me.lblMoreDetail.Size = New System.Drawing.Size(504, 56)
        Me.lblMoreDetail.TabIndex = 4
        '
        'MoreFinding
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(522, 182)
        Me.Controls.Add(Me.lblMoreDetail)
        Me.Controls.Add(Me.lblMoreBoss)
        Me.Controls.Add(Me.picMoreCoworker)
        Me.Controls.Add(Me.picMoreHouse)
        Me.Controls.Add(Me.picMoreBoss)
        Me.Controls.Add(Me.lblMoreCoworker)
        Me.Controls.Add(Me.lblMoreHouse)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "MoreFinding"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "More Finding"
        Me.ResumeLayout(False)

    End Sub

End Class
