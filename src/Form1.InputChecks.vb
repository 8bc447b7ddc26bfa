' Form1's input handling: handlers filter name and year typing with regular expressions, rebuild
' the day list when the month or year changes, show and remove balloon and hover tips, play hover
' and click sounds unless muted, and swallow navigation keys on request. Several handlers only
' show trial notices, while the two zodiac menu items have a branch that decrypts an RTF document
' into a scratch file, loads it into txtPhotoCkickFront and deletes the file. Form state ties the
' handlers together: TT1 is destroyed by most mouse, paint, resize and leave handlers, and
' myDisableAllNavKeys is set by the OK button and read in ProcessCmdKey. CloseDAta is set to 1
' after a document loads and back to 0 by the settings save.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports SmoothProgressBar

Imports System.Math
Imports System.Object
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text.RegularExpressions
Imports ADODB
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shows the trial notice, then branches on the box's result. The other branch prepares
    ''' txtPhotoCkickFront as a full-width reading pane, decrypts the marriage-zodiac RTF for men
    ''' into the scratch file 20.RTF, loads it and deletes the scratch file.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        Msg = MessageBox.Show("The trial version does not include the Zodiac Details and Characteristic section. ")
        If Msg = DialogResult.OK Then
        Else

            ' When Buttonsize shows ">", clicking it through code runs its own handler before the
            ' pane is laid out.
            If Buttonsize.Text = ">" Then
                Buttonsize.PerformClick()
            End If
            Call SoundNIMClickMute()

            Me.lbl1.Visible = False
            Me.lbl2.Visible = False
            Me.lbl3.Visible = False
            Me.lbl4.Visible = False
            Me.lbl5.Visible = False


            Me.txtPhotoCkickFront.ResetText()
            ' With Dock set to Top, the width follows the parent, so of the 816 by 502 size only
            ' the 502 height is kept.
            Me.txtPhotoCkickFront.Dock = DockStyle.Top
            Me.txtPhotoCkickFront.Size = New System.Drawing.Size(816, 502)
            Me.btnDockClose.Visible = True
            Me.btnDockFalse.Visible = True
            Me.txtPhotoCkickFront.Visible = True
            Dim ZodiacName, MarriageZodiac, WordString As String

            ZodiacName = lblFromBirth.Text
            MarriageZodiac = lblMarriageZodiac.Text
            WordString = ZodiacName & "with" & MarriageZodiac

            ' The file name is the marriage zodiac label's text plus ".RTF". Windows accepts the
            ' mixed "\" and "/" separators, so this is one folder under path. An empty label or a
            ' name with no matching file ends in ShowTheMessageBox.
            If Not (System.IO.File.Exists(path & "\media/Men\" & lblMarriageZodiac.Text & ".RTF")) Then

                Call ShowTheMessageBox()

            Else
                Dim FileName As String = path & "\media/Men\" & lblMarriageZodiac.Text & ".RTF"

                ' GetKeyByteArray turns the given string into the key and IV byte arrays that
                ' EncryptOrDecryptFile needs for the decrypt.
                Dim keyX As Byte() = GetKeyByteArray("tazani85")
                Dim IV As Byte() = GetKeyByteArray("tazani85")

                ' The plain text goes to a fixed scratch file next to the encrypted ones, and it
                ' must exist before LoadFile reads it.
                EncryptOrDecryptFile(FileName,
                path & "\media/Men/20.RTF", keyX, IV, CryptoAction.actionDecrypt)
                Me.txtPhotoCkickFront.LoadFile(path & "\media/Men/20.RTF")

                ' Delete comes only after LoadFile has read the whole file into the control, so
                ' the decrypted copy is left on disk only between these steps.
                System.IO.File.Delete(path & "\media/Men/20.RTF")

                Me.Buttonsize.Visible = False

                ' CloseDAta = 1 marks that a decrypted document is on display;
                ' btnSaveSettingsF_Click puts it back to 0.
                CloseDAta = 1


            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors MenuItem2_Click for the women's folder. The scratch path is spelled "WOMEN" while
    ''' the source uses "women"; Windows file names ignore case, so both refer to the same folder.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        Msg = MessageBox.Show("The trial version does not include the Zodiac Details and Characteristic section. ")
        If Msg = DialogResult.OK Then
        Else

            If Buttonsize.Text = ">" Then
                Buttonsize.PerformClick()
            End If
            Call SoundNIMClickMute()

            Me.lbl1.Visible = False
            Me.lbl2.Visible = False
            Me.lbl3.Visible = False
            Me.lbl4.Visible = False
            Me.lbl5.Visible = False


            Me.txtPhotoCkickFront.ResetText()
            Me.txtPhotoCkickFront.Dock = DockStyle.Top
            Me.txtPhotoCkickFront.Size = New System.Drawing.Size(816, 502)
            Me.btnDockClose.Visible = True
            Me.btnDockFalse.Visible = True
            Me.txtPhotoCkickFront.Visible = True
            Dim ZodiacName, MarriageZodiac, WordString As String

            ZodiacName = lblFromBirth.Text
            MarriageZodiac = lblMarriageZodiac.Text
            WordString = ZodiacName & "with" & MarriageZodiac

            ' The women's document is chosen by the same label text as in the men's handler, so
            ' the two folders must use the same file names.
            If Not (System.IO.File.Exists(path & "\media/women\" & lblMarriageZodiac.Text & ".RTF")) Then

                Call ShowTheMessageBox()

            Else
                Dim FileName As String = path & "\media/women\" & lblMarriageZodiac.Text & ".RTF"


                Dim keyX As Byte() = GetKeyByteArray("tazani85")
                Dim IV As Byte() = GetKeyByteArray("tazani85")

                EncryptOrDecryptFile(FileName,
                path & "\media/WOMEN/20.RTF", keyX, IV, CryptoAction.actionDecrypt)
                Me.txtPhotoCkickFront.LoadFile(path & "\media/WOMEN/20.RTF")

                System.IO.File.Delete(path & "\media/WOMEN/20.RTF")

                Me.Buttonsize.Visible = False

                CloseDAta = 1


            End If
        End If
    End Sub

    ''' <summary>
    ''' Hover effect for the marriage zodiac label. It plays the hover sound every time, but only
    ''' changes the font when the conditions below hold. sender is cast to Label, so it must only be
    ''' attached to Label controls.
    ''' </summary>
    Private Sub lblMarriageZodiac_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMarriageZodiac.MouseEnter
        Call SoundNIMOverMute()
        ' The highlight applies only while Buttonsize is visible, a first name is entered and
        ' lblYourRalvaren is shown. MouseLeave restores myFont under the same conditions.
        If Buttonsize.Visible = True Then

            If txtName.TextLength > 0 And Me.lblYourRalvaren.Visible = True Then


                CType(sender, Label).ForeColor = Color.Black
                CType(sender, Label).Font = myFontBold

                Me.lblMarriageZodiac.Text.ToUpper()

            End If
        End If
    End Sub
    ''' <summary>
    ''' The undo step for the MouseEnter highlight. It checks the same three conditions so that a
    ''' font set on enter is always restored on leave.
    ''' </summary>
    Private Sub lblMarriageZodiac_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMarriageZodiac.MouseLeave
        If Buttonsize.Visible = True Then
            If txtName.TextLength > 0 And Me.lblYourRalvaren.Visible = True Then

                CType(sender, Label).ForeColor = Color.Black
                CType(sender, Label).Font = myFont

                Me.lblMarriageZodiac.Text.ToUpper()
            End If
        End If
    End Sub

    ''' <summary>
    ''' These three hover handlers only play the shared hover sound. The mute setting is honored
    ''' inside SoundNIMOverMute.
    ''' </summary>
    Private Sub btnclickpic_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclickpic.MouseEnter
        Call SoundNIMOverMute()
    End Sub
    Private Sub Buttonsize_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Buttonsize.MouseEnter
        Call SoundNIMOverMute()
    End Sub
    Private Sub btnDockClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDockClose.MouseEnter
        Call SoundNIMOverMute()
    End Sub
    ''' <summary>
    ''' ckCustom5 acts as the mute switch for hover sounds. When it is unchecked, NIMOver.wav is
    ''' played from the media folder under path; when it is checked, PlaySoundFile gets no file
    ''' path.
    ''' </summary>
    Private Sub SoundNIMOverMute()

        If Not ckCustom5.Checked Then
            SoundInst.PlaySoundFile(path & "\media\NIMOver.wav")
        Else
            SoundInst.PlaySoundFile("")
        End If

    End Sub
    ''' <summary>
    ''' Click sound counterpart of SoundNIMOverMute: the same ckCustom5 check decides between
    ''' NIMClick.wav and no file.
    ''' </summary>
    Private Sub SoundNIMClickMute()

        If Not ckCustom5.Checked Then
            SoundInst.PlaySoundFile(path & "\media\NIMClick.wav")
        Else
            SoundInst.PlaySoundFile("")
        End If

    End Sub

    ''' <summary>
    ''' CTM.From1 is given this form before Cusfrm opens. ShowDialog is modal, so Form1 waits until
    ''' Cusfrm closes.
    ''' </summary>
    Private Sub StatusBar1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBar1.DoubleClick
        CTM.From1 = Me
        Cusfrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears every CheckBox that sits directly in Panel1. Controls is not recursive, so boxes
    ''' inside nested containers are left unchanged. With Option Strict Off, c.Checked is resolved
    ''' at run time.
    ''' </summary>
    Private Sub btnUnCheckF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnCheckF.Click
        Dim c As Object

        For Each c In Panel1.Controls


            If TypeOf c Is CheckBox Then
                c.Checked = False
            End If


        Next
    End Sub
    ''' <summary>
    ''' Copies the five option boxes onto their pairs in Cusfrm (ChSave to ChSave4, ckCustom4 to
    ''' ckCustom44, and so on), using CheckState so an indeterminate state is copied too. It then
    ''' resets CloseDAta and moves focus to the tabs.
    ''' </summary>
    Private Sub btnSaveSettingsF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettingsF.Click

        Cusfrm.ChSave4.CheckState = Me.ChSave.CheckState
        Cusfrm.ckCustom44.CheckState = Me.ckCustom4.CheckState
        Cusfrm.ckCustom24.CheckState = Me.ckCustom2.CheckState
        Cusfrm.ckCustom14.CheckState = Me.ckCustom1.CheckState
        Cusfrm.ckCustom54.CheckState = Me.ckCustom5.CheckState

        CloseDAta = 0
        Me.TabControl1.Focus()

    End Sub

    ''' <summary>
    ''' GetKeyState sets the low bit when Caps Lock is toggled on and the high bit while the key is
    ''' held down. 1 means on and released; -127 (bits FF81 as a Short) means on and pressed. Any
    ''' other value counts as off.
    ''' </summary>
    Public Function CapsLockOn() As Boolean
        Dim Caps As Short
        Caps = GetKeyState(VKeys.VK_CAPSLOCK)
        Return (Caps = 1 Or Caps = -127)
    End Function

    Private Sub Form1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' Integer division maps MouseButtons to small codes: Left &H100000 gives 1, Right &H200000
        ' gives 2, Middle &H400000 gives 4. Modifier keys map the same way: Shift 1, Control 2,
        ' Alt 4.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = Me.ModifierKeys \ &H10000
        ' Any click on the form itself takes down a balloon tip left open by TT1.
        TT1.Destroy()
    End Sub
    ''' <summary>
    ''' Paint, resize and close also destroy TT1. Because of this, a balloon lasts only until the
    ''' next repaint or layout change of the form.
    ''' </summary>
    Private Sub Form1_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        TT1.Destroy()
    End Sub
    Private Sub Form1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        TT1.Destroy()
    End Sub
    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        TT1.Destroy()
    End Sub
    Private Sub txtName_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtName.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = Me.ModifierKeys \ &H10000
        TT1.Destroy()
    End Sub

    ''' <summary>
    ''' Checks the whole first name after each key is released. The pattern's class allows letters,
    ''' space, apostrophe and period (the "." is literal inside brackets), so "O'Neil" passes and
    ''' "Ann2" matches on the "2".
    ''' </summary>
    Private Sub txtName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyUp

        Dim objRegEx As Regex
        Dim strEntry As String = txtName.Text
        objRegEx = New Regex("[^a-zA-Z ' . ]")
        Dim strClean As String

        If objRegEx.IsMatch(strEntry) = True Then
            Msg = MessageBox.Show("This is not a valid entry. Please verify your entry, and try again..", "Invalid Information ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then

                ' A match means the text has at least one character, so Len - 1 is never negative.
                ' Only the last character is removed, and the check runs again on the next key up.
                strClean = Strings.Left(txtName.Text, Len(txtName.Text) - 1)
                txtName.Text = strClean
                txtName.Select()
            Else


            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' Digit-only check for the year box. A digit key (top row or keypad) on an all-digit text
    ''' returns early. Otherwise any non-digit character in the text removes the last character and
    ''' shows the notice. Only the characters are checked here; length and the year range in the
    ''' message are not.
    ''' </summary>
    Private Sub txtScutDate_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtScutDate.KeyUp
        Dim objRegEx As Regex
        Dim strEntry As String = txtScutDate.Text

        objRegEx = New Regex("[^0-9]")

        Dim strClean As String

        ' Keys.D0 to D9 and NumPad0 to NumPad9 are separate key code ranges, so both are tested. A
        ' non-digit key on clean text, such as Backspace, falls through to the check below and
        ' finds nothing.
        If Keys.D0 <= e.KeyCode And e.KeyCode <= Keys.D9 Then


            If Not objRegEx.IsMatch(strEntry) Then
                Exit Sub
            End If

        ElseIf Keys.NumPad0 <= e.KeyCode And e.KeyCode <= Keys.NumPad9 Then

            If Not objRegEx.IsMatch(strEntry) Then
                Exit Sub
            End If

        End If

        Dim test As String = txtScutDate.Text


        If objRegEx.IsMatch(strEntry) = True Then

            ' The character is removed before the message box opens. Because a match needs at
            ' least one character, the Len - 1 count is never negative.
            strClean = Strings.Left(txtScutDate.Text, Len(txtScutDate.Text) - 1)
            txtScutDate.Text = strClean
            Msg = MessageBox.Show("There seems to be an invalid entry in the year you have entered. " & ControlChars.NewLine &
            "Only digits can be entered into this field. Make sure to enter a four digit year " & ControlChars.NewLine &
            "between the years of 1800 – 2010 in the YYYY format.", "Invalid Information ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            txtScutDate.Focus()


        Else

        End If

    End Sub

    Private Sub Your_Ralvaren_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Your_Ralvaren.MouseDown

        TT1.Destroy()

    End Sub

    ''' <summary>
    ''' Trailing spaces are trimmed from the last name as soon as the OK button gets focus, whether
    ''' by Tab, by a click, or by Enter from txtLastName_KeyDown.
    ''' </summary>
    Private Sub btnCkName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCkName.Enter

        txtLastName.Text = txtLastName.Text.TrimEnd
    End Sub

    ''' <summary>
    ''' Same filter and allowed characters as txtName_KeyUp, for the middle name. After removing the
    ''' last character it selects all the text rather than only focusing the box.
    ''' </summary>
    Private Sub txtMI_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMI.KeyUp
        Dim objRegEx As Regex
        Dim strEntry As String = txtMI.Text
        objRegEx = New Regex("[^a-zA-Z ' . ]")
        Dim strClean As String

        If objRegEx.IsMatch(strEntry) = True Then
            Msg = MessageBox.Show("This is not a valid entry. " & vbCrLf &
            "Only name can be enter into this field." & vbCrLf &
        "(More spaces are not allowed and nither (&), ($) (II) (III) and other carector should spell out" & ControlChars.NewLine &
        "check Ralvaren help for more details.", "Invalid Information ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            If Msg = Windows.Forms.DialogResult.OK Then

                strClean = Strings.Left(txtMI.Text, Len(txtMI.Text) - 1)
                txtMI.Text = strClean
                txtMI.SelectAll()
            Else


            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' The last name gets the same check and cleanup as the middle name. Only the final character
    ''' is dropped per key release, so pasted text with several bad characters needs repeated key
    ''' releases to clear.
    ''' </summary>
    Private Sub txtLastName_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLastName.KeyUp
        Dim objRegEx As Regex
        Dim strEntry As String = txtLastName.Text
        objRegEx = New Regex("[^a-zA-Z ' . ]")
        Dim strClean As String

        If objRegEx.IsMatch(strEntry) = True Then
            Msg = MessageBox.Show("This is not a valid entry. " & vbCrLf &
            "Only name can be enter into this field." & vbCrLf &
        "(More spaces are not allowed and nither (&), ($) (II) (III) and other carector should spell out" & ControlChars.NewLine &
        "check Ralvaren help for more details.", "Invalid Information ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)

            If Msg = Windows.Forms.DialogResult.OK Then

                strClean = Strings.Left(txtLastName.Text, Len(txtLastName.Text) - 1)
                txtLastName.Text = strClean
                txtLastName.SelectAll()
            Else


            End If

        Else

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the day list for the chosen month and keeps the chosen day when it still fits.
    ''' Taking the three combos as parameters lets the same logic serve any day, year and month
    ''' trio. Example: day 31 selected (oldIndex 31), month changed to one with 30 days, so
    ''' SelectedIndex becomes 29, which is day 30.
    ''' </summary>
    Sub cboMonthSelectedIndexChanged(ByVal CombDay As System.Windows.Forms.ComboBox, ByVal CombYear As System.Windows.Forms.ComboBox, ByVal CombMonth As System.Windows.Forms.ComboBox)

        Dim oldIndex As Long
        Dim maxDay As Long
        Dim lCtr As Long

        ' oldIndex is the 1-based day number. With nothing selected it is 0, and the final
        ' assignment then sets SelectedIndex to -1, which leaves the list with no selection.
        oldIndex = CombDay.SelectedIndex + 1

        CombDay.Items.Clear()
        ' SelectedIndex 1 is February. The year is BASEYEAR plus the year index, so the Years list
        ' must run upward one year per entry.
        If CombMonth.SelectedIndex = 1 And Date.IsLeapYear(CombYear.SelectedIndex + BASEYEAR) Then
            maxDay = 29
        Else
            ' arrDaysInMonths is indexed by month position, the same zero-based order as the month
            ' combo's items.
            maxDay = arrDaysInMonths(CombMonth.SelectedIndex)
        End If

        For lCtr = 1 To maxDay
            CombDay.Items.Add(lCtr)
        Next

        If oldIndex > maxDay Then
            CombDay.SelectedIndex = maxDay - 1
        Else
            CombDay.SelectedIndex = oldIndex - 1
        End If

    End Sub

    ''' <summary>
    ''' Only handles February, and only rebuilds when the day count must switch between 28 and 29. A
    ''' list that already has the right count keeps its items and selection, and other months are
    ''' never touched here.
    ''' </summary>
    Private Sub cboYearsSelectedIndexChanged(ByVal CombDay As System.Windows.Forms.ComboBox, ByVal CombYear As System.Windows.Forms.ComboBox, ByVal CombMonth As System.Windows.Forms.ComboBox)
        Dim lCtr As Long
        Dim oldIndex As Long

        'combo month has 1 as february
        If CombMonth.SelectedIndex = 1 Then
            oldIndex = CombDay.SelectedIndex + 1
            If Not Date.IsLeapYear(CombYear.SelectedIndex + BASEYEAR) Then
                If CombDay.Items.Count = 29 Then
                    CombDay.Items.Clear()
                    For lCtr = 1 To 28
                        CombDay.Items.Add(lCtr)
                    Next
                    ' A 29th of February in a non-leap year moves to the 28th (index 27); any other
                    ' day is kept.
                    If oldIndex = 29 Then
                        CombDay.SelectedIndex = 27
                    Else
                        CombDay.SelectedIndex = oldIndex - 1
                    End If
                End If
            Else
                If CombDay.Items.Count = 28 Then
                    CombDay.Items.Clear()
                    For lCtr = 1 To 29
                        CombDay.Items.Add(lCtr)
                    Next
                    ' Switching to a leap year only adds day 29, so the old day (at most 28) still
                    ' fits. With no day selected, oldIndex - 1 is -1 and nothing is selected.
                    CombDay.SelectedIndex = oldIndex - 1

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Tests for an internet connection by requesting a public page. GetResponse is synchronous, so
    ''' the caller waits until a response or an exception. The response is closed at once and only
    ''' its arrival counts.
    ''' </summary>
    Function IsConnectionAvailable() As [Boolean]


        ' The only way to correctly check if a connection is available is to try and connect.
        ' If an exception occurs, there is no connection available.
        Dim objResp As System.Net.WebResponse

        Dim siteUri As New Uri("http://www.Yahoo.com")
        Dim webReq As System.Net.WebRequest = System.Net.WebRequest.Create(siteUri)

        Try
            objResp = webReq.GetResponse()
            objResp.Close()
            webReq = Nothing
            Return True
        Catch ex As Exception
            If 1 <> 0 Then
            End If
        End Try


    End Function
    ''' <summary>
    ''' Opens a clicked link in Internet Explorer. This only happens when all four religion buttons
    ''' show their "&lt;" captions and a connection test succeeds. The captions are compared
    ''' character for character, spaces included, so any change to those texts must be made here
    ''' too.
    ''' </summary>
    Private Sub txtLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txtLink.LinkClicked

        'clicking the Quran, Bible, Torah and Hinduism links makes the website open
        If Me.btnQuran.Text = "Numerology In The Quran                          <" And Me.btnBible.Text = "Numerology In The Bible                            <" And
         Me.bthTorah.Text = "Numerology In The Torah                           <" And btnGita.Text = "Numerology In The       Hinduism                    <" Then
            If IsConnectionAvailable() = True Then
                ' The started process is kept in p; e.LinkText is passed to IExplore.exe as its
                ' command line argument.
                p = Process.Start("IExplore.exe", e.LinkText)
            Else

            End If
        End If

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. It warns when the Ctrl
    ''' key itself goes down, which comes before the second key of any Ctrl shortcut.
    ''' </summary>
    Private Sub txtStutsBar2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.ControlKey Then
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            If Msg = vbOK Then
            End If
        End If

    End Sub
    ''' <summary>
    ''' Companion to the KeyDown warning, for the Print Screen key. It is checked on key up and also
    ''' has no Handles clause.
    ''' </summary>
    Private Sub txtStutsBar2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.PrintScreen Then
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

            If Msg = vbOK Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' Left presses are counted while the pointer stays on the OK button. On the count shown in the
    ''' comment below, a balloon error tip is built on the button's window handle and shown under
    ''' it, then the count starts over. Right and middle presses do nothing.
    ''' </summary>
    Private Sub btnCkName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCkName.MouseDown
        'Manually create the tooltip on the button's mousedown event
        Dim ttX, ttY As Integer
        Dim button As Windows.Forms.MouseButtons
        button = e.Button
        Select Case button
            Case Windows.Forms.MouseButtons.Left
                ' Counting from the reset on mouse leave, the balloon shows on the sixth left
                ' press in a row (ckNameClicks goes 0 to 5), then counting restarts.
                If ckNameClicks = 5 Then
                    TT1.Style = CBalloonToolTip.ttStyleEnum.TTBalloon 'set the tooltip to be a ballon style
                    TT1.Icon = CBalloonToolTip.ttIconType.TTIconError 'set the icon that will appear in the ballon
                    TT1.TipText = "Only Click Once on This Button."
                    TT1.PopupOnDemand = True 'indicates that the tooltip will not be shown until the .show method is issued byref
                    TT1.CreateToolTip(btnCkName.Handle.ToInt32) 'this creates the tooltip with the button as parent
                    ttX = 0 'ttx and tty set the screen coordinates of the tooltip
                    ttY = btnCkName.Height - 1
                    TT1.Show(ttX, ttY, btnCkName.Handle.ToInt32)

                    ckNameClicks = 0
                Else
                    ckNameClicks = ckNameClicks + 1

                End If
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.Middle

        End Select
    End Sub

    ''' <summary>
    ''' Leaving the button clears the press count, so only presses made in one stay on the button
    ''' add up, and it also takes down any balloon still showing.
    ''' </summary>
    Private Sub btnCkName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCkName.MouseLeave

        ckNameClicks = 0
        TT1.Destroy()
    End Sub
    ''' <summary>
    ''' Same balloon as on the OK button, but the threshold is 1. The first left press in a stay
    ''' raises grammerHelpClicks from 0 to 1, and the second shows the tip and resets the count to
    ''' 0.
    ''' </summary>
    Private Sub btngrammerHelp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btngrammerHelp.MouseDown
        'Manually create the tooltip on the button's mousedown event
        Dim ttX, ttY As Integer
        Dim button As Windows.Forms.MouseButtons

        button = e.Button
        Select Case button
            Case Windows.Forms.MouseButtons.Left
                If grammerHelpClicks = 1 Then
                    TT1.Style = CBalloonToolTip.ttStyleEnum.TTBalloon 'set the tooltip to be a ballon style
                    TT1.Icon = CBalloonToolTip.ttIconType.TTIconError 'set the icon that will appear in the ballon
                    TT1.TipText = "Only Click Once on This Button."
                    TT1.PopupOnDemand = True 'indicates that the tooltip will not be shown until the .show method is issued byref
                    TT1.CreateToolTip(btngrammerHelp.Handle.ToInt32) 'this creates the tooltip with the button as parent
                    ttX = 0 'ttx and tty set the screen coordinates of the tooltip
                    ttY = btngrammerHelp.Height - 1
                    TT1.Show(ttX, ttY, btngrammerHelp.Handle.ToInt32)
                    grammerHelpClicks = 0
                Else

                    grammerHelpClicks = grammerHelpClicks + 1
                End If
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.Middle
        End Select
    End Sub
    Private Sub btngrammerHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btngrammerHelp.MouseLeave

        grammerHelpClicks = 0
        TT1.Destroy()
    End Sub

#Region "TOP SIDE TOOLTIP"

    ''' <summary>
    ''' Sets the plain hover tips for the birth date combos, the three name boxes and the start
    ''' picture through the Tool tooltip component. Calling it again replaces each control's text.
    ''' </summary>
    Public Sub All_ToolTip()
        Tool.SetToolTip(cboMonths, "Please Enter Your Birth Month")
        Tool.SetToolTip(cboDays, "Please Enter Your Birth Day")
        Tool.SetToolTip(cboYears, "Please Enter Your Birth Year")
        Tool.SetToolTip(txtName, "Enter First Name")
        Tool.SetToolTip(txtMI, "Enter Middle Name")
        Tool.SetToolTip(txtLastName, "Enter Last Name")
        Tool.SetToolTip(picStart, "Click to Start Here")
    End Sub
#End Region

    Private Sub txtMI_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMI.Enter
        txtMI.Text = txtMI.Text.TrimEnd
    End Sub
    Private Sub txtName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.MouseEnter
        ' A TextBox with no ContextMenu shows the system cut, copy and paste menu. An empty
        ' ContextMenu shows nothing instead, and a new one is assigned on each mouse entry.
        txtName.ContextMenu = New ContextMenu ' Shows a blank context menu
    End Sub
    Private Sub txtMI_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMI.MouseEnter
        txtMI.ContextMenu = New ContextMenu  ' Shows a blank context menu
    End Sub
    Private Sub txtLastName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.MouseEnter
        txtLastName.ContextMenu = New ContextMenu ' Shows a blank context menu
    End Sub
    Private Sub txtScutDate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScutDate.MouseEnter
        txtScutDate.ContextMenu = New ContextMenu ' Shows a blank context menu
    End Sub
    ''' <summary>
    ''' Leaving a name box takes down the balloon tip that F1 opened.
    ''' </summary>
    Private Sub txtName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.Leave, txtName.LostFocus, txtMI.Leave, txtMI.LostFocus, txtLastName.Leave, txtLastName.LostFocus
        TT1.Destroy()
    End Sub
    Private Sub txtLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLastName.KeyDown
        ' Enter moves on to the OK button, which trims the last name as it gets focus.
        If e.KeyCode = Keys.Enter Then
            ' Moving focus to btnCkName fires its Enter event, which trims trailing spaces from
            ' the last name.
            Me.btnCkName.Focus()
        End If
    End Sub
    Private Sub txtMI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMI.KeyDown


        ' Enter in the middle name box jumps to the last name box, which continues the keyboard
        ' path from first name to the OK button.
        If e.KeyCode = Keys.Enter Then
            Me.txtLastName.Focus()
        End If

    End Sub
#Region "TABS KEYS SECTION - Disable any of the navigation keys const. "
    'Disable any of the navigation keys const.
    'Define a public property to expose the variable 
    Public Property DisableAllNavKeys() As Boolean
        Get
            ' Backing field for DisableAllNavKeys. btnCkName_KeyUp also sets the field directly,
            ' so setting the property False is the way to turn the blocking back off.
            Return myDisableAllNavKeys
        End Get
        Set(ByVal value As Boolean)
            myDisableAllNavKeys = value
        End Set
    End Property
    'Override ProcessCmdKey and cancel only those messages relating to the navigation keys
    Protected Overrides Function ProcessCmdKey(ByRef keyMsg As Message, ByVal keyData As Keys) As Boolean
        On Error Resume Next
        If myDisableAllNavKeys Then
            Select Case keyMsg.WParam.ToInt32
                Case Keys.Down
                    Return True
                Case Keys.Up
                    Return True
                Case Keys.Right
                    Return True
                Case Keys.Left
                    Return True
                Case Keys.PageDown
                    Return True
                Case Keys.PageUp
                    Return True
                Case Keys.Home
                    Return True
                Case Keys.End
                    Return True
                Case Keys.Tab
                    Return True
            End Select
        End If
        'Haven't disabled the navkey, so process the keystroke 
        Return MyBase.ProcessCmdKey(keyMsg, keyData)
    End Function


#End Region

    ''' <summary>
    ''' Focus on the month combo or any name box clears TopMost, so once data entry starts the form
    ''' no longer stays above other windows. The two handlers below do the same.
    ''' </summary>
    Private Sub cboMonths_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonths.GotFocus, txtName.GotFocus, txtMI.GotFocus, txtLastName.GotFocus
        Me.TopMost = False
    End Sub


    Private Sub picStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStart.Click
        Me.TopMost = False
    End Sub

    Private Sub StatusBar1_PanelClick(ByVal sender As Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles StatusBar1.PanelClick
        Me.TopMost = False
    End Sub

    Private Sub mnuFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFont.Click
        ' изменяем текущий шрифт
        FontDialog1.Reset()
        FontDialog1.ShowDialog()
        ' The font chosen in FontDialog1 is applied to both the reading pane and txtLink.
        Me.txtPhotoCkickFront.Font = FontDialog1.Font
        Me.txtLink.Font = FontDialog1.Font
    End Sub

    ''' <summary>
    ''' If the year box is left empty, it is filled from the year combo's selected item. With no
    ''' year selected, the text stays empty.
    ''' </summary>
    Private Sub txtScutDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScutDate.LostFocus
        If txtScutDate.TextLength < 1 Then
            Me.txtScutDate.Text = Me.cboYears.SelectedItem
        Else

        End If
    End Sub

    Private Sub btnCkName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnCkName.KeyUp

        ' A key released on the OK button turns on navigation key blocking in ProcessCmdKey, so
        ' arrows, paging keys, Home, End and Tab stop working form-wide until the flag is cleared.
        myDisableAllNavKeys = True ' disable the navigation keys
    End Sub
    ''' <summary>
    ''' Keeps selections in txtLink to 20 characters or fewer in both modes. A drag past 20
    ''' characters is cleared as the mouse moves, and only with grammar help "ON" is the hint also
    ''' shown.
    ''' </summary>
    Private Sub txtLink_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLink.MouseMove
        'This section used for the grammer lesson, the selection will not be more than 20 letters and a warning shows when the selection is longer than allowed. (click grammer button for details)
        If btngrammerHelp.Text = "ON" Then
            If txtLink.SelectionLength > 20 Then
                Msg = MessageBox.Show("Please double click on one word to get its meaning.", "Help Message", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                txtLink.SelectionLength = 0
                Exit Sub
            End If
        End If
        If (txtLink.SelectionLength > 20) Then
            txtLink.SelectionLength = 0
        End If
    End Sub

    ''' <summary>
    ''' With grammar help on, the selection is looked up when the mouse is released and then
    ''' cleared. Because MouseMove clears longer selections, it is normally one word, such as one
    ''' picked by double-click.
    ''' </summary>
    Private Sub txtLink_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLink.MouseUp
        If btngrammerHelp.Text = "ON" Then
            Dim words1 As String
            words1 = txtLink.SelectedText
            Call DisplayDictionary(words1)
            txtLink.SelectionLength = 0

        End If
    End Sub

    ''' <summary>
    ''' Enter advances from day to year and opens the year list, except when the month is February,
    ''' where Enter does nothing here. With no month selected, the late-bound comparison is False,
    ''' so Enter still advances.
    ''' </summary>
    Private Sub cboDays_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDays.KeyDown


        If Not (cboMonths.SelectedItem = "February") Then
            If e.KeyCode = Keys.Enter Then
                Me.cboYears.Focus()
                Me.cboYears.DroppedDown = True

            End If

        Else


        End If

    End Sub

    ''' <summary>
    ''' Enter advances from the year list to the first name box, again skipped for February.
    ''' </summary>
    Private Sub cboYears_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboYears.KeyDown

        If Not (cboMonths.SelectedItem = "February") Then
            If e.KeyCode = Keys.Enter Then
                Me.txtName.Focus()
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Writes an external manifest next to the executable that asks for version 6 of the common
    ''' controls, which gives themed controls. The file name is built from ProductName, so
    ''' ProductName must match the executable's file name. Once the file exists, the function
    ''' returns at once.
    ''' </summary>
    Function Manifest()
        'Add a line to your app's manifest so it appears in a modern computer theme in WinXP+
        Dim manifestText As String
        Dim cr As String = vbCrLf
        manifestText = "<?xml version='1.0' encoding='UTF-8' standalone='yes'?>" & cr
        manifestText = manifestText & "<assembly xmlns='urn:schemas-microsoft-com:asm.v1' manifestVersion='1.0'>" & cr
        manifestText = manifestText & "<assemblyIdentity" & cr
        manifestText = manifestText & "version='1.0.0.0'" & cr
        manifestText = manifestText & "processorArchitecture='X86'" & cr
        manifestText = manifestText & "name='Microsoft.Winweb." & System.Windows.Forms.Application.ProductName & ".exe'" & cr
        manifestText = manifestText & "type='win32'" & cr
        manifestText = manifestText & "/>" & cr
        manifestText = manifestText & "<description>" & System.Windows.Forms.Application.ProductName & "</description>" & cr
        manifestText = manifestText & "<dependency>" & cr
        manifestText = manifestText & "<dependentAssembly>" & cr
        manifestText = manifestText & " <assemblyIdentity" & cr
        manifestText = manifestText & "type='win32'" & cr
        manifestText = manifestText & "name='Microsoft.Windows.Common-Controls'" & cr
        manifestText = manifestText & "version='6.0.0.0'" & cr
        manifestText = manifestText & "processorArchitecture='X86'" & cr
        manifestText = manifestText & "publicKeyToken='6595b64144ccf1df'" & cr
        manifestText = manifestText & "language='*'" & cr
        manifestText = manifestText & " />" & cr
        manifestText = manifestText & "</dependentAssembly>" & cr
        manifestText = manifestText & "</dependency>" & cr
        manifestText = manifestText & "</assembly>"
        'End the manifest addition - this will check if it has been made already, if not make it and execute the manifest
        Dim s As StreamWriter
        If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "\" & System.Windows.Forms.Application.ProductName & ".exe.manifest") Then

            Exit Function
        Else
            s = File.CreateText(System.Windows.Forms.Application.StartupPath & "\" & System.Windows.Forms.Application.ProductName & ".exe.manifest")
            s.Write(manifestText)
            s.Close()
            ' Windows reads an external manifest only when a process starts, so a second copy is
            ' launched to pick it up and this form closes.
            Shell(System.Windows.Forms.Application.StartupPath & "\" & System.Windows.Forms.Application.ProductName & ".exe", AppWinStyle.NormalFocus)
            Me.Close()
        End If
        'End the manifest addition
    End Function
    Private Sub txtLink_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLink.TextChanged

    End Sub

    ''' <summary>
    ''' PictureBox2 only shows the trial notice; the branch on the result takes no action either
    ''' way.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Msg = MessageBox.Show("The trial version does not include 54 pages Numerology Manual. ")
        If Msg = DialogResult.OK Then
        Else
        End If

    End Sub

    ''' <summary>
    ''' The fourth, fifth, sixth and second tutorial pictures all show the same trial notice, while
    ''' pic1Page and pic3Page open the video.
    ''' </summary>
    Private Sub pic4Page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic4Page.Click
        Call MessageBox.Show("This tutorial is not include with Trial Version.", "Video Tutorial", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

    End Sub

    Private Sub pic5Page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic5Page.Click
        Call MessageBox.Show("This tutorial is not include with Trial Version.", "Video Tutorial", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub pic6Page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic6Page.Click
        Call MessageBox.Show("This tutorial is not include with Trial Version.", "Video Tutorial", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>
    ''' The first and third tutorials come with the trial: they open the training video.
    ''' </summary>
    Private Sub pic1Page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic1Page.Click, pic3Page.Click
        ' A new TrainingVideo is created on each click. Owner = Me keeps it above Form1 and
        ' minimizes it with Form1. CTV.From1 is given this form before it is shown.
        Dim TVideo As TrainingVideo = New TrainingVideo
        CTV.From1 = Me
        TVideo.Owner = Me
        TVideo.Show()
    End Sub

    ''' <summary>
    ''' PersonalMsg keeps the trial notice to the first visit of the Personal Year tab.
    ''' </summary>
    Private Sub Personal_Year_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Personal_Year.Enter
        ' Shows the trial notice only while PersonalMsg is 1, then sets it to 0.
        If PersonalMsg = 1 Then
            Msg = MessageBox.Show("The trial version does not include the Personal Year section. ")
            PersonalMsg = 0
        End If
    End Sub

    Private Sub pic2Page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic2Page.Click
        Call MessageBox.Show("This tutorial is not include with Trial Version.", "Video Tutorial", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

    End Sub
End Class
