' Runs the main form's reading screen. The date combos lead the user through month, day and year;
' five numbered buttons open a combined report and jump to a heading in it; a word-lookup mode
' works on the reading boxes; and a person's entries can be saved to or loaded from a text file.
' Handlers share form-level flags: CloseDAta makes a close collapse an open view (1), ask before
' exiting (0) or go ahead (2), and btngrammerHelp's Text "ON" or "OFF" switches the lookup. Each
' report button first runs btnclickpic to rebuild the text and only then searches it.
Imports System.IO
Imports System.Object
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices
Imports ADODB

Imports System.Security.Cryptography
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic.CallType
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The same highlight for the first five thumbnails: the one under the mouse and its label are
    ''' marked, the other five are reset.
    ''' </summary>
    Private Sub pic1Page_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic1Page.MouseEnter, pic2Page.MouseEnter, pic3Page.MouseEnter, pic4Page.MouseEnter, pic5Page.MouseEnter
        ' The two arrays are parallel: index i pairs a thumbnail with its caption label, so the
        ' sender's position decides which pair is marked. pic6Page is listed so that it is reset
        ' too, although its own MouseEnter goes to the next handler.
        Dim Pages() As PictureBox = {pic1Page, pic2Page, pic3Page, pic4Page, pic5Page, pic6Page}
        Dim Clips() As Label = {lblclip1, lblclip2, lblclip3, lblclip4, lblclip5, lblclip6}
        For i = 0 To 5
            Pages(i).BackColor = IIf(Pages(i) Is sender, Color.LightGray, Color.White)
            Pages(i).BorderStyle = IIf(Pages(i) Is sender, BorderStyle.FixedSingle, BorderStyle.None)
            Clips(i).ForeColor = IIf(Pages(i) Is sender, Color.Red, Color.Black)
        Next
    End Sub
    ''' <summary>
    ''' Gives pic6Page the same highlight with each assignment written out. It turns gray with a
    ''' border and a red caption, and the other five go back to white, borderless and black.
    ''' </summary>
    Private Sub pic6Page_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic6Page.MouseEnter
        pic1Page.BackColor = Color.White
        pic1Page.BorderStyle = BorderStyle.None
        pic2Page.BackColor = Color.White
        pic2Page.BorderStyle = BorderStyle.None
        pic3Page.BorderStyle = BorderStyle.None
        pic3Page.BackColor = Color.White
        pic4Page.BackColor = Color.White
        pic4Page.BorderStyle = BorderStyle.None
        pic5Page.BackColor = Color.White
        pic5Page.BorderStyle = BorderStyle.None
        pic6Page.BackColor = Color.LightGray
        pic6Page.BorderStyle = BorderStyle.FixedSingle

        lblclip1.ForeColor = Color.Black
        lblclip2.ForeColor = Color.Black
        lblclip3.ForeColor = Color.Black
        lblclip4.ForeColor = Color.Black
        lblclip5.ForeColor = Color.Black
        lblclip6.ForeColor = Color.Red
    End Sub

    Private Sub txtZodiac_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtZodiac.MouseMove

        ' This runs on every mouse move, so a drag that grows the selection past 20 characters is
        ' cleared at once. With help ON the user is also told to pick one word; with help OFF the
        ' selection is simply cleared. A selection of exactly 20 characters is kept.
        If btngrammerHelp.Text = "ON" Then

            If txtZodiac.SelectionLength > 20 Then
                Msg = MessageBox.Show("Please double click on one word to get its meaning.", "Help Message", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                txtZodiac.SelectionLength = 0
            End If

        ElseIf txtZodiac.SelectionLength > 20 Then
            txtZodiac.SelectionLength = 0
        End If

    End Sub
    Private Sub txtZodiac_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtZodiac.MouseUp
        If btngrammerHelp.Text = "ON" Then
            Dim strsplit() As String
            Dim data As String = txtZodiac.SelectedText
            Dim selectedwords As String
            ' The selection is split on commas, full stops, spaces and apostrophes, and only the
            ' first piece is looked up; selecting "star, sign" looks up "star". An empty selection
            ' gives one empty piece, so index 0 always exists.
            strsplit = data.Split(",,., ,'".ToCharArray)
            selectedwords = strsplit(0)
            DisplayDictionary(selectedwords)
            txtZodiac.SelectionLength = 0
        End If
    End Sub
    Private Sub txtPhotoCkickFront_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPhotoCkickFront.MouseMove

        If btngrammerHelp.Text = "ON" Then

            If txtPhotoCkickFront.SelectionLength > 20 Then
                Msg = MessageBox.Show("Please double click on one word to get its meaning.", "Help Message", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                txtPhotoCkickFront.SelectionLength = 0
            End If

        ElseIf txtPhotoCkickFront.SelectionLength > 20 Then
            txtPhotoCkickFront.SelectionLength = 0
        End If

    End Sub
    Private Sub txtPhotoCkickFront_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPhotoCkickFront.MouseUp
        ' Unlike txtZodiac, the whole selected text goes to DisplayDictionary without splitting,
        ' so several words or punctuation reach the lookup as they are. MouseCursor is cleared on
        ' every mouse-up, whether help is ON or not.
        If btngrammerHelp.Text = "ON" Then
            DisplayDictionary(txtPhotoCkickFront.SelectedText)
            txtPhotoCkickFront.SelectionLength = 0
        End If
        MouseCursor = False

    End Sub
    Private Sub mnuSynonym_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSynonym.Click
        ' btngrammerHelp.Text is flipped here, not in its Click handler, which only shows a
        ' message. So this menu both shows that message and toggles the lookup mode. Any Text
        ' other than "OFF" is treated as ON and becomes "OFF".
        If btngrammerHelp.Text = "OFF" Then
            btngrammerHelp.PerformClick()
            btngrammerHelp.Text = "ON"
        Else
            btngrammerHelp.PerformClick()
            btngrammerHelp.Text = "OFF"
        End If

    End Sub
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' CloseDAta at 1 means a reading or option view is open, so the close first collapses it
        ' by clicking four buttons and is then cancelled; the next close asks. btnResize and
        ' Button4 share Button4_Click, so that handler runs twice here. It sets CloseDAta to 0
        ' itself and focuses TabControl1, which rewrites the Custom settings file. Any value other
        ' than 0 or 1 lets the close proceed with no prompt.
        If CloseDAta = 1 Then
            btnDockClose.PerformClick()
            btnResize.PerformClick()
            Button2.PerformClick()
            Button4.PerformClick()
            CloseDAta = 0
            e.Cancel = True
        ElseIf CloseDAta = 0 Then
            Dim MyResult As DialogResult
            MyResult = MessageBox.Show("Do You Really Want to Close Ralvaren Software? ", "Exit Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If MyResult = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            Else
                ' Yes ends the whole application, not just this form. Mono's Application.Exit closes
                ' this form again; with CloseDAta at 2 that close goes ahead without a new prompt.
                CloseDAta = 2
                Application.Exit()
            End If
        End If
    End Sub
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Each tick copies sys's current location into intX and intY, so those fields hold the
        ' position from the latest tick.
        intX = sys.Location.X
        intY = sys.Location.Y
    End Sub
    Private Sub btngrammerHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btngrammerHelp.Click
        ' Only tells the user the lookup is unavailable. The ON/OFF text that the mouse handlers
        ' test is switched in mnuSynonym_Click.
        Msg = MessageBox.Show("The Dictionary Tool Is Not Included With The Trial Version.", "Not Included", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick moves one unit from SmoothProgressBar1 to ProgressBar2. Starting at 3, three
        ' ticks bring it to 0, and the fourth tick stops the timer and ends the loading display.
        If SmoothProgressBar1.Value > 0 Then
            SmoothProgressBar1.Value -= 1
            ProgressBar2.Value += 1
        Else
            Timer1.Enabled = False
            If Timer1.Enabled = False Then
                sys.Hide()
                lblLoading.Visible = False
                Msg = MessageBox.Show("Please double click on one word to get its meaning." & vbCrLf & "n. = Noun          ad. = Adjective" & vbCrLf & "v. = Verb           adv. = AdVarb", "Help Message", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                ' A box with only an OK button returns OK, so both bars are hidden once the user
                ' dismisses it.
                If Msg = Windows.Forms.DialogResult.OK Then
                    SmoothProgressBar1.Visible = False
                    ProgressBar2.Visible = False
                End If
            End If
        End If
    End Sub

    Private Sub cboMonths_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMonths.KeyUp

        ' Enter on the month box opens its list, so a month can be picked from the keyboard.
        If e.KeyCode = Keys.Enter Then
            cboMonths.DroppedDown = True
        End If

    End Sub
    Private Sub txtPhotoCkickFront_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPhotoCkickFront.KeyDown

        ' Escape closes the reading view through btnDockClose. This KeyDown also reaches
        ' txtLink_KeyDown, which handles the same event.
        If e.KeyCode = Keys.Escape Then
            btnDockClose.PerformClick()
        End If

    End Sub
    Private Sub cboMonths_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboYears.Leave, cboDays.Leave, cboMonths.Leave
        ' Shared by all three date combos: leaving any of them resets DOBfirst to 0.
        DOBfirst = 0
    End Sub
    Private Sub txtLink_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLink.KeyDown, txtPhotoCkickFront.KeyDown
        ' Fires on the Ctrl key alone or on C alone. Ctrl+C therefore raises the warning on the
        ' Ctrl press, and typing a plain C raises it too.
        If e.KeyCode = Keys.ControlKey Or e.KeyCode = Keys.C Then
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If
        End If
    End Sub
    Private Sub txtLink_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLink.KeyUp, txtPhotoCkickFront.KeyUp
        ' PrintScreen is tested on KeyUp and gets the same warning as the copy keys.
        If e.KeyCode = Keys.PrintScreen Then
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If
        End If
    End Sub


    ''' <summary>
    ''' The date combos chain focus. For most months the order is month, day, year, then name; for
    ''' February it is month, year, day, then name, so the year is known before the day is picked.
    ''' Here the day is the last date step for February and the second step for other months.
    ''' </summary>
    Private Sub cboDays_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDays.SelectionChangeCommitted
        picStart.Visible = False
        If cboMonths.SelectedItem = "February" Then
            txtName.Focus()
        Else
            cboYears.Focus()
        End If
        nesserry = 1
    End Sub
    Private Sub cboYears_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYears.SelectionChangeCommitted
        picStart.Visible = False
        ' The chosen year is copied to txtScutDate. For February the day is still to come, so
        ' focus goes to cboDays and nesserry is left for that handler to set; for other months the
        ' year is the last date part.
        txtScutDate.Text = cboYears.SelectedItem
        If cboMonths.SelectedItem = "February" Then
            cboDays.Focus()
            cboDays.MaxDropDownItems = 8 'this sets the number of items in the list to be visible.
        Else
            txtName.Focus()
            nesserry = 1
        End If
    End Sub
    Private Sub cboMonths_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonths.SelectionChangeCommitted
        picStart.Visible = False
        nesserry = 1
        ' February opens the year list at once with eight rows visible; other months move on to
        ' the day box.
        If cboMonths.SelectedItem = "February" Then
            cboYears.Focus()
            cboYears.MaxDropDownItems = 8 'this sets the number of items in the list to be visible.
            cboYears.DroppedDown = True
        Else
            cboDays.Focus()
            cboDays.MaxDropDownItems = 8 'this sets the number of items in the list to be visible.
        End If
    End Sub

    Private Sub btnCustomOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomOption.Click
            ' Shrinks TabControl1 to a 36-pixel strip and hides txtLink. CloseDAta 1 makes the
            ' next form close restore the full layout instead of asking to exit.
            txtLink.Hide()
            TabControl1.Size = New System.Drawing.Size(824, 36)
            DOBfirst = 0
            CloseDAta = 1
            Exit Sub
    End Sub
    Private Sub TabControl1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.GotFocus
        Dim C As Object
        Dim fs As System.IO.FileStream
        Dim sw As System.IO.StreamWriter
        Dim Custom As CheckBox
        txtLink.Show()
        TabControl1.Size = New System.Drawing.Size(824, 568)
        ' The dialog is not shown here; its FileName, path\Custom, is opened directly, and the
        ' other settings only prepare the dialog.
        SaveFileDialog1.InitialDirectory = Application.ExecutablePath
        SaveFileDialog1.DefaultExt = "aak"
        SaveFileDialog1.FileName = path & "\Custom"
        SaveFileDialog1.Filter = "Aak Files (*.aak)|*.aak|All Files (*.*)|*.*"
        SaveFileDialog1.OverwritePrompt = True
        ' This runs every time TabControl1 gains focus, so the settings are rewritten each time.
        ' Each CheckBox on Panel1 becomes one Name=State line, and VB's CType of an enum to String
        ' gives its number: a checked ckCustom1 writes ckCustom1=1 and an unchecked one writes
        ' ckCustom1=0.
        fs = New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.OpenOrCreate)
        sw = New System.IO.StreamWriter(fs)
        For Each C In Panel1.Controls
            If TypeOf C Is CheckBox Then
                Custom = CType(C, CheckBox)
                sw.WriteLine(Custom.Name & "=" & CType(Custom.CheckState, String))
            End If
        Next
        sw.Close()
        fs.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, btnResize.Click
            txtLink.Show()
            TabControl1.Size = New System.Drawing.Size(824, 568)
            ' Mirrors the check states onto Cusfrm: ChSave maps to ChSave4, and each ckCustomN
            ' maps to ckCustomN4.
            Cusfrm.ChSave4.CheckState = ChSave.CheckState
            Cusfrm.ckCustom44.CheckState = ckCustom4.CheckState
            Cusfrm.ckCustom24.CheckState = ckCustom2.CheckState
            Cusfrm.ckCustom14.CheckState = ckCustom1.CheckState
            Cusfrm.ckCustom54.CheckState = ckCustom5.CheckState
            CloseDAta = 0
            ' Focusing TabControl1 runs TabControl1_GotFocus, which saves the check states to the
            ' Custom file.
            TabControl1.Focus()
    End Sub

    Private Sub btnAllNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllNumbers.Click
            ' btnclickpic rebuilds txtPhotoCkickFront first, so the search below runs on fresh
            ' text. If the report file is missing, the box has been reset to empty, Find returns
            ' -1 and the handler ends.
            btnclickpic.PerformClick()
            Dim BigText As String = "Your Birth, The"
            Dim opt As RichTextBoxFinds = setSearchMode()
            Dim showText As Integer
            ' Find searches from index 0 with WholeWord only, selects the first match and returns
            ' its start, or -1 if there is none.
            showText = txtPhotoCkickFront.Find(BigText, 0, opt)
            If showText = -1 Then
                Exit Sub
            End If
            txtPhotoCkickFront.Select()
            ' Stretching the selection to 1800 characters and then collapsing it leaves the caret
            ' at the heading's start, after the longer selection has moved the view.
            txtPhotoCkickFront.SelectionLength = 1800
            txtPhotoCkickFront.SelectionLength = 0
            Buttonsize.Visible = False
            ' With CloseDAta at 1, the next close collapses the reading view first.
            CloseDAta = 1

    End Sub

    Private Sub btnclickpic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclickpic.Click
        Dim destFile As String
        Dim IV As Byte()
        Dim Key As Byte()
        TopMost = False
        ErrorProvider1.Dispose()
        ' Text ">" means the number buttons are hidden (see Buttonsize_Click), so they are brought
        ' back before the report opens.
        If Buttonsize.Text = ">" Then
            Buttonsize.PerformClick()
        End If
        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False
        txtPhotoCkickFront.ResetText()
        txtPhotoCkickFront.Dock = DockStyle.Top
        txtPhotoCkickFront.Size = New System.Drawing.Size(816, 502)
        btnDockClose.Visible = True
        btnDockFalse.Visible = True
        txtPhotoCkickFront.Visible = True

        ' The report file name joins two labels with "with". Labels reading 7 and Leo give
        ' media/NumWithZod/7withLeo.RTF under path.
        destFile = lblFromBirth.Text & "with" & lblMarriageZodiac.Text

        If File.Exists(path & "\media/NumWithZod\" & destFile & ".RTF") = False Then

            ShowTheMessageBox()
            btnDockClose.PerformClick()
        Else

            Dim joinnefile As String
            joinnefile = path & "\media/NumWithZod\" & destFile & ".RTF"

            ' Key and IV both come from GetKeyByteArray on the same string.
            Key = GetKeyByteArray("CHANGEME")
            IV = GetKeyByteArray("CHANGEME")

            ' The stored report is decrypted to a scratch file, 20.RTF, which is loaded into
            ' rtfFinal and then deleted. The plain copy exists only across these three calls.
            EncryptOrDecryptFile(joinnefile, path & "\media/NumWithZod/20.RTF", Key, IV, CryptoAction.actionDecrypt)
            rtfFinal.LoadFile(path & "\media/NumWithZod/20.RTF")
            File.Delete(path & "\media/NumWithZod/20.RTF")

            ' Each SelectedRtf assignment replaces the current selection and leaves the caret
            ' after what it inserted. The four sections therefore go in one after another, in the
            ' order 5, 4, 3, 2, at the loaded report's selection point.
            rtfFinal.SelectedRtf = RichTex5front.Rtf
            rtfFinal.SelectedRtf = RichTex4front.Rtf
            rtfFinal.SelectedRtf = RichTex3front.Rtf
            rtfFinal.SelectedRtf = RichTex2front.Rtf
            txtPhotoCkickFront.Rtf = rtfFinal.Rtf

            Buttonsize.Visible = False
            ' From here, closing the form collapses this view before any exit prompt.
            CloseDAta = 1
        End If
    End Sub
    Private Sub txtZodiac_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZodiac.Leave, txtLink.Leave
        ' Leaving either box hides sys.
        sys.Hide()
    End Sub
    Private Sub lblYourRalvaren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblYourRalvaren.Click, lbl2.Click
        ' Each label opens its matching report: lbl2 and lblYourRalvaren open btnAllNumbers2, lbl1
        ' and lblFromBirth open btnAllNumbers, and lbl3 to lbl5 open the third to fifth buttons.
        TopMost = False
        btnAllNumbers2.PerformClick()
    End Sub
    Private Sub lblFromBirth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFromBirth.Click, lbl1.Click
        TopMost = False
        btnAllNumbers.PerformClick()
    End Sub
    Private Sub lbl3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl3.Click
        TopMost = False
        btnAllNumbers3.PerformClick()
    End Sub
    Private Sub lbl4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl4.Click
        TopMost = False
        btnAllNumbers4.PerformClick()
    End Sub
    Private Sub lbl5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl5.Click
        TopMost = False
        btnAllNumbers5.PerformClick()
    End Sub
    Private Sub picStart_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStart.MouseUp
        ' Releasing the mouse on the start picture opens the month list, the first step of the
        ' date chain.
        cboMonths.DroppedDown = True
    End Sub
    Private Sub lblGrammer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGrammer.Click
        btngrammerHelp.PerformClick()
    End Sub

    ''' <summary>
    ''' The button's Text doubles as its state: "&lt;" means it sits on Panel2 with the number
    ''' buttons shown, and "&gt;" means it sits on Your_Ralvaren with them hidden. btnclickpic reads
    ''' "&gt;" to decide whether to restore.
    ''' </summary>
    Private Sub Buttonsize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonsize.Click
        Dim Sound As SoundClass
        If Buttonsize.Parent Is Panel2 Then
            Buttonsize.Parent = Your_Ralvaren
            Buttonsize.Location = New Point(298, 160)
            btnAllNumbers.Hide()
            btnAllNumbers2.Hide()
            btnAllNumbers3.Hide()
            btnAllNumbers4.Hide()
            btnAllNumbers5.Hide()
            Buttonsize.Text = ">"
            Buttonsize.ForeColor = Color.FromArgb(255, 128, 0)
            Buttonsize.BackColor = Color.White
            ' SetProcessWorkingSetSize is called only when collapsing, not when restoring.
            SetProcessWorkingSetSize()

        Else
            Buttonsize.Parent = Panel2
            Buttonsize.Location = New Point(0, 2)
            btnAllNumbers.Show()
            btnAllNumbers2.Show()
            btnAllNumbers3.Show()
            btnAllNumbers4.Show()
            btnAllNumbers5.Show()
            Buttonsize.Text = "<"
            Buttonsize.ForeColor = Color.DodgerBlue
            Buttonsize.BackColor = Color.White
        End If
        Buttonsize.BringToFront()
        Sound = New SoundClass
        ' The slide sound plays on every toggle, in both directions.
        Sound.PlaySoundFile(path + "\media\Slide.wav")
    End Sub

    Public Function setSearchMode() As RichTextBoxFinds
        Dim searchMode As RichTextBoxFinds
        ' searchMode starts at the default RichTextBoxFinds value, None, so the result is
        ' WholeWord alone: the search ignores case and runs forward.
        searchMode = searchMode Or RichTextBoxFinds.WholeWord
        Return searchMode
    End Function
    Private Sub btnAllNumbers2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllNumbers2.Click
            btnclickpic.PerformClick()
            Dim BigText As String = "Your Destiny, The"
            Dim opt As RichTextBoxFinds = setSearchMode()
            Dim showText As Integer
            showText = txtPhotoCkickFront.Find(BigText, 0, opt)
            If showText = -1 Then
                Exit Sub
            End If
            txtPhotoCkickFront.Select()
            txtPhotoCkickFront.SelectionLength = 1800
            txtPhotoCkickFront.SelectionLength = 0
            Buttonsize.Visible = False
            CloseDAta = 1


    End Sub
    Private Sub btnAllNumbers3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllNumbers3.Click
            ' When lbl3 reads "0" the button does nothing: no report is loaded and CloseDAta stays
            ' as it was.
            If lbl3.Text = "0" Then

            Else
                btnclickpic.PerformClick()
                Dim BigText As String = "Your Soul, The"
                Dim opt As RichTextBoxFinds = setSearchMode()
                Dim showText As Integer = txtPhotoCkickFront.Find(BigText, 0, opt)
                If showText = -1 Then
                    Exit Sub
                End If
                txtPhotoCkickFront.Select()
                txtPhotoCkickFront.SelectionLength = 1800
                txtPhotoCkickFront.SelectionLength = 0
                Buttonsize.Visible = False
                CloseDAta = 1
            End If
    End Sub
    Private Sub btnAllNumbers4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllNumbers4.Click
            ' Same rule as btnAllNumbers3: when lbl4 reads "0" nothing happens.
            If lbl4.Text = "0" Then
            Else
                btnclickpic.PerformClick()
                Dim BigText As String = "Your Personality, The"
                Dim opt As RichTextBoxFinds = setSearchMode()
                Dim showText As Integer = txtPhotoCkickFront.Find(BigText, 0, opt)
                If showText = -1 Then
                    Exit Sub
                End If
                txtPhotoCkickFront.Select()
                txtPhotoCkickFront.SelectionLength = 1800
                txtPhotoCkickFront.SelectionLength = 0
                Buttonsize.Visible = False
                CloseDAta = 1
            End If
    End Sub
    Private Sub btnAllNumbers5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllNumbers5.Click
            btnclickpic.PerformClick()
            Dim BigText As String = "Your Maturity, The"
            Dim opt As RichTextBoxFinds = setSearchMode()
            Dim showText As Integer = txtPhotoCkickFront.Find(BigText, 0, opt)
            If showText = -1 Then
                Exit Sub
            End If
            txtPhotoCkickFront.Select()
            txtPhotoCkickFront.SelectionLength = 1800
            txtPhotoCkickFront.SelectionLength = 0
            Buttonsize.Visible = False
            CloseDAta = 1

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim Result As Object
        TopMost = False
        Dim custompath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\RalvarenData\"

        ' An empty txtName means open, and the saved file is read back into Your_Ralvaren. A name
        ' of two or more characters means save under that name. Exactly one character falls into
        ' the save branch and leaves without doing anything.
        If txtName.TextLength < 1 Then
            Dim vysledek As String
            ' Directory.Exists returns a Boolean, which is stored as the text "True" or "False"
            ' and read back with CBool.
            vysledek = System.IO.Directory.Exists(custompath)
            If CBool(vysledek) = False Then
                IO.Directory.CreateDirectory(custompath)
            End If

            OpenFileDialog1.InitialDirectory = custompath
            OpenFileDialog1.DefaultExt = "aak"
            OpenFileDialog1.FileName = custompath & "myFile"
            OpenFileDialog1.Filter = "Aak Files (*.aak)|*.aak|All Files (*.*)|*.*"

            If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If

            Dim NAmeops As String
            NAmeops = OpenFileDialog1.FileName

            Dim fs As System.IO.FileStream
            Dim sr As System.IO.StreamReader
            fs = New System.IO.FileStream(NAmeops, System.IO.FileMode.OpenOrCreate)
            sr = New System.IO.StreamReader(fs)
            Dim txtBox As TextBox
            Dim comboBox As ComboBox
            Dim choppedArray() As String
            Try
                ' The file is read by position. The TextBoxes on Your_Ralvaren, in control order,
                ' each take one line, and then the ComboBoxes each take one more. A line is
                ' applied only when the name before "=" matches the control, but it is used up
                ' either way, so the file must list controls in the order the save branch writes
                ' them.
                For Each Result In Your_Ralvaren.Controls
                    If TypeOf Result Is TextBox Then
                        txtBox = CType(Result, TextBox)
                        choppedArray = Split(sr.ReadLine, "=")
                        If txtBox.Name = choppedArray(0) Then
                            txtBox.Text = choppedArray(1)
                        End If
                    End If
                Next
                For Each Result In Your_Ralvaren.Controls
                    If TypeOf Result Is ComboBox Then
                        comboBox = CType(Result, ComboBox)
                        choppedArray = Split(sr.ReadLine, "=")
                        If comboBox.Name = choppedArray(0) Then
                            ' The saved number is the list index, so "cboMonths=1" selects the
                            ' second item.
                            comboBox.SelectedIndex = CType(choppedArray(1), Integer)

                        End If
                    End If
                Next
            Finally
                sr.Close()
                fs.Close()
            End Try
        Else
            Dim vysledek As String
            SaveFileDialog1.InitialDirectory = custompath
            SaveFileDialog1.DefaultExt = "aak"

            ' A one-character name lands in the else: a default file name is set and the handler
            ' exits, so no dialog opens and btnCkName is not clicked.
            If txtName.TextLength > 1 Then

                vysledek = System.IO.Directory.Exists(custompath)
                If CBool(vysledek) = False Then
                    System.IO.Directory.CreateDirectory(custompath)
                End If

                SaveFileDialog1.FileName = custompath & txtName.Text
            Else
                SaveFileDialog1.FileName = "myFile"
                Exit Sub
            End If

            SaveFileDialog1.Filter = "Aak Files (*.aak)|*.aak|All Files (*.*)|*.*"
            SaveFileDialog1.OverwritePrompt = True

            Dim Custom As TextBox
            Dim Custom2 As ComboBox
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                theFile = SaveFileDialog1.FileName
                Dim fs As System.IO.FileStream
                Dim sw As System.IO.StreamWriter
                ' FileMode.Create truncates an existing file, so a re-save replaces it completely.
                fs = New System.IO.FileStream(theFile, System.IO.FileMode.Create)
                sw = New System.IO.StreamWriter(fs)
                ' TextBoxes are written first and ComboBoxes second, as Name=value lines, in the
                ' same order the open branch reads them. Combo values are SelectedIndex, which is
                ' -1 when nothing is picked.
                For Each Result In Your_Ralvaren.Controls
                    If TypeOf Result Is TextBox Then
                        Custom = CType(Result, TextBox)

                        sw.WriteLine(Custom.Name & "=" & Custom.Text)
                    End If
                Next
                For Each Result In Your_Ralvaren.Controls
                    If TypeOf Result Is ComboBox Then
                        Custom2 = CType(Result, ComboBox)

                        sw.WriteLine(Custom2.Name & "=" & CType(Custom2.SelectedIndex, String))
                    End If
                Next
                sw.Close()
                fs.Close()
            End If
        End If

        ' Reached after a load, a save or a cancelled save; a cancelled open has already left.
        picStart.Visible = False
        btnCkName.PerformClick()
    End Sub
    Private Sub ChSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChSave.CheckedChanged
        ' Checking ChSave forces ckCustom1, 2 and 4 on and locks them. Unchecking unlocks them,
        ' and ckCustom5, but leaves them checked.
        If ChSave.Checked = True Then
            Button5.Visible = True
            ckCustom1.Checked = True
            ckCustom1.Enabled = False
            ckCustom2.Checked = True
            ckCustom2.Enabled = False
            ckCustom4.Checked = True
            ckCustom4.Enabled = False
            btnAddHelp1.Visible = True
        Else
            btnAddHelp1.Visible = False
            ckCustom1.Enabled = True
            ckCustom2.Enabled = True
            ckCustom4.Enabled = True
            ckCustom5.Enabled = True
            Button5.Visible = False
        End If
    End Sub
    Private Sub Button5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.MouseEnter
        ' The tooltip follows Button5's Text: "S" gives the save tip and "O" the open tip. Any
        ' other text leaves the previous tooltip in place.
        If Button5.Text = "S" Then
            ToolTip1.SetToolTip(Button5, "Save This Person...")
        ElseIf Button5.Text = "O" Then
            ToolTip1.SetToolTip(Button5, "Open Saved Person...")
        End If
    End Sub

End Class
