Imports System.Math
Imports Microsoft.Win32
Imports System.Media
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.Security.Permissions
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading
Imports System.Threading.Thread
Imports System
Imports SHDocVw
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.mnuContext = New System.Windows.Forms.ContextMenu
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuprint_Grammer = New System.Windows.Forms.ContextMenu
        Me.mnuSynonym = New System.Windows.Forms.MenuItem
        Me.mnuFont = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Your_Ralvaren = New System.Windows.Forms.TabPage
        Me.Business_Deals = New System.Windows.Forms.TabPage
        Me.Marriage_Partner = New System.Windows.Forms.TabPage
        Me.Lucky_Job = New System.Windows.Forms.TabPage
        Me.New_Born = New System.Windows.Forms.TabPage
        Me.Personal_Year = New System.Windows.Forms.TabPage
        Me.About_Ralvaren = New System.Windows.Forms.TabPage
        Me.txtPhotoCkickFront = New System.Windows.Forms.RichTextBox
        Me.btnDockClose = New System.Windows.Forms.Button
        Me.btnDockFalse = New System.Windows.Forms.Button
        Me.lblMonth = New System.Windows.Forms.Label
        Me.cboMonths = New System.Windows.Forms.ComboBox
        Me.lblDate = New System.Windows.Forms.Label
        Me.cboDays = New System.Windows.Forms.ComboBox
        Me.lblYear = New System.Windows.Forms.Label
        Me.cboYears = New System.Windows.Forms.ComboBox
        Me.txtScutDate = New System.Windows.Forms.TextBox
        Me.btnCustomOption = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblMI = New System.Windows.Forms.Label
        Me.txtMI = New System.Windows.Forms.TextBox
        Me.lblfrontnametop = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.btnCkName = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.btnAddHelp1 = New System.Windows.Forms.Button
        Me.picStart = New System.Windows.Forms.PictureBox
        Me.lblBirthAakadra = New System.Windows.Forms.Label
        Me.lblFromBirth = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblYourRalvaren = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblMarriageZodiac = New System.Windows.Forms.Label
        Me.lblZodiac2 = New System.Windows.Forms.Label
        Me.txtZodiac = New System.Windows.Forms.TextBox
        Me.btnclickpic = New System.Windows.Forms.Button
        Me.Buttonsize = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnAllNumbers = New System.Windows.Forms.Button
        Me.btnAllNumbers2 = New System.Windows.Forms.Button
        Me.btnAllNumbers3 = New System.Windows.Forms.Button
        Me.btnAllNumbers4 = New System.Windows.Forms.Button
        Me.btnAllNumbers5 = New System.Windows.Forms.Button
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lbl5 = New System.Windows.Forms.Label
        Me.lblClickPicture = New System.Windows.Forms.Label
        Me.lblClickPic = New System.Windows.Forms.Label
        Me.lblResonIs = New System.Windows.Forms.Label
        Me.lblFullResult = New System.Windows.Forms.Label
        Me.lblDetail = New System.Windows.Forms.Label
        Me.RichTex2front = New System.Windows.Forms.RichTextBox
        Me.RichTex3front = New System.Windows.Forms.RichTextBox
        Me.RichTex4front = New System.Windows.Forms.RichTextBox
        Me.RichTex5front = New System.Windows.Forms.RichTextBox
        Me.rtfFinal = New System.Windows.Forms.RichTextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.picLoveReplace = New System.Windows.Forms.PictureBox
        Me.txtLastName02 = New System.Windows.Forms.TextBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txtPersonal1 = New System.Windows.Forms.RichTextBox
        Me.btnWhatRalvaren = New System.Windows.Forms.Button
        Me.btnWhatAstrolo = New System.Windows.Forms.Button
        Me.btnHistory = New System.Windows.Forms.Button
        Me.btnQuran = New System.Windows.Forms.Button
        Me.btnBible = New System.Windows.Forms.Button
        Me.bthTorah = New System.Windows.Forms.Button
        Me.btnGita = New System.Windows.Forms.Button
        Me.btnWhyWork = New System.Windows.Forms.Button
        Me.btnHowTo = New System.Windows.Forms.Button
        Me.btnAboutUs = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblGrammer = New System.Windows.Forms.Label
        Me.btngrammerHelp = New System.Windows.Forms.Button
        Me.btnAddHelp3 = New System.Windows.Forms.Button
        Me.lblLoading = New System.Windows.Forms.Label
        Me.SmoothProgressBar1 = New SmoothProgressBar.SmoothProgressBar
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.lblvideo = New System.Windows.Forms.Label
        Me.pic1Page = New System.Windows.Forms.PictureBox
        Me.pic2Page = New System.Windows.Forms.PictureBox
        Me.pic3Page = New System.Windows.Forms.PictureBox
        Me.pic4Page = New System.Windows.Forms.PictureBox
        Me.pic5Page = New System.Windows.Forms.PictureBox
        Me.pic6Page = New System.Windows.Forms.PictureBox
        Me.lblclip1 = New System.Windows.Forms.Label
        Me.lblclip2 = New System.Windows.Forms.Label
        Me.lblclip3 = New System.Windows.Forms.Label
        Me.lblclip4 = New System.Windows.Forms.Label
        Me.lblclip5 = New System.Windows.Forms.Label
        Me.lblclip6 = New System.Windows.Forms.Label
        Me.txtLink = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ChSave = New System.Windows.Forms.CheckBox
        Me.ckCustom1 = New System.Windows.Forms.CheckBox
        Me.ckCustom2 = New System.Windows.Forms.CheckBox
        Me.ckCustom4 = New System.Windows.Forms.CheckBox
        Me.ckCustom5 = New System.Windows.Forms.CheckBox
        Me.ckVideo = New System.Windows.Forms.CheckBox
        Me.ckOpeningSound = New System.Windows.Forms.CheckBox
        Me.ckCustom6 = New System.Windows.Forms.CheckBox
        Me.ckBusinessWiz = New System.Windows.Forms.CheckBox
        Me.btnSaveSettingsF = New System.Windows.Forms.Button
        Me.btnUnCheckF = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.btnResize = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.btnFull = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.lbl = New System.Windows.Forms.RichTextBox
        Me.TabControl1.SuspendLayout()
        Me.Your_Ralvaren.SuspendLayout()
        Me.Business_Deals.SuspendLayout()
        Me.Marriage_Partner.SuspendLayout()
        Me.Lucky_Job.SuspendLayout()
        Me.New_Born.SuspendLayout()
        Me.Personal_Year.SuspendLayout()
        Me.About_Ralvaren.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 500
        '
        'mnuContext
        '
        Me.mnuContext.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3})
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Zodiac Details For Men"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "Zodiac Details For Women"
        '
        'mnuprint_Grammer
        '
        Me.mnuprint_Grammer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSynonym, Me.mnuFont})
        '
        'mnuSynonym
        '
        Me.mnuSynonym.Index = 0
        Me.mnuSynonym.Text = "Synonym"
        '
        'mnuFont
        '
        Me.mnuFont.Index = 1
        Me.mnuFont.Text = "Font"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Your_Ralvaren)
        Me.TabControl1.Controls.Add(Me.Business_Deals)
        Me.TabControl1.Controls.Add(Me.Marriage_Partner)
        Me.TabControl1.Controls.Add(Me.Lucky_Job)
        Me.TabControl1.Controls.Add(Me.New_Born)
        Me.TabControl1.Controls.Add(Me.Personal_Year)
        Me.TabControl1.Controls.Add(Me.About_Ralvaren)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(824, 568)
        '
        'Your_Ralvaren
        '
        Me.Your_Ralvaren.Controls.Add(Me.txtPhotoCkickFront)
        Me.Your_Ralvaren.Controls.Add(Me.btnDockClose)
        Me.Your_Ralvaren.Controls.Add(Me.btnDockFalse)
        Me.Your_Ralvaren.Controls.Add(Me.lblMonth)
        Me.Your_Ralvaren.Controls.Add(Me.cboMonths)
        Me.Your_Ralvaren.Controls.Add(Me.lblDate)
        Me.Your_Ralvaren.Controls.Add(Me.cboDays)
        Me.Your_Ralvaren.Controls.Add(Me.lblYear)
        Me.Your_Ralvaren.Controls.Add(Me.cboYears)
        Me.Your_Ralvaren.Controls.Add(Me.txtScutDate)
        Me.Your_Ralvaren.Controls.Add(Me.btnCustomOption)
        Me.Your_Ralvaren.Controls.Add(Me.lblName)
        Me.Your_Ralvaren.Controls.Add(Me.txtName)
        Me.Your_Ralvaren.Controls.Add(Me.lblMI)
        Me.Your_Ralvaren.Controls.Add(Me.txtMI)
        Me.Your_Ralvaren.Controls.Add(Me.lblfrontnametop)
        Me.Your_Ralvaren.Controls.Add(Me.txtLastName)
        Me.Your_Ralvaren.Controls.Add(Me.btnCkName)
        Me.Your_Ralvaren.Controls.Add(Me.Button5)
        Me.Your_Ralvaren.Controls.Add(Me.btnAddHelp1)
        Me.Your_Ralvaren.Controls.Add(Me.picStart)
        Me.Your_Ralvaren.Controls.Add(Me.lblBirthAakadra)
        Me.Your_Ralvaren.Controls.Add(Me.lblFromBirth)
        Me.Your_Ralvaren.Controls.Add(Me.Label3)
        Me.Your_Ralvaren.Controls.Add(Me.lblYourRalvaren)
        Me.Your_Ralvaren.Controls.Add(Me.PictureBox1)
        Me.Your_Ralvaren.Controls.Add(Me.lblMarriageZodiac)
        Me.Your_Ralvaren.Controls.Add(Me.lblZodiac2)
        Me.Your_Ralvaren.Controls.Add(Me.txtZodiac)
        Me.Your_Ralvaren.Controls.Add(Me.btnclickpic)
        Me.Your_Ralvaren.Controls.Add(Me.Buttonsize)
        Me.Your_Ralvaren.Controls.Add(Me.Panel2)
        Me.Your_Ralvaren.Controls.Add(Me.lbl1)
        Me.Your_Ralvaren.Controls.Add(Me.lbl2)
        Me.Your_Ralvaren.Controls.Add(Me.lbl3)
        Me.Your_Ralvaren.Controls.Add(Me.lbl4)
        Me.Your_Ralvaren.Controls.Add(Me.lbl5)
        Me.Your_Ralvaren.Controls.Add(Me.lblClickPicture)
        Me.Your_Ralvaren.Controls.Add(Me.lblClickPic)
        Me.Your_Ralvaren.Controls.Add(Me.lblResonIs)
        Me.Your_Ralvaren.Controls.Add(Me.lblFullResult)
        Me.Your_Ralvaren.Controls.Add(Me.lblDetail)
        Me.Your_Ralvaren.Controls.Add(Me.RichTex2front)
        Me.Your_Ralvaren.Controls.Add(Me.RichTex3front)
        Me.Your_Ralvaren.Controls.Add(Me.RichTex4front)
        Me.Your_Ralvaren.Controls.Add(Me.RichTex5front)
        Me.Your_Ralvaren.Controls.Add(Me.rtfFinal)
        Me.Your_Ralvaren.Name = "Your_Ralvaren"
        Me.Your_Ralvaren.Text = "Your Ralvaren"
        Me.Your_Ralvaren.BackColor = System.Drawing.Color.White
        '
        'Business_Deals
        '
        Me.Business_Deals.Controls.Add(Me.Panel3)
        Me.Business_Deals.Name = "Business_Deals"
        Me.Business_Deals.Text = "Business Deals"
        Me.Business_Deals.BackColor = System.Drawing.Color.White
        '
        'Marriage_Partner
        '
        Me.Marriage_Partner.Controls.Add(Me.Panel4)
        Me.Marriage_Partner.Name = "Marriage_Partner"
        Me.Marriage_Partner.Text = "Love Partner"
        Me.Marriage_Partner.BackColor = System.Drawing.Color.White
        '
        'Lucky_Job
        '
        Me.Lucky_Job.Name = "Lucky_Job"
        Me.Lucky_Job.Text = "Lucky Job"
        Me.Lucky_Job.BackColor = System.Drawing.Color.White
        Me.Lucky_Job.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        '
        'New_Born
        '
        Me.New_Born.Controls.Add(Me.Panel5)
        Me.New_Born.Name = "New_Born"
        Me.New_Born.Text = "New Born"
        Me.New_Born.BackColor = System.Drawing.Color.White
        '
        'Personal_Year
        '
        Me.Personal_Year.Controls.Add(Me.Panel6)
        Me.Personal_Year.Name = "Personal_Year"
        Me.Personal_Year.Text = "Personal Year"
        Me.Personal_Year.BackColor = System.Drawing.Color.White
        '
        'About_Ralvaren
        '
        Me.About_Ralvaren.Controls.Add(Me.btnWhatRalvaren)
        Me.About_Ralvaren.Controls.Add(Me.btnWhatAstrolo)
        Me.About_Ralvaren.Controls.Add(Me.btnHistory)
        Me.About_Ralvaren.Controls.Add(Me.btnQuran)
        Me.About_Ralvaren.Controls.Add(Me.btnBible)
        Me.About_Ralvaren.Controls.Add(Me.bthTorah)
        Me.About_Ralvaren.Controls.Add(Me.btnGita)
        Me.About_Ralvaren.Controls.Add(Me.btnWhyWork)
        Me.About_Ralvaren.Controls.Add(Me.btnHowTo)
        Me.About_Ralvaren.Controls.Add(Me.btnAboutUs)
        Me.About_Ralvaren.Controls.Add(Me.PictureBox2)
        Me.About_Ralvaren.Controls.Add(Me.lblvideo)
        Me.About_Ralvaren.Controls.Add(Me.pic1Page)
        Me.About_Ralvaren.Controls.Add(Me.pic2Page)
        Me.About_Ralvaren.Controls.Add(Me.pic3Page)
        Me.About_Ralvaren.Controls.Add(Me.pic4Page)
        Me.About_Ralvaren.Controls.Add(Me.pic5Page)
        Me.About_Ralvaren.Controls.Add(Me.pic6Page)
        Me.About_Ralvaren.Controls.Add(Me.lblclip1)
        Me.About_Ralvaren.Controls.Add(Me.lblclip2)
        Me.About_Ralvaren.Controls.Add(Me.lblclip3)
        Me.About_Ralvaren.Controls.Add(Me.lblclip4)
        Me.About_Ralvaren.Controls.Add(Me.lblclip5)
        Me.About_Ralvaren.Controls.Add(Me.lblclip6)
        Me.About_Ralvaren.Controls.Add(Me.txtLink)
        Me.About_Ralvaren.Name = "About_Ralvaren"
        Me.About_Ralvaren.Text = "Ralvaren's Help"
        Me.About_Ralvaren.BackColor = System.Drawing.Color.White
        '
        'txtPhotoCkickFront
        '
        Me.txtPhotoCkickFront.Location = New System.Drawing.Point(0, 0)
        Me.txtPhotoCkickFront.Name = "txtPhotoCkickFront"
        Me.txtPhotoCkickFront.Size = New System.Drawing.Size(816, 502)
        Me.txtPhotoCkickFront.Visible = False
        Me.txtPhotoCkickFront.ReadOnly = True
        Me.txtPhotoCkickFront.BackColor = System.Drawing.Color.White
        Me.txtPhotoCkickFront.ContextMenu = Me.mnuprint_Grammer
        Me.txtPhotoCkickFront.Font = New System.Drawing.Font("Arial", 10.0!)
        '
        'btnDockClose
        '
        Me.btnDockClose.Location = New System.Drawing.Point(8, 508)
        Me.btnDockClose.Name = "btnDockClose"
        Me.btnDockClose.Size = New System.Drawing.Size(90, 26)
        Me.btnDockClose.Text = "Close"
        Me.btnDockClose.Visible = False
        '
        'btnDockFalse
        '
        Me.btnDockFalse.Location = New System.Drawing.Point(104, 508)
        Me.btnDockFalse.Name = "btnDockFalse"
        Me.btnDockFalse.Size = New System.Drawing.Size(90, 26)
        Me.btnDockFalse.Text = "Back"
        Me.btnDockFalse.Visible = False
        '
        'lblMonth
        '
        Me.lblMonth.Location = New System.Drawing.Point(8, 12)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(48, 20)
        Me.lblMonth.Text = "Month:"
        '
        'cboMonths
        '
        Me.cboMonths.Location = New System.Drawing.Point(56, 8)
        Me.cboMonths.Name = "cboMonths"
        Me.cboMonths.Size = New System.Drawing.Size(110, 21)
        Me.cboMonths.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(176, 12)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(34, 20)
        Me.lblDate.Text = "Day:"
        '
        'cboDays
        '
        Me.cboDays.Location = New System.Drawing.Point(210, 8)
        Me.cboDays.Name = "cboDays"
        Me.cboDays.Size = New System.Drawing.Size(56, 21)
        Me.cboDays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(276, 12)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(38, 20)
        Me.lblYear.Text = "Year:"
        '
        'cboYears
        '
        Me.cboYears.Location = New System.Drawing.Point(314, 8)
        Me.cboYears.Name = "cboYears"
        Me.cboYears.Size = New System.Drawing.Size(70, 21)
        Me.cboYears.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'txtScutDate
        '
        Me.txtScutDate.Location = New System.Drawing.Point(390, 8)
        Me.txtScutDate.Name = "txtScutDate"
        Me.txtScutDate.Size = New System.Drawing.Size(52, 20)
        '
        'btnCustomOption
        '
        Me.btnCustomOption.Location = New System.Drawing.Point(720, 6)
        Me.btnCustomOption.Name = "btnCustomOption"
        Me.btnCustomOption.Size = New System.Drawing.Size(88, 24)
        Me.btnCustomOption.Text = "Options"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(8, 44)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(70, 20)
        Me.lblName.Text = "First Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(78, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(120, 20)
        '
        'lblMI
        '
        Me.lblMI.Location = New System.Drawing.Point(206, 44)
        Me.lblMI.Name = "lblMI"
        Me.lblMI.Size = New System.Drawing.Size(50, 20)
        Me.lblMI.Text = "Middle:"
        '
        'txtMI
        '
        Me.txtMI.Location = New System.Drawing.Point(256, 40)
        Me.txtMI.Name = "txtMI"
        Me.txtMI.Size = New System.Drawing.Size(100, 20)
        '
        'lblfrontnametop
        '
        Me.lblfrontnametop.Location = New System.Drawing.Point(364, 44)
        Me.lblfrontnametop.Name = "lblfrontnametop"
        Me.lblfrontnametop.Size = New System.Drawing.Size(68, 20)
        Me.lblfrontnametop.Text = "Last Name:"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(432, 40)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(120, 20)
        '
        'btnCkName
        '
        Me.btnCkName.Location = New System.Drawing.Point(560, 38)
        Me.btnCkName.Name = "btnCkName"
        Me.btnCkName.Size = New System.Drawing.Size(50, 24)
        Me.btnCkName.Text = "OK"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(616, 38)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 24)
        Me.Button5.Text = "O"
        Me.Button5.Visible = False
        '
        'btnAddHelp1
        '
        Me.btnAddHelp1.Location = New System.Drawing.Point(648, 38)
        Me.btnAddHelp1.Name = "btnAddHelp1"
        Me.btnAddHelp1.Size = New System.Drawing.Size(24, 24)
        Me.btnAddHelp1.Text = "?"
        Me.btnAddHelp1.Visible = False
        '
        'picStart
        '
        Me.picStart.Location = New System.Drawing.Point(8, 72)
        Me.picStart.Name = "picStart"
        Me.picStart.Size = New System.Drawing.Size(120, 56)
        Me.picStart.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.picStart.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lblBirthAakadra
        '
        Me.lblBirthAakadra.Location = New System.Drawing.Point(136, 92)
        Me.lblBirthAakadra.Name = "lblBirthAakadra"
        Me.lblBirthAakadra.Size = New System.Drawing.Size(290, 20)
        Me.lblBirthAakadra.Text = "The Ralvaren From Birth Is > >>"
        Me.lblBirthAakadra.Visible = False
        '
        'lblFromBirth
        '
        Me.lblFromBirth.Location = New System.Drawing.Point(426, 72)
        Me.lblFromBirth.Name = "lblFromBirth"
        Me.lblFromBirth.Size = New System.Drawing.Size(72, 56)
        Me.lblFromBirth.Font = New System.Drawing.Font("Arial", 32.0!, System.Drawing.FontStyle.Bold)
        Me.lblFromBirth.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.lblFromBirth.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(500, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(226, 20)
        Me.Label3.Text = "The Name Ralvaren Is > >>"
        Me.Label3.Visible = False
        '
        'lblYourRalvaren
        '
        Me.lblYourRalvaren.Location = New System.Drawing.Point(726, 72)
        Me.lblYourRalvaren.Name = "lblYourRalvaren"
        Me.lblYourRalvaren.Size = New System.Drawing.Size(80, 56)
        Me.lblYourRalvaren.Font = New System.Drawing.Font("Arial", 32.0!, System.Drawing.FontStyle.Bold)
        Me.lblYourRalvaren.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(8, 136)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(150, 150)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.Visible = False
        '
        'lblMarriageZodiac
        '
        Me.lblMarriageZodiac.Location = New System.Drawing.Point(8, 290)
        Me.lblMarriageZodiac.Name = "lblMarriageZodiac"
        Me.lblMarriageZodiac.Size = New System.Drawing.Size(150, 20)
        Me.lblMarriageZodiac.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblMarriageZodiac.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMarriageZodiac.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMarriageZodiac.Visible = False
        '
        'lblZodiac2
        '
        Me.lblZodiac2.Location = New System.Drawing.Point(8, 312)
        Me.lblZodiac2.Name = "lblZodiac2"
        Me.lblZodiac2.Size = New System.Drawing.Size(150, 20)
        Me.lblZodiac2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblZodiac2.Visible = False
        '
        'txtZodiac
        '
        Me.txtZodiac.Location = New System.Drawing.Point(166, 136)
        Me.txtZodiac.Name = "txtZodiac"
        Me.txtZodiac.Size = New System.Drawing.Size(300, 112)
        Me.txtZodiac.Multiline = True
        Me.txtZodiac.ReadOnly = True
        Me.txtZodiac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZodiac.BackColor = System.Drawing.Color.White
        Me.txtZodiac.ContextMenu = Me.mnuprint_Grammer
        '
        'btnclickpic
        '
        Me.btnclickpic.Location = New System.Drawing.Point(166, 256)
        Me.btnclickpic.Name = "btnclickpic"
        Me.btnclickpic.Size = New System.Drawing.Size(130, 26)
        Me.btnclickpic.Text = "Full Reading"
        Me.btnclickpic.Visible = False
        '
        'Buttonsize
        '
        Me.Buttonsize.Location = New System.Drawing.Point(298, 160)
        Me.Buttonsize.Name = "Buttonsize"
        Me.Buttonsize.Size = New System.Drawing.Size(20, 26)
        Me.Buttonsize.Text = "<"
        Me.Buttonsize.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnAllNumbers)
        Me.Panel2.Controls.Add(Me.btnAllNumbers2)
        Me.Panel2.Controls.Add(Me.btnAllNumbers3)
        Me.Panel2.Controls.Add(Me.btnAllNumbers4)
        Me.Panel2.Controls.Add(Me.btnAllNumbers5)
        Me.Panel2.Location = New System.Drawing.Point(476, 136)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(136, 148)
        '
        'btnAllNumbers
        '
        Me.btnAllNumbers.Location = New System.Drawing.Point(22, 2)
        Me.btnAllNumbers.Name = "btnAllNumbers"
        Me.btnAllNumbers.Size = New System.Drawing.Size(110, 26)
        Me.btnAllNumbers.Visible = False
        '
        'btnAllNumbers2
        '
        Me.btnAllNumbers2.Location = New System.Drawing.Point(22, 30)
        Me.btnAllNumbers2.Name = "btnAllNumbers2"
        Me.btnAllNumbers2.Size = New System.Drawing.Size(110, 26)
        Me.btnAllNumbers2.Visible = False
        '
        'btnAllNumbers3
        '
        Me.btnAllNumbers3.Location = New System.Drawing.Point(22, 58)
        Me.btnAllNumbers3.Name = "btnAllNumbers3"
        Me.btnAllNumbers3.Size = New System.Drawing.Size(110, 26)
        Me.btnAllNumbers3.Visible = False
        '
        'btnAllNumbers4
        '
        Me.btnAllNumbers4.Location = New System.Drawing.Point(22, 86)
        Me.btnAllNumbers4.Name = "btnAllNumbers4"
        Me.btnAllNumbers4.Size = New System.Drawing.Size(110, 26)
        Me.btnAllNumbers4.Visible = False
        '
        'btnAllNumbers5
        '
        Me.btnAllNumbers5.Location = New System.Drawing.Point(22, 114)
        Me.btnAllNumbers5.Name = "btnAllNumbers5"
        Me.btnAllNumbers5.Size = New System.Drawing.Size(110, 26)
        Me.btnAllNumbers5.Visible = False
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(616, 140)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(36, 24)
        Me.lbl1.Visible = False
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lbl2
        '
        Me.lbl2.Location = New System.Drawing.Point(616, 168)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(36, 24)
        Me.lbl2.Visible = False
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lbl3
        '
        Me.lbl3.Location = New System.Drawing.Point(616, 196)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(36, 24)
        Me.lbl3.Visible = False
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lbl4
        '
        Me.lbl4.Location = New System.Drawing.Point(616, 224)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(36, 24)
        Me.lbl4.Visible = False
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lbl5
        '
        Me.lbl5.Location = New System.Drawing.Point(616, 252)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(36, 24)
        Me.lbl5.Visible = False
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lblClickPicture
        '
        Me.lblClickPicture.Location = New System.Drawing.Point(660, 136)
        Me.lblClickPicture.Name = "lblClickPicture"
        Me.lblClickPicture.Size = New System.Drawing.Size(148, 96)
        Me.lblClickPicture.Visible = False
        '
        'lblClickPic
        '
        Me.lblClickPic.Location = New System.Drawing.Point(660, 236)
        Me.lblClickPic.Name = "lblClickPic"
        Me.lblClickPic.Size = New System.Drawing.Size(148, 20)
        Me.lblClickPic.Text = " >  >  >   "
        Me.lblClickPic.Visible = False
        Me.lblClickPic.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        '
        'lblResonIs
        '
        Me.lblResonIs.Location = New System.Drawing.Point(8, 338)
        Me.lblResonIs.Name = "lblResonIs"
        Me.lblResonIs.Size = New System.Drawing.Size(200, 18)
        Me.lblResonIs.Text = "Your Ralvaren Result:"
        Me.lblResonIs.Visible = False
        '
        'lblFullResult
        '
        Me.lblFullResult.Location = New System.Drawing.Point(8, 358)
        Me.lblFullResult.Name = "lblFullResult"
        Me.lblFullResult.Size = New System.Drawing.Size(800, 120)
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(8, 482)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(800, 40)
        '
        'RichTex2front
        '
        Me.RichTex2front.Location = New System.Drawing.Point(0, 0)
        Me.RichTex2front.Name = "RichTex2front"
        Me.RichTex2front.Size = New System.Drawing.Size(10, 10)
        Me.RichTex2front.Visible = False
        '
        'RichTex3front
        '
        Me.RichTex3front.Location = New System.Drawing.Point(0, 0)
        Me.RichTex3front.Name = "RichTex3front"
        Me.RichTex3front.Size = New System.Drawing.Size(10, 10)
        Me.RichTex3front.Visible = False
        '
        'RichTex4front
        '
        Me.RichTex4front.Location = New System.Drawing.Point(0, 0)
        Me.RichTex4front.Name = "RichTex4front"
        Me.RichTex4front.Size = New System.Drawing.Size(10, 10)
        Me.RichTex4front.Visible = False
        '
        'RichTex5front
        '
        Me.RichTex5front.Location = New System.Drawing.Point(0, 0)
        Me.RichTex5front.Name = "RichTex5front"
        Me.RichTex5front.Size = New System.Drawing.Size(10, 10)
        Me.RichTex5front.Visible = False
        '
        'rtfFinal
        '
        Me.rtfFinal.Location = New System.Drawing.Point(0, 0)
        Me.rtfFinal.Name = "rtfFinal"
        Me.rtfFinal.Size = New System.Drawing.Size(10, 10)
        Me.rtfFinal.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(816, 542)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.picLoveReplace)
        Me.Panel4.Controls.Add(Me.txtLastName02)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(816, 542)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'picLoveReplace
        '
        Me.picLoveReplace.Location = New System.Drawing.Point(8, 8)
        Me.picLoveReplace.Name = "picLoveReplace"
        Me.picLoveReplace.Size = New System.Drawing.Size(150, 150)
        '
        'txtLastName02
        '
        Me.txtLastName02.Location = New System.Drawing.Point(8, 166)
        Me.txtLastName02.Name = "txtLastName02"
        Me.txtLastName02.Size = New System.Drawing.Size(150, 20)
        Me.txtLastName02.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(816, 542)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtPersonal1)
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(816, 542)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'txtPersonal1
        '
        Me.txtPersonal1.Location = New System.Drawing.Point(0, 0)
        Me.txtPersonal1.Name = "txtPersonal1"
        Me.txtPersonal1.Size = New System.Drawing.Size(816, 542)
        Me.txtPersonal1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPersonal1.ReadOnly = True
        Me.txtPersonal1.BackColor = System.Drawing.Color.White
        '
        'btnWhatRalvaren
        '
        Me.btnWhatRalvaren.Location = New System.Drawing.Point(8, 8)
        Me.btnWhatRalvaren.Name = "btnWhatRalvaren"
        Me.btnWhatRalvaren.Size = New System.Drawing.Size(200, 44)
        Me.btnWhatRalvaren.Text = "What Is Ralvaren       <"
        Me.btnWhatRalvaren.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWhatRalvaren.BackColor = System.Drawing.Color.White
        '
        'btnWhatAstrolo
        '
        Me.btnWhatAstrolo.Location = New System.Drawing.Point(8, 54)
        Me.btnWhatAstrolo.Name = "btnWhatAstrolo"
        Me.btnWhatAstrolo.Size = New System.Drawing.Size(200, 44)
        Me.btnWhatAstrolo.Text = "What Is Astrology      <"
        Me.btnWhatAstrolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWhatAstrolo.BackColor = System.Drawing.Color.White
        '
        'btnHistory
        '
        Me.btnHistory.Location = New System.Drawing.Point(8, 100)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(200, 44)
        Me.btnHistory.Text = "Ralvaren’s History      <"
        Me.btnHistory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHistory.BackColor = System.Drawing.Color.White
        '
        'btnQuran
        '
        Me.btnQuran.Location = New System.Drawing.Point(8, 146)
        Me.btnQuran.Name = "btnQuran"
        Me.btnQuran.Size = New System.Drawing.Size(200, 44)
        Me.btnQuran.Text = "Numerology In The Quran                          <"
        Me.btnQuran.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuran.BackColor = System.Drawing.Color.White
        '
        'btnBible
        '
        Me.btnBible.Location = New System.Drawing.Point(8, 192)
        Me.btnBible.Name = "btnBible"
        Me.btnBible.Size = New System.Drawing.Size(200, 44)
        Me.btnBible.Text = "Numerology In The Bible                            <"
        Me.btnBible.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBible.BackColor = System.Drawing.Color.White
        '
        'bthTorah
        '
        Me.bthTorah.Location = New System.Drawing.Point(8, 238)
        Me.bthTorah.Name = "bthTorah"
        Me.bthTorah.Size = New System.Drawing.Size(200, 44)
        Me.bthTorah.Text = "Numerology In The Torah                           <"
        Me.bthTorah.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bthTorah.BackColor = System.Drawing.Color.White
        '
        'btnGita
        '
        Me.btnGita.Location = New System.Drawing.Point(8, 284)
        Me.btnGita.Name = "btnGita"
        Me.btnGita.Size = New System.Drawing.Size(200, 44)
        Me.btnGita.Text = "Numerology In The       Hinduism                    <"
        Me.btnGita.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGita.BackColor = System.Drawing.Color.White
        '
        'btnWhyWork
        '
        Me.btnWhyWork.Location = New System.Drawing.Point(8, 330)
        Me.btnWhyWork.Name = "btnWhyWork"
        Me.btnWhyWork.Size = New System.Drawing.Size(200, 44)
        Me.btnWhyWork.Text = "Why This Works        <"
        Me.btnWhyWork.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWhyWork.BackColor = System.Drawing.Color.White
        '
        'btnHowTo
        '
        Me.btnHowTo.Location = New System.Drawing.Point(8, 376)
        Me.btnHowTo.Name = "btnHowTo"
        Me.btnHowTo.Size = New System.Drawing.Size(200, 44)
        Me.btnHowTo.Text = "How To"
        Me.btnHowTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHowTo.BackColor = System.Drawing.Color.White
        '
        'btnAboutUs
        '
        Me.btnAboutUs.Location = New System.Drawing.Point(8, 422)
        Me.btnAboutUs.Name = "btnAboutUs"
        Me.btnAboutUs.Size = New System.Drawing.Size(200, 44)
        Me.btnAboutUs.Text = "About Us"
        Me.btnAboutUs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAboutUs.BackColor = System.Drawing.Color.White
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 474)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lblGrammer
        '
        Me.lblGrammer.Location = New System.Drawing.Point(8, 574)
        Me.lblGrammer.Name = "lblGrammer"
        Me.lblGrammer.Size = New System.Drawing.Size(70, 18)
        Me.lblGrammer.Text = "Dictionary:"
        Me.lblGrammer.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'btngrammerHelp
        '
        Me.btngrammerHelp.Location = New System.Drawing.Point(80, 570)
        Me.btngrammerHelp.Name = "btngrammerHelp"
        Me.btngrammerHelp.Size = New System.Drawing.Size(48, 24)
        Me.btngrammerHelp.Text = "OFF"
        '
        'btnAddHelp3
        '
        Me.btnAddHelp3.Location = New System.Drawing.Point(132, 570)
        Me.btnAddHelp3.Name = "btnAddHelp3"
        Me.btnAddHelp3.Size = New System.Drawing.Size(24, 24)
        Me.btnAddHelp3.Text = "?"
        '
        'lblLoading
        '
        Me.lblLoading.Location = New System.Drawing.Point(168, 574)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(200, 18)
        Me.lblLoading.Visible = False
        '
        'SmoothProgressBar1
        '
        Me.SmoothProgressBar1.Location = New System.Drawing.Point(376, 570)
        Me.SmoothProgressBar1.Name = "SmoothProgressBar1"
        Me.SmoothProgressBar1.Size = New System.Drawing.Size(200, 10)
        Me.SmoothProgressBar1.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(376, 582)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(200, 10)
        Me.ProgressBar2.Visible = False
        '
        'lblvideo
        '
        Me.lblvideo.Location = New System.Drawing.Point(232, 8)
        Me.lblvideo.Name = "lblvideo"
        Me.lblvideo.Size = New System.Drawing.Size(400, 24)
        Me.lblvideo.Text = "Video Tutorials"
        Me.lblvideo.Visible = False
        Me.lblvideo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'pic1Page
        '
        Me.pic1Page.Location = New System.Drawing.Point(232, 40)
        Me.pic1Page.Name = "pic1Page"
        Me.pic1Page.Size = New System.Drawing.Size(180, 200)
        Me.pic1Page.Visible = False
        Me.pic1Page.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic1Page.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'pic2Page
        '
        Me.pic2Page.Location = New System.Drawing.Point(424, 40)
        Me.pic2Page.Name = "pic2Page"
        Me.pic2Page.Size = New System.Drawing.Size(180, 200)
        Me.pic2Page.Visible = False
        Me.pic2Page.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic2Page.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'pic3Page
        '
        Me.pic3Page.Location = New System.Drawing.Point(616, 40)
        Me.pic3Page.Name = "pic3Page"
        Me.pic3Page.Size = New System.Drawing.Size(180, 200)
        Me.pic3Page.Visible = False
        Me.pic3Page.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic3Page.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'pic4Page
        '
        Me.pic4Page.Location = New System.Drawing.Point(232, 272)
        Me.pic4Page.Name = "pic4Page"
        Me.pic4Page.Size = New System.Drawing.Size(180, 200)
        Me.pic4Page.Visible = False
        Me.pic4Page.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic4Page.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'pic5Page
        '
        Me.pic5Page.Location = New System.Drawing.Point(424, 272)
        Me.pic5Page.Name = "pic5Page"
        Me.pic5Page.Size = New System.Drawing.Size(180, 200)
        Me.pic5Page.Visible = False
        Me.pic5Page.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic5Page.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'pic6Page
        '
        Me.pic6Page.Location = New System.Drawing.Point(616, 272)
        Me.pic6Page.Name = "pic6Page"
        Me.pic6Page.Size = New System.Drawing.Size(180, 200)
        Me.pic6Page.Visible = False
        Me.pic6Page.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic6Page.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'lblclip1
        '
        Me.lblclip1.Location = New System.Drawing.Point(232, 242)
        Me.lblclip1.Name = "lblclip1"
        Me.lblclip1.Size = New System.Drawing.Size(180, 20)
        Me.lblclip1.Text = "Page 1"
        Me.lblclip1.Visible = False
        Me.lblclip1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblclip2
        '
        Me.lblclip2.Location = New System.Drawing.Point(424, 242)
        Me.lblclip2.Name = "lblclip2"
        Me.lblclip2.Size = New System.Drawing.Size(180, 20)
        Me.lblclip2.Text = "Page 2"
        Me.lblclip2.Visible = False
        Me.lblclip2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblclip3
        '
        Me.lblclip3.Location = New System.Drawing.Point(616, 242)
        Me.lblclip3.Name = "lblclip3"
        Me.lblclip3.Size = New System.Drawing.Size(180, 20)
        Me.lblclip3.Text = "Page 3"
        Me.lblclip3.Visible = False
        Me.lblclip3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblclip4
        '
        Me.lblclip4.Location = New System.Drawing.Point(232, 474)
        Me.lblclip4.Name = "lblclip4"
        Me.lblclip4.Size = New System.Drawing.Size(180, 20)
        Me.lblclip4.Text = "Page 4"
        Me.lblclip4.Visible = False
        Me.lblclip4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblclip5
        '
        Me.lblclip5.Location = New System.Drawing.Point(424, 474)
        Me.lblclip5.Name = "lblclip5"
        Me.lblclip5.Size = New System.Drawing.Size(180, 20)
        Me.lblclip5.Text = "Page 5"
        Me.lblclip5.Visible = False
        Me.lblclip5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblclip6
        '
        Me.lblclip6.Location = New System.Drawing.Point(616, 474)
        Me.lblclip6.Name = "lblclip6"
        Me.lblclip6.Size = New System.Drawing.Size(180, 20)
        Me.lblclip6.Text = "Page 6"
        Me.lblclip6.Visible = False
        Me.lblclip6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLink
        '
        Me.txtLink.Location = New System.Drawing.Point(216, 8)
        Me.txtLink.Name = "txtLink"
        Me.txtLink.Size = New System.Drawing.Size(592, 524)
        Me.txtLink.ReadOnly = True
        Me.txtLink.BackColor = System.Drawing.Color.White
        Me.txtLink.ContextMenu = Me.mnuprint_Grammer
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChSave)
        Me.Panel1.Controls.Add(Me.ckCustom1)
        Me.Panel1.Controls.Add(Me.ckCustom2)
        Me.Panel1.Controls.Add(Me.ckCustom4)
        Me.Panel1.Controls.Add(Me.ckCustom5)
        Me.Panel1.Controls.Add(Me.ckVideo)
        Me.Panel1.Controls.Add(Me.ckOpeningSound)
        Me.Panel1.Controls.Add(Me.ckCustom6)
        Me.Panel1.Controls.Add(Me.ckBusinessWiz)
        Me.Panel1.Controls.Add(Me.btnSaveSettingsF)
        Me.Panel1.Controls.Add(Me.btnUnCheckF)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(824, 532)
        Me.Panel1.BackColor = System.Drawing.Color.White
        '
        'ChSave
        '
        Me.ChSave.Location = New System.Drawing.Point(24, 16)
        Me.ChSave.Name = "ChSave"
        Me.ChSave.Size = New System.Drawing.Size(360, 24)
        Me.ChSave.Text = "Show the Save and Open button"
        '
        'ckCustom1
        '
        Me.ckCustom1.Location = New System.Drawing.Point(24, 44)
        Me.ckCustom1.Name = "ckCustom1"
        Me.ckCustom1.Size = New System.Drawing.Size(360, 24)
        Me.ckCustom1.Text = "Calculate without questions"
        '
        'ckCustom2
        '
        Me.ckCustom2.Location = New System.Drawing.Point(24, 72)
        Me.ckCustom2.Name = "ckCustom2"
        Me.ckCustom2.Size = New System.Drawing.Size(360, 24)
        Me.ckCustom2.Text = "Do not ask to confirm the date of birth"
        '
        'ckCustom4
        '
        Me.ckCustom4.Location = New System.Drawing.Point(24, 100)
        Me.ckCustom4.Name = "ckCustom4"
        Me.ckCustom4.Size = New System.Drawing.Size(360, 24)
        Me.ckCustom4.Text = "Do not ask for a middle name"
        '
        'ckCustom5
        '
        Me.ckCustom5.Location = New System.Drawing.Point(24, 128)
        Me.ckCustom5.Name = "ckCustom5"
        Me.ckCustom5.Size = New System.Drawing.Size(360, 24)
        Me.ckCustom5.Text = "Mute the sounds"
        '
        'ckVideo
        '
        Me.ckVideo.Location = New System.Drawing.Point(24, 156)
        Me.ckVideo.Name = "ckVideo"
        Me.ckVideo.Size = New System.Drawing.Size(360, 24)
        Me.ckVideo.Text = "Do not show the training video at start"
        '
        'ckOpeningSound
        '
        Me.ckOpeningSound.Location = New System.Drawing.Point(24, 184)
        Me.ckOpeningSound.Name = "ckOpeningSound"
        Me.ckOpeningSound.Size = New System.Drawing.Size(360, 24)
        Me.ckOpeningSound.Text = "Do not play the opening sound"
        '
        'ckCustom6
        '
        Me.ckCustom6.Location = New System.Drawing.Point(24, 212)
        Me.ckCustom6.Name = "ckCustom6"
        Me.ckCustom6.Size = New System.Drawing.Size(360, 24)
        Me.ckCustom6.Visible = False
        '
        'ckBusinessWiz
        '
        Me.ckBusinessWiz.Location = New System.Drawing.Point(24, 240)
        Me.ckBusinessWiz.Name = "ckBusinessWiz"
        Me.ckBusinessWiz.Size = New System.Drawing.Size(360, 24)
        Me.ckBusinessWiz.Text = "Business Wizard"
        Me.ckBusinessWiz.Visible = False
        '
        'btnSaveSettingsF
        '
        Me.btnSaveSettingsF.Location = New System.Drawing.Point(24, 272)
        Me.btnSaveSettingsF.Name = "btnSaveSettingsF"
        Me.btnSaveSettingsF.Size = New System.Drawing.Size(96, 26)
        Me.btnSaveSettingsF.Text = "Save"
        '
        'btnUnCheckF
        '
        Me.btnUnCheckF.Location = New System.Drawing.Point(128, 272)
        Me.btnUnCheckF.Name = "btnUnCheckF"
        Me.btnUnCheckF.Size = New System.Drawing.Size(96, 26)
        Me.btnUnCheckF.Text = "Uncheck All"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(232, 272)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(96, 26)
        Me.Button4.Text = "Back"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 594)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(824, 22)
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(0, 0)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(10, 20)
        Me.TextBox50.Visible = False
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(0, 0)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(10, 20)
        Me.TextBox51.Visible = False
        '
        'btnResize
        '
        Me.btnResize.Location = New System.Drawing.Point(0, 0)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(10, 10)
        Me.btnResize.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 10)
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(10, 10)
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(10, 10)
        Me.Button3.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(0, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(10, 10)
        Me.Button6.Visible = False
        '
        'btnFull
        '
        Me.btnFull.Location = New System.Drawing.Point(0, 0)
        Me.btnFull.Name = "btnFull"
        Me.btnFull.Size = New System.Drawing.Size(10, 10)
        Me.btnFull.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(10, 10)
        Me.GroupBox2.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 10)
        Me.Label2.Visible = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 10)
        Me.Label4.Visible = False
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 10)
        Me.Label11.Visible = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(10, 10)
        Me.Label23.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox10.Visible = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(10, 10)
        Me.RichTextBox2.Visible = False
        '
        'lbl
        '
        Me.lbl.Location = New System.Drawing.Point(0, 0)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(10, 10)
        Me.lbl.Visible = False
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(824, 616)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblGrammer)
        Me.Controls.Add(Me.btngrammerHelp)
        Me.Controls.Add(Me.btnAddHelp3)
        Me.Controls.Add(Me.lblLoading)
        Me.Controls.Add(Me.SmoothProgressBar1)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.TextBox50)
        Me.Controls.Add(Me.TextBox51)
        Me.Controls.Add(Me.btnResize)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.btnFull)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.lbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Ralvaren"
        Me.TabControl1.ResumeLayout(False)
        Me.Your_Ralvaren.ResumeLayout(False)
        Me.Business_Deals.ResumeLayout(False)
        Me.Marriage_Partner.ResumeLayout(False)
        Me.Lucky_Job.ResumeLayout(False)
        Me.New_Born.ResumeLayout(False)
        Me.Personal_Year.ResumeLayout(False)
        Me.About_Ralvaren.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
