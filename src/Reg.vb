Imports System.ComponentModel
Imports System.Runtime.InteropServices

Public Class Reg

    ''' <summary>
    ''' Folder holding the executable; the sound file, one INI file and the program launched after
    ''' registration are all found relative to it.
    ''' </summary>
    Dim path As String = Application.StartupPath()
    ''' <summary>
    ''' Captured once when the form is built, so the ID shown in Reg_Load stays the same for the
    ''' life of this form.
    ''' </summary>
    Dim dt As Date = Now
    ''' <summary>
    ''' Result of the success message box; the launch-and-exit step runs only when it is OK.
    ''' </summary>
    Dim bob As DialogResult
    Dim AkdQuit As DialogResult
    Dim LicenceRecived

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    <System.Runtime.InteropServices.DllImport("Kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", _
    CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)> Private Shared Function _
    SetProcessWorkingSetSize(ByVal procHandle As IntPtr, ByVal min As Integer, _
    ByVal max As Integer) As Boolean
    End Function 'SetProcessWorkingSetSize

    ''' <summary>
    ''' Passing -1 for both the minimum and the maximum asks Windows to trim the current process's
    ''' working set as far as it can. Any failure is shown in a message box rather than thrown.
    ''' </summary>
    Public Sub SetProcessWorkingSetSize()
        Try
            Dim mainProcess As Process = Process.GetCurrentProcess()
            SetProcessWorkingSetSize(mainProcess.Handle, -1, -1)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Reg_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load
        lblLic.Text = "This Ralvaren software is designed for " & Environment.UserName & ". " & _
        "All other computers require a separate license. "
        lblLic2.Text = "This Ralvaren software is designed for " & Environment.UserName & ". " & _
"All other computers require a separate license. "

        ' ToFileTime gives the time as a count of 100-nanosecond ticks in decimal digits; the
        ' lines below index characters 0 to 14, so the text must have at least 15 digits.
        lblIDNum2.Text = dt.ToFileTime
        ' Splits the first 15 digits into groups of five for display, e.g. "123456789012345678"
        ' becomes "12345 - 67890 - 12345".
        lblIDNum.Text = lblIDNum2.Text(0) & lblIDNum2.Text(1) & lblIDNum2.Text(2) & _
                        lblIDNum2.Text(3) & lblIDNum2.Text(4) & " - " & _
                        lblIDNum2.Text(5) & lblIDNum2.Text(6) & lblIDNum2.Text(7) & _
                        lblIDNum2.Text(8) & lblIDNum2.Text(9) & " - " & _
                        lblIDNum2.Text(10) & lblIDNum2.Text(11) & lblIDNum2.Text(12) & _
                        lblIDNum2.Text(13) & lblIDNum2.Text(14)
        ' Holds the same 15 digits without separators; btnRegNow_Click converts it to a number,
        ' and the Flash movie receives it as "code".
        lblIDNum3.Text = lblIDNum2.Text(0) & lblIDNum2.Text(1) & lblIDNum2.Text(2) & _
            lblIDNum2.Text(3) & lblIDNum2.Text(4) & lblIDNum2.Text(5) & lblIDNum2.Text(6) & _
            lblIDNum2.Text(7) & lblIDNum2.Text(8) & lblIDNum2.Text(9) & lblIDNum2.Text(10) & _
            lblIDNum2.Text(11) & lblIDNum2.Text(12) & lblIDNum2.Text(13) & lblIDNum2.Text(14)

        ' With five or more characters, the first five are used, e.g. "abcdefghij" gives "abcde";
        ' shorter names get a fixed value. This text is what both success paths store as
        ' ClockTime.
        If Environment.UserName.Length < 5 Then
            txtInPutReg.Text = "AAKAR"
        Else
            txtInPutReg.Text = Environment.UserName(0) & Environment.UserName(1) & Environment.UserName(2) & _
                                    Environment.UserName(3) & Environment.UserName(4)
        End If
        ' Needs at least ten characters because index 8 is read. Characters 1, 6, 7, 8 and 1 again
        ' are used, so "abcdefghij" gives "bghib".
        If Environment.UserName.Length < 10 Then
            txtInPutReg4.Text = "DAKAA"
        Else
            txtInPutReg4.Text = Environment.UserName(1) & Environment.UserName(6) & _
            Environment.UserName(7) & Environment.UserName(8) & Environment.UserName(1)
        End If
        SetProcessWorkingSetSize()
    End Sub

    Private Sub btnRegNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegNow.Click
        ' Each box must be non-empty and numeric before anything is converted; otherwise CDec
        ' below could throw. All three boxes are cleared on failure.
        If txtInPutReg1.TextLength < 1 Or txtInPutReg2.TextLength < 1 _
        Or txtInPutReg3.TextLength < 1 Or IsNumeric(txtInPutReg1.Text) = False _
        Or IsNumeric(txtInPutReg2.Text) = False Or IsNumeric(txtInPutReg3.Text) = False Then
            MessageBox.Show("This Is Not A Valid Confirmation Number", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtInPutReg1.ResetText()
            txtInPutReg2.ResetText()
            txtInPutReg3.ResetText()
        Else
            Dim l As Decimal
            Dim a, b, c As String
            a = txtInPutReg1.Text
            b = txtInPutReg2.Text
            c = txtInPutReg3.Text
            ' The three boxes are joined as text before converting, so leading zeros in the second
            ' and third boxes keep their place in the 15-digit value.
            l = CDec(a & b & c)
            Dim l2 As Decimal
            l2 = CDec(lblIDNum3.Text)
            ' Accepts the entry only when it plus twice the displayed ID equals this fixed total;
            ' both operands fit well within Decimal's range.
            If l + (l2 * 2) = 888888888888888 Then
                Dim mySoundClass As New SoundClass
                mySoundClass.PlaySoundFile(path & "\media\successfullactivation.wav")
                bob = MessageBox.Show("Congratulation You Have Registered Successfully With " & _
                "Northwind Software Corp.", "Congratulation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The same user-name value is written to a copy under the application's media
                ' folder and to one under the Windows folder, and a fixed value goes to a third
                ' file.
                Dim obj As New IniFile(path & "\media\akty.ini")
                Dim obj2 As New IniFile("c:\windows\akty.ini")
                Dim obj3 As New IniFile("c:\windows\snoberupgrade.ini")
                obj.WriteString("Settings", "ClockTime", txtInPutReg.Text)
                obj2.WriteString("Settings", "ClockTime", txtInPutReg.Text)
                obj3.WriteString("Settings", "ClockTime", "1923")

                ' Only an OK answer starts the other program and closes this one.
                If bob = Windows.Forms.DialogResult.OK Then
                    Dim runme As Process
                    runme = Process.Start(path & "\Welvovik.exe")
                    Application.Exit()
                End If
            Else
                MessageBox.Show("This Is Not A Valid Confirmation Number", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtInPutReg1.ResetText()
                txtInPutReg2.ResetText()
                txtInPutReg3.ResetText()
                ' After a wrong number the button stays disabled until txtInPutReg3_TextChanged
                ' sees 15 digits again.
                btnRegNow.Enabled = False
            End If
            SetProcessWorkingSetSize()
        End If
    End Sub

    ''' <summary>
    ''' Exits only on a Yes answer; a No leaves the form open.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AkdQuit = MessageBox.Show("If You Exit Without Registering " & vbCrLf & _
         "You Will Not Be Able To Open The Ralvaren Software!" & vbCrLf & " " & vbCrLf & _
          "Do You Want To Exit?", "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If AkdQuit = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
        SetProcessWorkingSetSize()
    End Sub

    Private Sub txtInPutReg1_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInPutReg1.TextChanged
        ' Moves focus on to the next box once five digits are typed, so the number can be entered
        ' in one run.
        txtInPutReg1.Focus()
        If txtInPutReg1.TextLength = 5 Then
            txtInPutReg2.Focus()
        End If
    End Sub

    Private Sub txtInPutReg2_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInPutReg2.TextChanged
        If txtInPutReg2.TextLength = 5 Then
            txtInPutReg3.Focus()
        End If
    End Sub

    Private Sub txtInPutReg3_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInPutReg3.TextChanged
        ' Uses the combined length of the three boxes, so the register button is enabled again
        ' only when all 15 characters are present.
        If (txtInPutReg1.TextLength + txtInPutReg2.TextLength + txtInPutReg3.TextLength) = 15 Then
            btnRegNow.Enabled = True
            btnRegNow.Focus()
        End If
    End Sub

    Private Sub txtInPutReg2_Enter( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInPutReg2.Enter
        txtInPutReg2.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
    End Sub

    Private Sub txtInPutReg3_Enter( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInPutReg3.Enter
        txtInPutReg3.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
    End Sub

    Private Sub txtInPutReg_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInPutReg1.Click
        txtInPutReg.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
    End Sub

    ''' <summary>
    ''' Runs when btnConnect, not the text box, gets focus, and tints txtInPutReg1.
    ''' </summary>
    Private Sub txtInPutReg1_Enter( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Enter
        txtInPutReg1.BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
    End Sub

    ''' <summary>
    ''' Reports whether a web request to a fixed address gets any response. On failure it shows a
    ''' message and falls through, so the function returns the default, False.
    ''' </summary>
    Function IsConnectionAvailable() As Boolean
        Dim objUrl As New System.Uri("http://www.Yahoo.com")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            MessageBox.Show("You are not connected to the internet." + vbCrLf + "Please " + _
            "check your connection and try again.", "Connection Error", MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
        End Try
    End Function

    Private WithEvents doc As SHDocVw.DWebBrowserEvents_Event

    ''' <summary>
    ''' Copies a browser title into the form's caption.
    ''' </summary>
    Private Sub doc_TitleChange(ByVal Text As String)
        Me.Text = Text
    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        ' Branches are tried in order: a method must be chosen; a "Back" caption always returns to
        ' the front panel; telephone shows the manual-entry boxes; internet tries the connection.
        If rdInternet2.Checked = False And rdTelephone2.Checked = False Then
            MessageBox.Show("You must choose one methed to activate the Ralvaren" + _
            vbCrLf + "Please check one Phone or Internet. ")
        ElseIf btnConnect.Text = "Back" Then
            ' Reloads the first movie so a later visit starts from the beginning.
            swFalsh.Movie = "http://www.activation.example/fstry.swf"
            swFalsh.Visible = False
            pnWiz_Front.Visible = True
            pnWiz_Front.BringToFront()
            btnConnect.Text = "Next"
            btnRegNow.Visible = False
        ElseIf rdTelephone2.Checked = True Then
            swFalsh.Visible = False
            pnWiz_Front.Visible = False
            pnWiz_Front.SendToBack()
            btnConnect.Text = "Back"
            btnRegNow.Visible = True

        ElseIf IsConnectionAvailable() = True Then
            btnConnect.Text = "Connected"
            swFalsh.Movie = "http://www.activation.example/trial.swf"
            swFalsh.Play()
            Dim code As Object
            code = lblIDNum3.Text
            ' Passes the unformatted 15-digit ID and the user name to the movie, which can reply
            ' through flash_FSCommand.
            swFalsh.SetVariable("code", code)
            Dim usrname As Object
            usrname = Environment.UserName
            swFalsh.SetVariable("userdata", usrname)
            swFalsh.Visible = True
            swFalsh.BringToFront()
            pnWiz_Front.SendToBack()
            btnConnect.Text = "Back"
            btnRegNow.Visible = False
            SetProcessWorkingSetSize()
        Else
            swFalsh.Visible = False
            pnWiz_Front.Visible = True
            pnWiz_Front.BringToFront()
            btnConnect.Text = "Try Again"
            btnRegNow.Visible = False
        End If
    End Sub

    Private Sub flash_FSCommand(ByVal sender As System.Object, ByVal e As AxShockwaveFlashObjects._IShockwaveFlashEvents_FSCommandEvent) Handles swFalsh.FSCommand
        Dim code As Object
        code = lblIDNum3.Text
        ' "invisible" with an argument of 5 hides btnConnect; the argument must be numeric or CDbl
        ' throws. "license" stores the argument in TextBox1.
        Select Case e.command
            Case "invisible"
                TextBox2.Text = e.args
                If CDbl(TextBox2.Text) = 5 Then
                    btnConnect.Visible = False
                End If
            Case "license"
                LicenceRecived = e.args
                TextBox1.Text = LicenceRecived
        End Select
        ' Checked after every command, not only "license", so once TextBox1 holds 15 numeric
        ' characters any later command repeats the success steps.
        If IsNumeric((TextBox1.Text)) = True And TextBox1.TextLength = 15 Then
            Dim mySoundClass As New SoundClass
            mySoundClass.PlaySoundFile(path & "\media\successfullactivation.wav")
            bob = MessageBox.Show("Congratulation You Have Registered Successfully With " & _
            "Northwind Software Corp.", "Congratulation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim obj As New IniFile(path & "\media\akty.ini")
            Dim obj2 As New IniFile("c:\windows\akty.ini")
            ' This path writes its third file under a different name from btnRegNow_Click.
            Dim obj3 As New IniFile("c:\windows\aktyupgrade.ini")
            obj.WriteString("Settings", "ClockTime", txtInPutReg.Text)
            obj2.WriteString("Settings", "ClockTime", txtInPutReg.Text)
            obj3.WriteString("Settings", "ClockTime", "1923")
            If bob = Windows.Forms.DialogResult.OK Then
                Dim runme As Process
                runme = Process.Start(path & "\welvovik.exe")
                Application.Exit()
            End If
        End If
        SetProcessWorkingSetSize()
    End Sub

    Private Sub rdInternet2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdInternet2.CheckedChanged
        ' While the front panel is shown, changing the method resets the caption so
        ' btnConnect_Click starts from the beginning instead of the "Back" branch.
        If pnWiz_Front.Visible = True Then
            btnConnect.Text = "Next"
            btnRegNow.Visible = False
        End If
        SetProcessWorkingSetSize()
    End Sub

    Private Sub rdTelephone2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdTelephone2.CheckedChanged
        If pnWiz_Front.Visible = True Then
            btnConnect.Text = "Next"
            btnRegNow.Visible = False
        End If
        SetProcessWorkingSetSize()
    End Sub

    Private Sub btnConnect_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnConnect.MouseDown
        ' MouseDown fires before Click, so the caption shows during the connection check; a "Back"
        ' caption is left unchanged so the Click handler still takes its back branch.
        If rdInternet2.Checked = True And btnConnect.Text <> "Back" Then
            btnConnect.Text = "Please Wait"
        End If
    End Sub

End Class
