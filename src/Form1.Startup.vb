Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Data.Oledb
Imports ADODB
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Text.Encoding
Imports System.Security.Cryptography
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <DllImport("Kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SetProcessWorkingSetSize(ByVal procHandle As IntPtr, ByVal min As Int32, ByVal max As Int32) As Boolean
    End Function

    Public Sub SetProcessWorkingSetSize()
        Try
            Dim p As System.Diagnostics.Process
            p = System.Diagnostics.Process.GetCurrentProcess()
            ' Passing -1 for both sizes asks Windows to trim the process working set as far as it
            ' can.
            SetProcessWorkingSetSize(p.Handle, -1, -1)
        Catch ex As Exception
            ' The full exception text, including the stack, is shown to the user.
            MsgBox(ex.ToString)
        End Try
    End Sub
    Dim WithEvents Timer As System.Timers.Timer

    Public Sub DisplayDictionary(ByVal Meaning As String)
        SetProcessWorkingSetSize()
        If mousecursor = True Then
            Me.Cursor = Cursors.WaitCursor
        End If
        ' Created here, not with the other controls: under Mono every OleDbConnection constructor
        ' throws, and the main window must still open.
        If connUsers Is Nothing Then connUsers = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "\media\Dict.mdb")
        connUsers.Open()
        Dim cmd As New OleDbCommand("SELECT * FROM Dict WHERE Word=? ", connUsers)
        cmd.Parameters.Add(New OleDbParameter("Word", Meaning))
        ' SingleRow means only the first matching word is read.
        Dim Result As OleDb.OleDbDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
        If Result.HasRows Then
            Result.Read()
            CS.From1 = Me
            ' One window serves every word; a new one is made only once the last is closed.
            If sys Is Nothing OrElse sys.IsDisposed Then sys = New Synonyms()
            Me.Cursor = Cursors.Default
            sys.Show()
            ' The position is set after Show, so intX and intY decide where the window opens.
            sys.SetDesktopLocation(intX, intY)
            sys.txtsynonyms.Text = Result("Meaning").ToString
        ElseIf Not sys Is Nothing Then
            sys.txtsynonyms.Text = ""
            sys.Hide()
        End If
        connUsers.Close()
    End Sub
    Sub Timer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer.Elapsed
        everyCount += 1
    End Sub

    Private Sub firstlblFullResult()
        Dim Click_or As String
        If picStart.Visible = True Then
            ' The start-button hint is added only while picStart is visible.
            Click_or = " click on the start button or"
        Else
            Click_or = ""
        End If
        lblFullResult.Text = "Ralvaren is a form of numerology, which can help you succeed in your goals. By combining and matching Ralvarens you will find accomplishing your goals much easier. From Business to Relationship problems, this software provides an explanation for how and why these problems occur. To begin select your birthdate and insert your full name above. For more information about Ralvaren and the ancient history of Ralvaren please click on the Ralvaren's help tab above. To begin" & Click_or & " enter your date of birth above."

        lblFullResult.Font = New Font("Arial", 11, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ' This builds a bold copy of the Arial 11 pt font from the line above.
        lblFullResult.Font = New Font(lblFullResult.Font, FontStyle.Bold)
    End Sub
    Private Function GetKeyByteArray(ByVal sPassword As String) As Byte()

        'set up the encryption objects
        Dim byteResult() As Byte
        Dim iPos As Int32
        ' Array bounds are inclusive in VB, so ReDim (7) gives the eight bytes that DES needs.
        ReDim byteResult(7)

        'DES keys must be eight characters long; pad
        'with spaces if necessary
        sPassword = sPassword.PadRight(8)
        For iPos = 0 To 7
            ' Each character's Asc code becomes one key byte. Only the first eight characters are
            ' used, so a longer password is cut off.
            byteResult(iPos) = CType(Asc(Mid(sPassword, iPos + 1, 1)), Byte)
        Next iPos

        Return byteResult

    End Function
    Public Enum CryptoAction
        actionEncrypt = 1
        actionDecrypt = 2
    End Enum
    Private Sub EncryptOrDecryptFile(ByVal sInputFile As String, _
       ByVal sOutputFile As String, _
       ByVal byteDESKey() As Byte, _
       ByVal byteDESIV() As Byte, _
       ByVal Direction As CryptoAction)
        'this procedure is called to either encrypt or decrypt a file,
        'which it does by encrypting or decrypting each block of data
        'in the file.
        'direction parameter tells routine whether to encrypt or decrypt.
        'byteDESKey and byteDESIV are the encryption keys (key and initialization
        'vector) to be used. 
        'set up file access classes for input and output of encrypted data
        Dim cryptoFileStream As CryptoStream
        Dim fsInputFile As FileStream = New FileStream(sInputFile, FileMode.Open, FileAccess.Read)
        Dim fsOutputFile As FileStream = New FileStream(sOutputFile, FileMode.Create, FileAccess.Write)
        fsOutputFile.SetLength(0)
        'some other variables
        Dim bytesBuffer(4096) As Byte
        ' holds the block of data which is read
        Dim lBytesProcessed As Long = 0
        ' holds the running count of bytes processed
        Dim lFileSize As Long = fsInputFile.Length
        ' the size of the input file
        Dim lBytesRead As Integer
        ' holds how many bytes were read from the read operation
        Dim cspDES As New DESCryptoServiceProvider
        'create the "encrypter/decrypter" (return val from .CreateDecryptor and 
        'ICryptoTransform are the same object type).
        Select Case Direction
            Case CryptoAction.actionEncrypt
                'encrypting
                cryptoFileStream = New CryptoStream(fsOutputFile, cspDES.CreateEncryptor(byteDESKey, byteDESIV), CryptoStreamMode.Write)
            Case CryptoAction.actionDecrypt
                'decrypting
                cryptoFileStream = New CryptoStream(fsOutputFile, cspDES.CreateDecryptor(byteDESKey, byteDESIV), CryptoStreamMode.Write)
        End Select
        'loop variables for reading the input file 
        'in block sizes specified by bytesBuffer setting

        ' read through entire input file and write to output file, one block at a time,
        ' until all is read
        While lBytesProcessed < lFileSize
            ' Read can return fewer than 4096 bytes, so only lBytesRead bytes are passed on.
            lBytesRead = fsInputFile.Read(bytesBuffer, 0, 4096)
            ' this is the actual encryption step (depending on Direction, it will 
            ' either encrypt or decrypt contents of bytesBuffer)
            cryptoFileStream.Write(bytesBuffer, 0, lBytesRead)
            lBytesProcessed = lBytesProcessed + lBytesRead
        End While
        'clean up; closing the crypto stream throws on a damaged file, and both files are
        'still closed
        Try
            cryptoFileStream.Close()
        Finally
            fsInputFile.Close()
            fsOutputFile.Close()
        End Try
    End Sub

    Sub SwapTabPages(tp1 As TabPage, tp2 As TabPage, tp3 As TabPage, tp4 As TabPage, _
    tp5 As TabPage, tp6 As TabPage, tp7 As TabPage)

        ' IndexOf returns -1 for a page that is not in TabControl1, and using -1 as an index
        ' fails, so all seven pages must already be on the control.
        Dim iPage1 = TabControl1.TabPages.IndexOf(tp1)
        Dim iPage2 = TabControl1.TabPages.IndexOf(tp2)
        Dim iPage3 = TabControl1.TabPages.IndexOf(tp3)
        Dim iPage4 = TabControl1.TabPages.IndexOf(tp4)
        Dim iPage5 = TabControl1.TabPages.IndexOf(tp5)
        Dim iPage6 = TabControl1.TabPages.IndexOf(tp6)
        Dim iPage7 = TabControl1.TabPages.IndexOf(tp7)

        'Swap all the pages by assigning each one its new location. Mono's TabPages setter drops a
        'page that is assigned to the place it already holds, so such a page is left where it is.

        If TabControl1.TabPages(iPage1) IsNot tp1 Then TabControl1.TabPages(iPage1) = tp1
        If TabControl1.TabPages(iPage2) IsNot tp2 Then TabControl1.TabPages(iPage2) = tp2
        If TabControl1.TabPages(iPage3) IsNot tp3 Then TabControl1.TabPages(iPage3) = tp3
        If TabControl1.TabPages(iPage4) IsNot tp4 Then TabControl1.TabPages(iPage4) = tp4
        If TabControl1.TabPages(iPage5) IsNot tp5 Then TabControl1.TabPages(iPage5) = tp5
        If TabControl1.TabPages(iPage6) IsNot tp6 Then TabControl1.TabPages(iPage6) = tp6
        If TabControl1.TabPages(iPage7) IsNot tp7 Then TabControl1.TabPages(iPage7) = tp7

    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '********** Start Timer Counts **********
        RunTimes = CDbl(GetSetting("Ak30", "Counts", "NumAkTm", 0)) + 1
        ' The previous launch time is read before it is overwritten with Now. On a first run there
        ' is no stored value, so it falls back to the current time.
        RunDate = CDate(GetSetting("Ak30", "Counts", "LastTime", Now))
        SaveSetting("Ak30", "Counts", "NumAkTm", RunTimes)
        SaveSetting("Ak30", "Counts", "LastTime", Now)
        '********** End Timer Counts ************

        Try
            ' This is the same as 31 <= RunTimes < 60, so the warning appears on runs 31 through
            ' 59.
            If RunTimes = 31 Or (RunTimes > 31 And RunTimes < 60) Then
                MessageBox.Show("The Ralvaren software will expire soon," & vbNewLine & _
                                    "In order to continue using the Ralvaren software you must " & _
                                    "order the full version at www.numerology-shop.example.", "Trial Expiration", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                ' Switching TopMost on and then off brings the form to the front after the message
                ' box without keeping it above other windows.
                Me.TopMost = True
                Me.TopMost = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        Try
            ' From run 60 onward, startup goes no further than this message.
            If RunTimes >= 60 Then
                Msg = MessageBox.Show("The trial version of the Ralvaren software has expired." & vbNewLine & _
                                    "You must order the full version at www.numerology-shop.example", "Trial Expired", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                If Msg = Windows.Forms.DialogResult.OK Then
                    ' Application.Exit does not leave this handler, so the lines after it still
                    ' run; Exit Sub is what ends the load. Form1 closes without asking.
                    CloseDAta = 2
                    Application.Exit()
                    If IsConnectionAvailable() Then
                        p = Process.Start("IExplore.exe", "www.numerology-shop.example")
                    Else
                        Application.Exit()
                    End If
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        SwapTabPages(Your_Ralvaren, Business_Deals, Marriage_Partner, Lucky_Job, New_Born, Personal_Year, About_Ralvaren)
        Dim vid_ini As New IniFile(path & "\media\akty.ini")
        Dim sys_ini As New IniFile("c:\windows\akty.ini")
        Dim TB1 As String = vid_ini.GetString("Settings", "ClockTime", "(none)")
        Dim TB2 As String = sys_ini.GetString("Settings", "ClockTime", "(none)")

        TheTime = New IO.FileInfo(path & "\media\akty.ini")
        TheTime = New IO.FileInfo("c:\windows\akty.ini")
        Me.TextBox50.Text = TB1
        Me.TextBox51.Text = TB2

        ' A missing ClockTime key in either ini file returns "(none)", and that opens the Reg
        ' dialog instead of the normal startup.
        If TextBox50.Text = "(none)" Or TextBox51.Text = "(none)" Then
            Dim Mg As Reg = New Reg
            Mg.ShowDialog()
            ' Closing the wizard ends the program, without asking. Form1 closes here, not from the
            ' wizard's own message loop: under Mono that left the process running.
            CloseDAta = 2
            Application.Exit()
        Else
            Dim HideReg As Reg = New Reg
            HideReg.Visible = False
            If HideReg.Visible = False Then
                Me.Enabled = True
                ' A 600 ms auto-reset timer raises Elapsed on a worker thread, and each tick adds
                ' one to everyCount.
                Timer = New System.Timers.Timer(600)
                Timer.AutoReset = True
                Timer.Enabled = True

                ' The loop runs until five ticks have passed, which is about 5 x 600 = 3000 ms.
                ' Scanfolder runs again on every pass, so countFiles and countFolders keep
                ' growing.
                Do
                    splashScreen.Show()
                    Scanfolder(path & "\media")
                Loop While everyCount < 5
                splashScreen.Close()
                splashScreen.Close()

                Timer.Dispose()
                Timer.Dispose()
                PictureBox2.Image = Image.FromFile(path & "\media\help32.png")


                Dim intMonths As Long
                ' fills the first drop down list with names of the months
                For intMonths = 0 To UBound(arrMonths)
                    cboMonths.Items.Add(arrMonths(intMonths))
                Next

                ' fills the days list with numbers. i.e. 1-31 etc.
                Dim intDays As Long
                For intDays = 0 To UBound(arrDaysInMonths)
                    cboDays.Items.Add(arrDaysInMonths(intDays))
                Next

                ' it will cycle at add years from 1800 to 2010 to the cboYears drop down
                For intMonths = BASEYEAR To 2010
                    cboYears.Items.Add(CStr(intMonths))
                Next

                ' at load the forms need to have something on the screen.
                ' so we set the cboText as 1, 1, 1920.
                cboMonths.SelectedIndex = 0
                cboDays.SelectedIndex = 0
                ' Years start at 1800, so index 120 is 1800 + 120 = 1920.
                cboYears.SelectedIndex = 120
                firstlblFullResult()

                Dim Astro_Numerology As String, Key() As Byte
                Dim IV() As Byte

                ' If the help file is missing, Load stops here. The button styling, saved options,
                ' sound and video below are then skipped.
                If Not File.Exists(path & "\media/Astrological/Numerology.rtf") Then
                    ShowTheMessageBox()
                    Exit Sub
                End If

                Astro_Numerology = path & "\media/Astrological/Numerology.rtf"
                ' The same eight bytes are used as both the DES key and the IV.
                Key = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")
                IV = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")
                ' The decrypted text goes to a temporary file, which is loaded and then deleted
                ' straight away.
                EncryptOrDecryptFile(Astro_Numerology, path & "\media/txtLink1.RTF", _
                           Key, IV, CryptoAction.actionDecrypt)
                txtLink.LoadFile(path & "\media/txtLink1.RTF")
                File.Delete(path & "\media/txtLink1.RTF")

                Your_Ralvaren.BackColor = Color.FromArgb(255, 255, 255)
                PictureBox1.BackColor = Color.FromArgb(255, 255, 255)
                lblFromBirth.BackColor = Color.FromArgb(255, 255, 255)
                Me.SetDesktopLocation(100, 75)
                splashScreen.Visible = False
            End If
            '******* Add Button Symbol ******
            btnWhatRalvaren.Text = "What Is Ralvaren       >"
            btnWhatRalvaren.ForeColor = Color.FromArgb(255, 128, 0)
            btnWhatRalvaren.BackColor = Color.LightGray
            '************ End *******************

            Dim ScreenSize As Rectangle = Screen.PrimaryScreen.Bounds
            ' Only a screen exactly 800 pixels wide triggers this message.
            If ScreenSize.Width = 800 Then
                Me.Location = ScreenSize.Location
                Msg = MessageBox.Show("To acquire optimal results, you must set the screen resolution to 1024 X 768.", "Resolution Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            End If

            If File.Exists(path & "\Custom") Then

                OpenFileDialog1.InitialDirectory = Application.ExecutablePath
                OpenFileDialog1.DefaultExt = "aak"
                OpenFileDialog1.FileName = path & "\Custom"
                OpenFileDialog1.Filter = "Aak Files (*.aak)|*.aak|All Files (*.*)|*.*"

                Dim CustomCheck As FileStream = _
                    New FileStream(OpenFileDialog1.FileName, FileMode.Open)
                Dim SR As StreamReader = New StreamReader(CustomCheck)
                Dim ctrl As Object
                Dim stuff As String()
                Dim chk_Bx As CheckBox

                ' Every checkbox in Panel1 uses up one "Name=State" line, even when the names do
                ' not match. The file lines must therefore be in the same order as the controls.
                For Each ctrl In Me.Panel1.Controls
                    If TypeOf ctrl Is System.Windows.Forms.CheckBox Then
                        chk_Bx = ctrl
                        stuff = Split(SR.ReadLine(), "=")
                        If chk_Bx.Name = stuff(0) Then
                            ' The stored integer is cast to CheckState (0 unchecked, 1 checked, 2
                            ' indeterminate).
                            chk_Bx.CheckState = CType(stuff(1), Integer)
                        End If
                    End If
                Next

                SR.Close()
                CustomCheck.Close()
            End If
            All_ToolTip()
            SetProcessWorkingSetSize()


            ' A checked box turns the opening sound off; the video checkbox below works the same
            ' way.
            If ckOpeningSound.Checked = False Then
                SoundInst.PlaySoundFile(path & "\media\splash_sound.wav")
            Else
                SoundInst.PlaySoundFile("")
            End If

            Dim TVideo As TrainingVideo = New TrainingVideo
            CTV.From1 = Me
            If ckVideo.Checked = False Then
                TVideo.TopMost = False
                TVideo.Owner = Me
                TVideo.Show()
            End If

            Lucky_Job.BackgroundImage = Image.FromFile(path & "\media/coWTrial.jpg")

        End If

    End Sub
    Function GetGraphicsObject(ByVal Lab As Label) As System.Drawing.Graphics
        ' The bitmap is sized to the whole form, not the label. The caller gets the Graphics and
        ' has to dispose it.
        Dim bitmap As New Bitmap(Me.Width, Me.Height)
        Lab.BackgroundImage = bitmap
        Dim gr As Graphics = Graphics.FromImage(bitmap)
        Return gr
    End Function

    Sub Scanfolder(ByVal currDir As String)
        ' Setting interrupt stops the scan from going into any more folders.
        If interrupt = False Then
            splashScreen.lblDrama.Text = "Please Wait,  Loading...... " & currDir
            ' The counters add up across calls and are never reset here.
            countFiles += Directory.GetFiles(currDir).Length
            Dim folder As String
            ' scan subfolders in this folder
            For Each folder In Directory.GetDirectories(currDir)
                countFolders += 1
                ' process events from time to time
                Application.DoEvents()

                ' visit this subfolder
                Scanfolder(folder)
            Next
        End If
    End Sub


End Class
