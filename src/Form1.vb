Option Strict Off
Option Explicit On 

Imports System
Imports System.IO
Imports System.Drawing
Imports System.Runtime
Imports System.Windows
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.OleDb
Imports AxShockwaveFlashObjects
Imports ShockwaveFlashObjects
Imports SHDocVw
Imports System.Drawing.Text
Imports System.Convert
Imports System.ComponentModel.ArrayConverter

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the main window of a Windows Forms application: its working fields, Win32 imports
    ''' for screen copying and key state, the process entry point, construction and disposal, and
    ''' the controls the form holds. Main starts the message loop on a new Form1, and the
    ''' constructor builds the controls through InitializeComponent. When the form is disposed,
    ''' Dispose tears down the components container. The instance fields live as long as the form,
    ''' and their initializers run before the constructor body, so every object created with New
    ''' below exists before any control does. RTFBox is the only Shared field, so it is one slot for
    ''' all Form1 instances.
    ''' </summary>
    Public TheTime As FileInfo

#Region " Declare Variables "
    ''' <summary>
    ''' StartupPath is the folder holding the executable, not the current directory, so files found
    ''' from here do not move when a file dialog changes the working folder.
    ''' </summary>
    Private path As String = System.Windows.Forms.Application.StartupPath
    Private Msg As DialogResult
    ''' <summary>
    ''' Zero-based, so month number n is at index n - 1, and index 0 is January.
    ''' </summary>
    Private arrMonths() As String = {"January", "February", _
                                    "March", "April", "May", _
                                    "June", "July", "August", _
                                    "September", "October", _
                                    "November", "December"}
    ''' <summary>
    ''' Kept in step with arrMonths: entry i is the day count for arrMonths(i). February is stored
    ''' as 28 here.
    ''' </summary>
    Private arrDaysInMonths() As Integer = {31, 28, 31, 30, 31, 30, _
                                        31, 31, 30, 31, 30, 31}
    Private Const BASEYEAR As Integer = 1800
    ''' <summary>
    ''' Dim at class level declares a Private field. This Form2 is built as each Form1 is
    ''' constructed, but it is not shown at that point.
    ''' </summary>
    Dim splashScreen As New Form2
    Private everyCount As Integer
    ''' <summary>
    ''' Like splashScreen, this instance is created when the form is constructed, before
    ''' InitializeComponent runs.
    ''' </summary>
    Dim SoundInst As New SoundClass
    ''' <summary>
    ''' Starts True, so any check on it passes until something sets it False.
    ''' </summary>
    Private mousecursor As Boolean = True
    Private parentDir As String
    Private countFiles, countFolders As Integer
    Private RunTimes As Integer
    Private RunDate As Date
    ''' <summary>
    ''' As a Byte it holds only 0 to 255. The same range applies to MarrageCount, CoWorkerHolder,
    ''' CloseDAta, ckNameClicks, grammerHelpClicks and PersonalMsg, all of which start at 0 or 1.
    ''' </summary>
    Private JBoss As Byte = 1
    Private interrupt As Boolean    'This is to make sure that the VersionSettings class does not interrupt the user with an announcement twice
    ' About Data
    Private TM As Integer   'related to both birth date and marrage date
    Private TD As Integer   'related to both birth date and marrage date
    Private TY As Integer   'related to both birth date and marrage date
    Private ST As New Ralvaren_Method      'DLL instance
    'Birth Data
    Public nesserry As Integer = 1
    Private BM As Integer
    Private BD As Integer
    Private BY As Integer   'related to both birth date and marrage date
    ''' <summary>
    ''' Starts at 1, not 0, so a test for 1 is true until something reassigns the field.
    ''' </summary>
    Private DOBfirst As Integer = 1
    'Marriage Data
    Private MarrageCount As Byte = 1
    Private MMB As Integer
    Private MY As Integer
    Private MD As Integer
    Private anyOne As String
    Private MoreFind As New MoreFinding
    Private PM As Integer
    Private PD As Integer
    Private PY As Integer
    'Lucky jOB
    Private VovTol As Integer
    Private CoWorkerHolder As Byte = 1
    Private TB As Integer
    Private YB As Integer
    Private DB As Integer
    Private sys As New Synonyms
    'Relationship
    Private mouse_x As Integer
    Private mouse_y As Integer
    Private CloseDAta As Byte = 0
    Private intX As Integer
    Private intY As Integer
    ''' <summary>
    ''' Shared, so every Form1 instance sees the same box. It stays Nothing until assigned, so code
    ''' that reads it must not assume it has been set.
    ''' </summary>
    Public Shared RTFBox As RichTextBox

    ''' <summary>
    ''' Both fields are declared in one statement and both start as Nothing, not as an empty string.
    ''' String methods called on them will throw until a value is assigned.
    ''' </summary>
    Private theFile, ThisTrial As String
    ''' <summary>
    ''' A Long is 64-bit, so it holds values far past the Integer range of the fields around it.
    ''' </summary>
    Private TAakrda As Long
    Private pichold As String
    ''' <summary>
    ''' Auto lets the runtime choose the ANSI or Unicode entry point. BitBlt copies a nWidth by
    ''' nHeight block from (nXSrc, nYSrc) in the source device context to (nXDest, nYDest) in the
    ''' destination, combining pixels by the raster code in dwRop. It returns False if the copy
    ''' fails. Passing SRCCOPY copies pixels unchanged.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, _
    ByVal nYDest As Integer, ByVal nWidth As Integer, _
    ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, _
    ByVal nXSrc As Integer, ByVal nYSrc As Integer, _
    ByVal dwRop As Integer) As Boolean
    ''' <summary>
    ''' Returns a device context for the whole window, including title bar and borders. It returns
    ''' IntPtr.Zero on failure, and each context it returns must be given back through ReleaseDC
    ''' with the same window handle.
    ''' </summary>
    Private Declare Auto Function GetWindowDC Lib "user32" (ByVal hwnd As IntPtr) As IntPtr
    ''' <summary>
    ''' Returns 1 when the context was released and 0 when it was not. The hwnd must match the one
    ''' passed to GetWindowDC.
    ''' </summary>
    Private Declare Function ReleaseDC Lib "user32" (ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer
    ''' <summary>
    ''' The high bit of the result is set while the key is down, so a negative Short means pressed.
    ''' The low bit is the toggle state, for example 1 while Caps Lock is on.
    ''' </summary>
    Private Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Short

    ''' <summary>
    ''' The Win32 raster code that copies source pixels to the destination unchanged.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020
    ''' <summary>
    ''' Built once per form, at 10 point regular. If the family is not installed, GDI+ substitutes
    ''' another font instead of throwing.
    ''' </summary>
    Private myFont As New Drawing.Font("Microsoft Sans Serif", 10, FontStyle.Regular)
    ''' <summary>
    ''' Same family as myFont but 12 point bold, so text drawn with it is both larger and heavier.
    ''' </summary>
    Private myFontBold As New Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Bold)
    Private Cusfrm As New Custom
    Private TT1 As New CBalloonToolTip
    Public p As New Process
    Private ckNameClicks As Byte
    Private grammerHelpClicks As Byte
    ''' <summary>
    ''' Created outside the components container, so the Dispose override below does not release it.
    ''' </summary>
    Private Tool As New ToolTip
    ''' <summary>
    ''' Starts False, so navigation keys are left enabled until something sets it True.
    ''' </summary>
    Private myDisableAllNavKeys As Boolean = False
    Private PersonalMsg As Byte = 1
#End Region

    ''' <summary>
    ''' Windows Forms and the imported ActiveX control types need a single-threaded apartment.
    ''' Without this attribute, hosting COM controls, using the clipboard and drag and drop fail.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Run shows the form and blocks until it closes. Closing this form ends the message loop,
        ' Main returns, and the process exits.
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New must run first so the base Form is ready before InitializeComponent creates and
    ''' adds controls to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True for a call through Dispose() and False for a call from the finalizer. The
    ''' container is released only in the True case, because during finalization the components it
    ''' refers to may already be collected. MyBase.Dispose runs in both cases, so the base class
    ''' still frees the window handle.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Stays Nothing unless a component is added to it, which is why Dispose tests it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these fields. Friend makes them
    ''' reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents lblClickPic As System.Windows.Forms.Label
    Friend WithEvents Business_Deals As System.Windows.Forms.TabPage
    Friend WithEvents lblMarriageZodiac As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblYourRalvaren As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblResonIs As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents mnuFont As System.Windows.Forms.MenuItem
    Friend WithEvents mnuprint_Grammer As System.Windows.Forms.ContextMenu
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents ckVideo As System.Windows.Forms.CheckBox
    Friend WithEvents btnResize As System.Windows.Forms.Button
    Friend WithEvents ckOpeningSound As System.Windows.Forms.CheckBox
    Friend WithEvents ckBusinessWiz As System.Windows.Forms.CheckBox
    Friend WithEvents ckCustom6 As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveSettingsF As System.Windows.Forms.Button
    Friend WithEvents New_Born As System.Windows.Forms.TabPage
    Friend WithEvents btnUnCheckF As System.Windows.Forms.Button
    Friend WithEvents ckCustom5 As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuContext As System.Windows.Forms.ContextMenu
    Friend WithEvents rtfFinal As System.Windows.Forms.RichTextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents btnAddHelp3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnAddHelp1 As System.Windows.Forms.Button
    Friend WithEvents picLoveReplace As System.Windows.Forms.PictureBox
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents About_Ralvaren As System.Windows.Forms.TabPage
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtScutDate As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents ChSave As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtLink As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Buttonsize As System.Windows.Forms.Button
    Friend WithEvents Marriage_Partner As System.Windows.Forms.TabPage
    Friend WithEvents btnAllNumbers5 As System.Windows.Forms.Button
    Friend WithEvents btnAllNumbers4 As System.Windows.Forms.Button
    Friend WithEvents btnAllNumbers3 As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnAllNumbers2 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents picStart As System.Windows.Forms.PictureBox
    Friend WithEvents btnAllNumbers As System.Windows.Forms.Button
    Friend WithEvents ckCustom4 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl As System.Windows.Forms.RichTextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ckCustom1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckCustom2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtZodiac As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnCustomOption As System.Windows.Forms.Button
    ''' <summary>
    ''' A component rather than a control, held with WithEvents, so its StateChange and InfoMessage
    ''' events can be handled like the controls' events.
    ''' </summary>
    Friend WithEvents connUsers As System.Data.OleDb.OleDbConnection
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblLoading As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SmoothProgressBar1 As SmoothProgressBar.SmoothProgressBar
    Friend WithEvents btngrammerHelp As System.Windows.Forms.Button
    Friend WithEvents lblGrammer As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents mnuSynonym As System.Windows.Forms.MenuItem
    Friend WithEvents btnFull As System.Windows.Forms.Button
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblclip6 As System.Windows.Forms.Label
    Friend WithEvents lblclip5 As System.Windows.Forms.Label
    Friend WithEvents lblclip4 As System.Windows.Forms.Label
    Friend WithEvents lblclip3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblclip2 As System.Windows.Forms.Label
    Friend WithEvents lblclip1 As System.Windows.Forms.Label
    Friend WithEvents lblYear As System.Windows.Forms.Label
    ''' <summary>
    ''' cboMonths sits with cboDays and cboYears among the form's controls. Nothing in these
    ''' declarations links their items to arrMonths or arrDaysInMonths.
    ''' </summary>
    Friend WithEvents cboMonths As System.Windows.Forms.ComboBox
    Friend WithEvents lblvideo As System.Windows.Forms.Label
    Friend WithEvents pic6Page As System.Windows.Forms.PictureBox
    Friend WithEvents pic5Page As System.Windows.Forms.PictureBox
    Friend WithEvents pic4Page As System.Windows.Forms.PictureBox
    Friend WithEvents pic3Page As System.Windows.Forms.PictureBox
    Friend WithEvents pic2Page As System.Windows.Forms.PictureBox
    Friend WithEvents pic1Page As System.Windows.Forms.PictureBox
    Friend WithEvents lblZodiac2 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents cboDays As System.Windows.Forms.ComboBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lblFromBirth As System.Windows.Forms.Label
    Friend WithEvents lblBirthAakadra As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblFullResult As System.Windows.Forms.Label
    Friend WithEvents Lucky_Job As System.Windows.Forms.TabPage
    Friend WithEvents Personal_Year As System.Windows.Forms.TabPage
    Friend WithEvents txtPersonal1 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnCkName As System.Windows.Forms.Button
    Friend WithEvents btnDockFalse As System.Windows.Forms.Button
    Friend WithEvents cboYears As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Your_Ralvaren As System.Windows.Forms.TabPage
    Friend WithEvents lblClickPicture As System.Windows.Forms.Label
    Friend WithEvents btnclickpic As System.Windows.Forms.Button
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhotoCkickFront As System.Windows.Forms.RichTextBox
    Friend WithEvents btnWhatRalvaren As System.Windows.Forms.Button
    Friend WithEvents btnWhatAstrolo As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnHistory As System.Windows.Forms.Button
    Friend WithEvents btnGita As System.Windows.Forms.Button
    Friend WithEvents bthTorah As System.Windows.Forms.Button
    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents btnBible As System.Windows.Forms.Button
    Friend WithEvents btnQuran As System.Windows.Forms.Button
    Friend WithEvents btnHowTo As System.Windows.Forms.Button
    Friend WithEvents btnDockClose As System.Windows.Forms.Button
    Friend WithEvents btnAboutUs As System.Windows.Forms.Button
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents RichTex2front As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTex3front As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTex4front As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTex5front As System.Windows.Forms.RichTextBox
    Friend WithEvents btnWhyWork As System.Windows.Forms.Button
    Friend WithEvents lblfrontnametop As System.Windows.Forms.Label
    Friend WithEvents txtLastName02 As System.Windows.Forms.TextBox
    Friend WithEvents txtMI As System.Windows.Forms.TextBox
    Friend WithEvents lblMI As System.Windows.Forms.Label
    ''' <summary>
    ''' Last of the declared controls. Like the others, it is Nothing until InitializeComponent
    ''' assigns it.
    ''' </summary>
    Friend WithEvents lblDate As System.Windows.Forms.Label

#End Region

End Class
