' Event handlers for part of Form1 that guard text entry, show help tips and switch an article
' viewer. The name boxes reject digits. txtName offers an F1 balloon tip, and Enter moves on to
' txtMI. Several read-only boxes warn when Ctrl or Print Screen is pressed. Timer3 and Timer4
' enable each other in turn to alternate a loading caption. Each article button decrypts an RTF
' file to a temporary file, loads it into txtLink and deletes the copy, then marks itself selected
' and resets the other buttons. The form-level Msg, CloseDAta and myDisableAllNavKeys values are
' shared with the rest of the class.
Imports System.IO 'Needed for Folder and File Routines

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the last name, first name and middle initial boxes. Setting e.Handled drops the
    ''' typed digit before it reaches the box.
    ''' </summary>
    Private Sub txtName_Press(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastName.KeyPress, txtName.KeyPress, txtMI.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            Msg = MessageBox.Show("Numbers cannot be entered in this field. ", "Number Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            ' The error icon is always attached to txtLastName, whichever of the three boxes
            ' raised the event. Any non-digit key clears it again, so the warning lasts only until
            ' the next allowed key.
            ErrorProvider1.SetError(txtLastName, "Please Enter Your Name" & vbCrLf + "Number Can Not Be Enter.")
        Else
            ErrorProvider1.SetError(txtLastName, "")
        End If


    End Sub


    ''' <summary>
    ''' F1 builds and shows the balloon tip, and any other key destroys it, so the tip stays up only
    ''' until the next key press.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown

        If e.KeyCode = Keys.F1 Then

            ' Style, icon, title and text are set before CreateToolTip and Show. Those two calls
            ' attach the tip to txtName's window handle (as an Int32) and place it at x 0 and y
            ' txtName.Height - 1, just above the box's height.
            TT1.Style = CBalloonToolTip.ttStyleEnum.TTBalloon
            TT1.Icon = CBalloonToolTip.ttIconType.TTIconError
            TT1.Title = IIf(txtName.Text = "", "Before changing your name", "Before changing your name")
            TT1.TipText = "You should consider a few things." + vbCrLf + _
            "How do you feel with your existing name?" + vbCrLf + _
            "Do you face problems frequently?" + vbCrLf + _
            "Do you face health problems?" + vbCrLf + _
            "Do you have financial problems?" + vbCrLf + _
            "Do you have family problems?" + vbCrLf + _
            "Do you have mental problems?" + vbCrLf + _
            "Do you have marital problems?" + vbCrLf + _
            "If you answered Yes to more then three of the questions above then you should change your name" + vbCrLf + _
            "Begin by typing in a new name and be sure to balance your birth and name Ralvarens"
            TT1.PopupOnDemand = True
            ' enable popup on demand in balloontooltip properties
            TT1.CreateToolTip(txtName.Handle.ToInt32())
            ' 1 parameter 
            TT1.Show(0, txtName.Height - 1, txtName.Handle.ToInt32())
            ' 3 parameters


        End If
        ' dispose popup
        If e.KeyCode <> Keys.F1 Then
            ' This runs for every key except F1, including Enter, so pressing Enter both closes an
            ' open tip and moves focus to txtMI.
            TT1.Destroy()

        End If


        If e.KeyCode = Keys.Enter Then
            txtMI.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Hides the two dock buttons and shows the click-picture labels and lbl1 to lbl5.
    ''' txtPhotoCkickFront ends up hidden in every case.
    ''' </summary>
    Private Sub btnDockFalse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDockFalse.Click
        lblClickPic.Visible = True
        lblClickPicture.Visible = True
        btnDockFalse.Visible = False
        btnDockClose.Visible = False

        ' Buttonsize is moved onto Your_Ralvaren, and txtPhotoCkickFront is docked to the top,
        ' only when btnAllNumbers is hidden. Otherwise Buttonsize is shown wherever its current
        ' parent and location already put it.
        If btnAllNumbers.Visible = False Then
            Buttonsize.Parent = Your_Ralvaren
            ' The point 298, 160 is in Your_Ralvaren client coordinates, because the parent was
            ' set on the line above.
            Buttonsize.Location = New Drawing.Point(298, 160)
            txtPhotoCkickFront.Dock = DockStyle.Top
        End If

        Buttonsize.Show()

        txtPhotoCkickFront.Visible = False
        lbl1.Visible = True
        lbl2.Visible = True
        lbl3.Visible = True
        lbl4.Visible = True
        lbl5.Visible = True
        SetProcessWorkingSetSize()

        ' Resets the form-level CloseDAta value, shared with the rest of the class, to 0 once this
        ' panel is closed.
        CloseDAta = 0

    End Sub


    ''' <summary>
    ''' Keys.ControlKey is the Ctrl key itself, so the warning appears as soon as Ctrl goes down,
    ''' before the letter of any Ctrl chord is pressed.
    ''' </summary>
    Private Sub txtZodiac_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZodiac.KeyDown
        If e.KeyCode = Keys.ControlKey Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same Ctrl warning as txtZodiac_KeyDown. Having no Handles clause, it runs only when attached
    ''' with AddHandler.
    ''' </summary>
    Private Sub txtJob_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.ControlKey Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If

        End If
    End Sub
    Private Sub txtboxChild_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.ControlKey Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If

        End If
    End Sub
    ''' <summary>
    ''' Print Screen is tested on key release rather than on key down.
    ''' </summary>
    Private Sub txtZodiac_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZodiac.KeyUp
        If e.KeyCode = Keys.PrintScreen Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If
        End If

        ' This is set to True on every key release in txtZodiac, not only after Print Screen.
        myDisableAllNavKeys = True
    End Sub
    ''' <summary>
    ''' Same Print Screen warning as txtZodiac_KeyUp, but it leaves myDisableAllNavKeys unchanged.
    ''' Like txtJob_KeyDown, it has no Handles clause.
    ''' </summary>
    Private Sub txtJob_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.PrintScreen Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If
        End If


    End Sub
    Private Sub txtboxChild_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.PrintScreen Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Ctrl and Print Screen pair for txtPersonal, written the same way as the txtJob and
    ''' txtboxChild handlers and also without Handles clauses.
    ''' </summary>
    Private Sub txtPersonal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.ControlKey Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If

        End If
    End Sub
    Private Sub txtPersonal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.PrintScreen Then 'WORKS!!!
            Msg = MessageBox.Show("You cannot copy this information.", "Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If Msg = Windows.Forms.DialogResult.OK Then
            End If
        End If


    End Sub

    ''' <summary>
    ''' Timer3 and Timer4 form a two-state loop. Each tick writes one frame of the arrow caption and
    ''' loading text, then disables its own timer and enables the other, so the two frames alternate
    ''' at the timers' intervals. The loop body acts only when i is 20, so each tick writes the
    ''' labels once.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        For i = 1 To 100

            If i = 20 Then
                lblClickPic.ForeColor = Color.Red
                lblClickPic.Text = "    >    >   >"
                lblLoading.Text = "Dictionary Loading...Wait"
            End If


        Next
        ' Disabling this timer before enabling Timer4 keeps only one of the pair running at a
        ' time.
        Timer3.Enabled = False
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' Second frame of the pair: the arrows shift and the loading text gains two more dots than
    ''' Timer3's, then control hands back to Timer3.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        For i = 1 To 100

            If i = 20 Then
                lblClickPic.ForeColor = Color.Red
                lblClickPic.Text = " >  >  >   "
                lblLoading.Text = "Dictionary Loading.....Wait"
            End If


        Next
        Timer4.Enabled = False
        Timer3.Enabled = True
    End Sub
    ''' <summary>
    ''' Together with PictureBox1_MouseLeave, this gives hover feedback on btnclickpic while the
    ''' pointer is over the picture.
    ''' </summary>
    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        btnclickpic.BackColor = Color.LightGray
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        btnclickpic.BackColor = Color.White

    End Sub
    ''' <summary>
    ''' Once a name is typed, the hint on this label is removed; ToolTip1's other hints stay.
    ''' </summary>
    Private Sub lblDetail_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDetail.MouseHover
        ' Any text at all, even a single space, counts as a name and removes the hint. Clearing
        ' the box brings the hint back on the next hover.
        If txtName.TextLength > 0 Then
            Me.ToolTip1.SetToolTip(lblDetail, "")
        Else
            Me.ToolTip1.SetToolTip(lblDetail, "Please fill your name to get your Name Ralvaren...")

        End If

    End Sub
    ''' <summary>
    ''' Shows an Abort/Retry/Ignore error box on the default desktop. The chosen button is neither
    ''' returned nor read, so all three close it the same way.
    ''' </summary>
    Public Sub ShowTheMessageBox()
        MessageBox.Show("Ralvaren has detected some missing or corrupt files." & vbCrLf + _
        "Please close all running programs, and reload the Ralvaren software." & vbCrLf + _
        "If problems still exist, call our technical team at 555-010-0199.", "Error 335", MessageBoxButtons.AbortRetryIgnore, _
        MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
    End Sub

    Private Sub btnWhatRalvaren_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnWhatRalvaren.Click
        txtLink.Show()
        txtLink.Clear()

        ' path is a form-level folder. Windows file calls accept both the \ and / separators mixed
        ' in these strings.
        Dim FirstFile As String = path + "\media/Astrological/Numerology.rtf"
        Dim Key() As Byte
        Dim IV() As Byte

        Key = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")
        IV = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")

        ' Decrypts the article into a temporary txtLink1.RTF. The other handlers use their own
        ' names (txtLink2, and txtLink3 under Proof), so their copies never overwrite each other.
        EncryptOrDecryptFile(FirstFile, path + "\media/txtLink1.RTF", Key, IV, CryptoAction.actionDecrypt)

        txtLink.LoadFile(path + "\media/txtLink1.RTF")
        ' The copy is deleted only after LoadFile has read it into txtLink. If decryption or
        ' loading throws, the delete is skipped and the file stays.
        File.Delete(path + "\media/txtLink1.RTF")

        ' The clicked button is drawn orange (255, 128, 0) on light gray. Every other article
        ' button, btnAboutUs included, goes back to black on white.
        btnWhatRalvaren.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        btnWhatRalvaren.BackColor = System.Drawing.Color.LightGray
        btnHistory.ForeColor = Color.Black
        btnHistory.BackColor = Color.White
        btnQuran.ForeColor = Color.Black
        btnQuran.BackColor = Color.White
        btnBible.ForeColor = Color.Black
        btnBible.BackColor = Color.White
        bthTorah.ForeColor = Color.Black
        bthTorah.BackColor = Color.White
        btnGita.ForeColor = Color.Black
        btnGita.BackColor = Color.White
        btnWhatAstrolo.ForeColor = Color.Black
        btnWhatAstrolo.BackColor = Color.White
        btnAboutUs.ForeColor = Color.Black
        btnAboutUs.BackColor = Color.White
        btnWhyWork.ForeColor = Color.Black
        btnWhyWork.BackColor = Color.White

        ' A trailing ">" marks the current article, and the chain below flips the first other
        ' button still showing ">" to "<". Example: after clicking History and then this button,
        ' btnWhatAstrolo shows no ">", so btnHistory matches and changes. ElseIf stops at that
        ' first match, and btnAboutUs is never tested.
        btnWhatRalvaren.Text = "What Is Ralvaren       >"

        Call SoundNIMClickMute()
        If btnWhatAstrolo.Text = "What Is Astrology      >" Then
            btnWhatAstrolo.Text = "What Is Astrology      <"
        ElseIf btnHistory.Text = "Ralvaren’s History      >" Then
            btnHistory.Text = "Ralvaren’s History      <"

        ElseIf btnQuran.Text = "Numerology In The Quran                          >" Then
            btnQuran.Text = "Numerology In The Quran                          <"
        ElseIf btnBible.Text = "Numerology In The Bible                            >" Then
            btnBible.Text = "Numerology In The Bible                            <"
        ElseIf bthTorah.Text = "Numerology In The Torah                           >" Then
            bthTorah.Text = "Numerology In The Torah                           <"
        ElseIf btnGita.Text = "Numerology In The       Hinduism                    >" Then
            btnGita.Text = "Numerology In The       Hinduism                    <"
        ElseIf btnWhyWork.Text = "Why This Works        >" Then
            btnWhyWork.Text = "Why This Works        <"
        End If
        ' Hides the six page pictures, their clip labels and lblvideo so that only the text
        ' article shows.
        pic1Page.Visible = False
        pic2Page.Visible = False
        pic3Page.Visible = False
        pic4Page.Visible = False
        pic5Page.Visible = False
        pic6Page.Visible = False
        lblclip1.Visible = False
        lblclip2.Visible = False
        lblclip3.Visible = False
        lblclip4.Visible = False
        lblclip5.Visible = False
        lblclip6.Visible = False
        lblvideo.Visible = False
        ' Only pic1Page.Image is tested. The other five are disposed without their own check, so
        ' they must hold images whenever pic1Page does.
        If Not pic1Page.Image Is Nothing Then
            pic1Page.Image.Dispose()
            pic2Page.Image.Dispose()
            pic3Page.Image.Dispose()
            pic4Page.Image.Dispose()
            pic5Page.Image.Dispose()
            pic6Page.Image.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Same decrypt, load, delete and selection steps as btnWhatRalvaren_Click, here for
    ''' What_are_Astrological.rtf.
    ''' </summary>
    Private Sub btnWhatAstrolo_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnWhatAstrolo.Click
        txtLink.Show()
        txtLink.Clear()

        Dim FirstFile As String = path + "\media/Astrological/What_are_Astrological.rtf"
        Dim Key() As Byte
        Dim IV() As Byte

        Key = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")
        IV = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")

        EncryptOrDecryptFile(FirstFile, path + "\media/txtLink2.RTF", Key, IV, CryptoAction.actionDecrypt)

        txtLink.LoadFile(path + "\media/txtLink2.RTF")
        File.Delete(path + "\media/txtLink2.RTF")

        ' The ">" is set before the chain below, which never tests this button, so its own marker
        ' survives the chain.
        btnWhatAstrolo.Text = "What Is Astrology      >"

        Call SoundNIMClickMute()

        btnWhatAstrolo.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        btnWhatAstrolo.BackColor = System.Drawing.Color.LightGray
        btnHistory.ForeColor = Color.Black
        btnHistory.BackColor = Color.White
        btnQuran.ForeColor = Color.Black
        btnQuran.BackColor = Color.White
        btnBible.ForeColor = Color.Black
        btnBible.BackColor = Color.White
        bthTorah.ForeColor = Color.Black
        bthTorah.BackColor = Color.White
        btnWhatRalvaren.ForeColor = Color.Black
        btnWhatRalvaren.BackColor = Color.White
        btnAboutUs.ForeColor = Color.Black
        btnAboutUs.BackColor = Color.White
        btnWhyWork.ForeColor = Color.Black
        btnWhyWork.BackColor = Color.White
        ' Unlike the Ralvaren handler, this chain starts with btnWhatRalvaren and does not test
        ' btnWhatAstrolo.
        If btnWhatRalvaren.Text = "What Is Ralvaren       >" Then
            btnWhatRalvaren.Text = "What Is Ralvaren       <"
        ElseIf btnHistory.Text = "Ralvaren’s History      >" Then
            btnHistory.Text = "Ralvaren’s History      <"
        ElseIf btnQuran.Text = "Numerology In The Quran                          >" Then
            btnQuran.Text = "Numerology In The Quran                          <"
        ElseIf btnBible.Text = "Numerology In The Bible                            >" Then
            btnBible.Text = "Numerology In The Bible                            <"
        ElseIf bthTorah.Text = "Numerology In The Torah                           >" Then
            bthTorah.Text = "Numerology In The Torah                           <"
        ElseIf btnGita.Text = "Numerology In The       Hinduism                    >" Then
            btnGita.Text = "Numerology In The       Hinduism                    <"
        ElseIf btnWhyWork.Text = "Why This Works        >" Then
            btnWhyWork.Text = "Why This Works        <"

        End If
        ' The page controls are hidden here, but unlike btnWhatRalvaren_Click this handler does
        ' not dispose their images.
        pic1Page.Visible = False
        pic2Page.Visible = False
        pic3Page.Visible = False
        pic4Page.Visible = False
        pic5Page.Visible = False
        pic6Page.Visible = False
        lblclip1.Visible = False
        lblclip2.Visible = False
        lblclip3.Visible = False
        lblclip4.Visible = False
        lblclip5.Visible = False
        lblclip6.Visible = False
        lblvideo.Visible = False
    End Sub
    ''' <summary>
    ''' Same steps again for History.rtf, except the temporary copy is written in the Proof folder
    ''' beside its source.
    ''' </summary>
    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnHistory.Click
        txtLink.Show()
        txtLink.Clear()


        Dim FirstFile As String = path + "\media/Proof/History.rtf"
        Dim Key() As Byte
        Dim IV() As Byte

        Key = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")
        IV = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")

        EncryptOrDecryptFile(FirstFile, path + "\media/Proof/txtLink3.RTF", Key, IV, CryptoAction.actionDecrypt)



        txtLink.LoadFile(path + "\media/Proof/txtLink3.RTF")
        File.Delete(path + "\media/Proof/txtLink3.RTF")

        btnHistory.Text = "Ralvaren’s History      >"

        Call SoundNIMClickMute()

        btnHistory.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        btnHistory.BackColor = System.Drawing.Color.LightGray
        btnWhatRalvaren.ForeColor = Color.Black
        btnWhatRalvaren.BackColor = Color.White
        btnQuran.ForeColor = Color.Black
        btnQuran.BackColor = Color.White
        btnBible.ForeColor = Color.Black
        btnBible.BackColor = Color.White
        bthTorah.ForeColor = Color.Black
        bthTorah.BackColor = Color.White
        btnGita.ForeColor = Color.Black
        btnGita.BackColor = Color.White
        btnWhatAstrolo.ForeColor = Color.Black
        btnWhatAstrolo.BackColor = Color.White
        btnAboutUs.ForeColor = Color.Black
        btnAboutUs.BackColor = Color.White
        btnWhyWork.ForeColor = Color.Black
        btnWhyWork.BackColor = Color.White
        ' This chain tests btnWhatRalvaren and btnWhatAstrolo but skips btnHistory, whose ">" was
        ' set just above.
        If btnWhatRalvaren.Text = "What Is Ralvaren       >" Then
            btnWhatRalvaren.Text = "What Is Ralvaren       <"
        ElseIf btnWhatAstrolo.Text = "What Is Astrology      >" Then
            btnWhatAstrolo.Text = "What Is Astrology      <"
        ElseIf btnQuran.Text = "Numerology In The Quran                          >" Then
            btnQuran.Text = "Numerology In The Quran                          <"
        ElseIf btnBible.Text = "Numerology In The Bible                            >" Then
            btnBible.Text = "Numerology In The Bible                            <"
        ElseIf bthTorah.Text = "Numerology In The Torah                           >" Then
            bthTorah.Text = "Numerology In The Torah                           <"
        ElseIf btnGita.Text = "Numerology In The       Hinduism                    >" Then
            btnGita.Text = "Numerology In The       Hinduism                    <"
        ElseIf btnWhyWork.Text = "Why This Works        >" Then
            btnWhyWork.Text = "Why This Works        <"

        End If
        pic1Page.Visible = False
        pic2Page.Visible = False
        pic3Page.Visible = False
        pic4Page.Visible = False
        pic5Page.Visible = False
        pic6Page.Visible = False
        lblclip1.Visible = False
        lblclip2.Visible = False
        lblclip3.Visible = False
        lblclip4.Visible = False
        lblclip5.Visible = False
        lblclip6.Visible = False
        lblvideo.Visible = False


    End Sub

End Class
