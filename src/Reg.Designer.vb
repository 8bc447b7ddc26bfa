Partial Class Reg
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
    Friend WithEvents lblIDNum2 As System.Windows.Forms.Label
    Friend WithEvents lblIDNum3 As System.Windows.Forms.Label
    Friend WithEvents pnWiz_Front As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCusProID2 As System.Windows.Forms.Label
    Friend WithEvents lblCongatulate2 As System.Windows.Forms.Label
    Friend WithEvents lblLic2 As System.Windows.Forms.Label
    Friend WithEvents rdTelephone2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdInternet2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents pnWiz_Back As System.Windows.Forms.Panel
    Friend WithEvents txtInPutReg As System.Windows.Forms.TextBox
    Friend WithEvents txtInPutReg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInPutReg2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInPutReg3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInPutReg4 As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblIDNum As System.Windows.Forms.Label
    Friend WithEvents swFalsh As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents btnRegNow As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblLic As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Reg))
        Me.lblIDNum2 = New System.Windows.Forms.Label()
        Me.lblIDNum3 = New System.Windows.Forms.Label()
        Me.pnWiz_Front = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCusProID2 = New System.Windows.Forms.Label()
        Me.lblCongatulate2 = New System.Windows.Forms.Label()
        Me.lblLic2 = New System.Windows.Forms.Label()
        Me.rdTelephone2 = New System.Windows.Forms.RadioButton()
        Me.rdInternet2 = New System.Windows.Forms.RadioButton()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.pnWiz_Back = New System.Windows.Forms.Panel()
        Me.txtInPutReg = New System.Windows.Forms.TextBox()
        Me.txtInPutReg1 = New System.Windows.Forms.TextBox()
        Me.txtInPutReg2 = New System.Windows.Forms.TextBox()
        Me.txtInPutReg3 = New System.Windows.Forms.TextBox()
        Me.txtInPutReg4 = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.lblIDNum = New System.Windows.Forms.Label()
        Me.swFalsh = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.btnRegNow = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblLic = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pnWiz_Front.SuspendLayout()
        Me.pnWiz_Back.SuspendLayout()
        CType(Me.swFalsh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblIDNum2
        '
        Me.lblIDNum2.Location = New System.Drawing.Point(544, 504)
        Me.lblIDNum2.Name = "lblIDNum2"
        Me.lblIDNum2.Size = New System.Drawing.Size(8, 8)
        Me.lblIDNum2.TabIndex = 16
        '
        'lblIDNum3
        '
        Me.lblIDNum3.Location = New System.Drawing.Point(560, 504)
        Me.lblIDNum3.Name = "lblIDNum3"
        Me.lblIDNum3.Size = New System.Drawing.Size(8, 8)
        Me.lblIDNum3.TabIndex = 17
        '
        'pnWiz_Front
        '
        Me.pnWiz_Front.BackColor = System.Drawing.Color.White
        Me.pnWiz_Front.BackgroundImage = CType(resources.GetObject("pnWiz_Front.BackgroundImage"), System.Drawing.Image)
        Me.pnWiz_Front.Controls.Add(Me.Label3)
        Me.pnWiz_Front.Controls.Add(Me.Label2)
        Me.pnWiz_Front.Controls.Add(Me.lblCusProID2)
        Me.pnWiz_Front.Controls.Add(Me.lblCongatulate2)
        Me.pnWiz_Front.Controls.Add(Me.lblLic2)
        Me.pnWiz_Front.Controls.Add(Me.rdTelephone2)
        Me.pnWiz_Front.Controls.Add(Me.rdInternet2)
        Me.pnWiz_Front.Location = New System.Drawing.Point(0, 0)
        Me.pnWiz_Front.Name = "pnWiz_Front"
        Me.pnWiz_Front.Size = New System.Drawing.Size(592, 440)
        Me.pnWiz_Front.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 312)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "To continue, click Next"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 16)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "How would you like to activate Ralvaren?"
        '
        'lblCusProID2
        '
        Me.lblCusProID2.BackColor = System.Drawing.Color.White
        Me.lblCusProID2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCusProID2.Location = New System.Drawing.Point(48, 88)
        Me.lblCusProID2.Name = "lblCusProID2"
        Me.lblCusProID2.Size = New System.Drawing.Size(512, 32)
        Me.lblCusProID2.TabIndex = 48
        Me.lblCusProID2.Text = "You can activate Ralvaren over a telephone or through the internet. Activation ove" & _
        "r the internet is quick and easy.  "
        Me.lblCusProID2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCongatulate2
        '
        Me.lblCongatulate2.BackColor = System.Drawing.Color.White
        Me.lblCongatulate2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCongatulate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCongatulate2.Location = New System.Drawing.Point(24, 48)
        Me.lblCongatulate2.Name = "lblCongatulate2"
        Me.lblCongatulate2.Size = New System.Drawing.Size(536, 40)
        Me.lblCongatulate2.TabIndex = 47
        Me.lblCongatulate2.Text = "Congratulations on your purchase of the Ralvaren software"
        Me.lblCongatulate2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLic2
        '
        Me.lblLic2.BackColor = System.Drawing.Color.White
        Me.lblLic2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLic2.ForeColor = System.Drawing.Color.Black
        Me.lblLic2.Location = New System.Drawing.Point(48, 128)
        Me.lblLic2.Name = "lblLic2"
        Me.lblLic2.Size = New System.Drawing.Size(488, 56)
        Me.lblLic2.TabIndex = 45
        Me.lblLic2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdTelephone2
        '
        Me.rdTelephone2.BackColor = System.Drawing.Color.White
        Me.rdTelephone2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdTelephone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdTelephone2.ForeColor = System.Drawing.Color.Black
        Me.rdTelephone2.Location = New System.Drawing.Point(32, 264)
        Me.rdTelephone2.Name = "rdTelephone2"
        Me.rdTelephone2.Size = New System.Drawing.Size(392, 24)
        Me.rdTelephone2.TabIndex = 44
        Me.rdTelephone2.Text = "    I want to telephone a customer service representative to activate Ralvaren." & _
        ""
        '
        'rdInternet2
        '
        Me.rdInternet2.BackColor = System.Drawing.Color.White
        Me.rdInternet2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdInternet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdInternet2.ForeColor = System.Drawing.Color.Black
        Me.rdInternet2.Location = New System.Drawing.Point(32, 232)
        Me.rdInternet2.Name = "rdInternet2"
        Me.rdInternet2.Size = New System.Drawing.Size(296, 24)
        Me.rdInternet2.TabIndex = 43
        Me.rdInternet2.Text = "    Yes, let's activate Ralvaren over the internet now."
        '
        'btnConnect
        '
        Me.btnConnect.BackColor = System.Drawing.Color.White
        Me.btnConnect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnConnect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConnect.Location = New System.Drawing.Point(440, 448)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(112, 32)
        Me.btnConnect.TabIndex = 49
        Me.btnConnect.Text = "Next"
        '
        'pnWiz_Back
        '
        Me.pnWiz_Back.BackColor = System.Drawing.Color.White
        Me.pnWiz_Back.BackgroundImage = CType(resources.GetObject("pnWiz_Back.BackgroundImage"), System.Drawing.Image)
        Me.pnWiz_Back.Controls.Add(Me.Label16)
        Me.pnWiz_Back.Controls.Add(Me.Label15)
        Me.pnWiz_Back.Controls.Add(Me.Label14)
        Me.pnWiz_Back.Controls.Add(Me.Label13)
        Me.pnWiz_Back.Controls.Add(Me.Label12)
        Me.pnWiz_Back.Controls.Add(Me.Label11)
        Me.pnWiz_Back.Controls.Add(Me.Label10)
        Me.pnWiz_Back.Controls.Add(Me.Label9)
        Me.pnWiz_Back.Controls.Add(Me.Label8)
        Me.pnWiz_Back.Controls.Add(Me.Label7)
        Me.pnWiz_Back.Controls.Add(Me.Label6)
        Me.pnWiz_Back.Controls.Add(Me.Label5)
        Me.pnWiz_Back.Controls.Add(Me.Label4)
        Me.pnWiz_Back.Controls.Add(Me.Label1)
        Me.pnWiz_Back.Controls.Add(Me.txtInPutReg)
        Me.pnWiz_Back.Controls.Add(Me.txtInPutReg1)
        Me.pnWiz_Back.Controls.Add(Me.txtInPutReg2)
        Me.pnWiz_Back.Controls.Add(Me.txtInPutReg3)
        Me.pnWiz_Back.Controls.Add(Me.txtInPutReg4)
        Me.pnWiz_Back.Controls.Add(Me.lblID)
        Me.pnWiz_Back.Controls.Add(Me.lblLic)
        Me.pnWiz_Back.Controls.Add(Me.lblIDNum)
        Me.pnWiz_Back.Controls.Add(Me.swFalsh)
        Me.pnWiz_Back.Location = New System.Drawing.Point(0, 0)
        Me.pnWiz_Back.Name = "pnWiz_Back"
        Me.pnWiz_Back.Size = New System.Drawing.Size(592, 440)
        Me.pnWiz_Back.TabIndex = 19
        '
        'txtInPutReg
        '
        Me.txtInPutReg.BackColor = System.Drawing.Color.White
        Me.txtInPutReg.Enabled = False
        Me.txtInPutReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInPutReg.Location = New System.Drawing.Point(72, 272)
        Me.txtInPutReg.Name = "txtInPutReg"
        Me.txtInPutReg.Size = New System.Drawing.Size(80, 26)
        Me.txtInPutReg.TabIndex = 29
        Me.txtInPutReg.Text = ""
        '
        'txtInPutReg1
        '
        Me.txtInPutReg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInPutReg1.Location = New System.Drawing.Point(152, 272)
        Me.txtInPutReg1.Name = "txtInPutReg1"
        Me.txtInPutReg1.Size = New System.Drawing.Size(80, 26)
        Me.txtInPutReg1.TabIndex = 28
        Me.txtInPutReg1.Text = ""
        '
        'txtInPutReg2
        '
        Me.txtInPutReg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInPutReg2.Location = New System.Drawing.Point(232, 272)
        Me.txtInPutReg2.Name = "txtInPutReg2"
        Me.txtInPutReg2.Size = New System.Drawing.Size(80, 26)
        Me.txtInPutReg2.TabIndex = 33
        Me.txtInPutReg2.Text = ""
        '
        'txtInPutReg3
        '
        Me.txtInPutReg3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInPutReg3.Location = New System.Drawing.Point(312, 272)
        Me.txtInPutReg3.Name = "txtInPutReg3"
        Me.txtInPutReg3.Size = New System.Drawing.Size(80, 26)
        Me.txtInPutReg3.TabIndex = 34
        Me.txtInPutReg3.Text = ""
        '
        'txtInPutReg4
        '
        Me.txtInPutReg4.BackColor = System.Drawing.Color.White
        Me.txtInPutReg4.Enabled = False
        Me.txtInPutReg4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInPutReg4.Location = New System.Drawing.Point(392, 272)
        Me.txtInPutReg4.Name = "txtInPutReg4"
        Me.txtInPutReg4.ReadOnly = True
        Me.txtInPutReg4.Size = New System.Drawing.Size(72, 26)
        Me.txtInPutReg4.TabIndex = 37
        Me.txtInPutReg4.Text = ""
        '
        'lblID
        '
        Me.lblID.BackColor = System.Drawing.Color.White
        Me.lblID.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblID.ForeColor = System.Drawing.Color.Red
        Me.lblID.Location = New System.Drawing.Point(64, 184)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(96, 32)
        Me.lblID.TabIndex = 30
        Me.lblID.Text = "License ID:"
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIDNum
        '
        Me.lblIDNum.BackColor = System.Drawing.Color.Transparent
        Me.lblIDNum.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDNum.ForeColor = System.Drawing.Color.Red
        Me.lblIDNum.Location = New System.Drawing.Point(160, 184)
        Me.lblIDNum.Name = "lblIDNum"
        Me.lblIDNum.Size = New System.Drawing.Size(288, 32)
        Me.lblIDNum.TabIndex = 31
        Me.lblIDNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'swFalsh
        '
        Me.swFalsh.ContainingControl = Me
        Me.swFalsh.Enabled = True
        Me.swFalsh.Location = New System.Drawing.Point(-40, 39)
        Me.swFalsh.Name = "swFalsh"
        Me.swFalsh.OcxState = CType(resources.GetObject("swFalsh.OcxState"), System.Windows.Forms.AxHost.State)
        Me.swFalsh.Size = New System.Drawing.Size(664, 407)
        Me.swFalsh.TabIndex = 44
        '
        'btnRegNow
        '
        Me.btnRegNow.BackColor = System.Drawing.Color.White
        Me.btnRegNow.Enabled = False
        Me.btnRegNow.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRegNow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRegNow.Location = New System.Drawing.Point(32, 448)
        Me.btnRegNow.Name = "btnRegNow"
        Me.btnRegNow.Size = New System.Drawing.Size(112, 32)
        Me.btnRegNow.TabIndex = 35
        Me.btnRegNow.Text = "Finish"
        Me.btnRegNow.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(424, 496)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(8, 20)
        Me.TextBox1.TabIndex = 51
        Me.TextBox1.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(576, 496)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(8, 20)
        Me.TextBox2.TabIndex = 52
        Me.TextBox2.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 24)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Activate Ralvaren by phone"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(184, 16)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Just four steps, and you're done "
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(304, 16)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Steps 1:  Call to speak with a customer care representative:"
        '
        'lblLic
        '
        Me.lblLic.BackColor = System.Drawing.Color.Transparent
        Me.lblLic.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLic.ForeColor = System.Drawing.Color.Black
        Me.lblLic.Location = New System.Drawing.Point(35, 304)
        Me.lblLic.Name = "lblLic"
        Me.lblLic.Size = New System.Drawing.Size(488, 72)
        Me.lblLic.TabIndex = 32
        Me.lblLic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(320, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Toll Free: 800-555-0199  "
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(392, 23)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Step 2: Provide the representative with you Customer and Product ID. "
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(64, 141)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(304, 23)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Which can found inside your Ralvaren software case."
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(24, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(312, 23)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Step 3: Provide representative with the following License ID"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(24, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(504, 23)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Step 4: Insert the Confirmation ID you recieve from the representative into the f" & _
        "ields below "
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(100, 248)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 24)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "A"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(179, 248)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 24)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "B"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(258, 248)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 24)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "C"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(337, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 24)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "D"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(416, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 24)
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "E"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 392)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 23)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "When done, click Finish."
        '
        'Reg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(584, 486)
        Me.Controls.Add(Me.pnWiz_Front)
        Me.Controls.Add(Me.pnWiz_Back)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.lblIDNum3)
        Me.Controls.Add(Me.lblIDNum2)
        Me.Controls.Add(Me.btnRegNow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Reg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ralvaren Registration Wizard"
        Me.TopMost = True
        Me.pnWiz_Front.ResumeLayout(False)
        Me.pnWiz_Back.ResumeLayout(False)
        CType(Me.swFalsh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
