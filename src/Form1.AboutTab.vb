' Shows the articles behind the left-hand button column of Form1 and keeps that column's styling
' in step. Each article button decrypts its RTF from media\Proof into a temporary file, loads it
' into the txtLink rich text box and deletes the temporary copy. It then colours the clicked
' button orange on light gray and the rest black on white. A trailing ">" in a button's text marks
' the article on show, and the next click turns it back to "<"; the MouseEnter handlers read that
' marker and play the hover sound only over buttons ending in "<". btnHowTo_Click shows six page
' images with their clip labels instead, and every article handler hides them again.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'This code will apply styles to the Quran,Bible, Torah, Gita, "How To", "About Us",
    'and change settings for all the other buttons on the left
    Private Sub btnQuran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuran.Click
        'This code is to decrypt the file and use it
        txtLink.Show()
        txtLink.Clear()
        ' path is a form-level folder. Mixing "\" and "/" in one path works because Windows file
        ' APIs accept both separators.
        Dim File_To_Decrypt As String = path + "\media/Proof/Quran.rtf"
        Dim PassPhraseByteArray As Byte()
        Dim SaltValueByteArray As Byte()
        PassPhraseByteArray = GetKeyByteArray("PASSPHRASE_PLACEHOLDER")
        SaltValueByteArray = GetKeyByteArray("SALT_PLACEHOLDER")
        ' The passphrase and salt bytes must be the ones the Quran file was encrypted with for the
        ' output to be the original RTF. The temporary name txtLink4.RTF is used only here (Bible
        ' 5, Torah 6, Gita 7), so two handlers never read each other's temporary file.
        EncryptOrDecryptFile(File_To_Decrypt, path + "\media/txtLink4.RTF", PassPhraseByteArray, SaltValueByteArray, _
                         CryptoAction.actionDecrypt)
        ' LoadFile reads the RTF from disk, so it has to run before the delete. After it returns,
        ' the text lives only in the control.
        txtLink.LoadFile(path + "\media/txtLink4.RTF")
        File.Delete(path + "\media/txtLink4.RTF")
        ' Giving this button's own text a trailing ">" marks it as the article on show. For that
        ' reason the ElseIf chain below leaves btnQuran out.
        btnQuran.Text = "Numerology In The Quran                          >"
        SoundNIMClickMute()
        ' FromArgb(255, 128, 0) is orange. Every other button in the column, btnAboutUs and
        ' btnWhyWork included, goes back to black on white so only one looks selected.
        btnQuran.ForeColor = Color.FromArgb(255, 128, 0)
        btnQuran.BackColor = Color.LightGray
        btnHistory.ForeColor = Color.Black
        btnHistory.BackColor = Color.White
        btnWhatRalvaren.ForeColor = Color.Black
        btnWhatRalvaren.BackColor = Color.White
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
        ' The ElseIf chain stops at its first match, so it relies on at most one other button
        ' carrying ">". The handlers keep this by resetting the previous marker on every click.
        ' Texts must match exactly, padding spaces included. For example, if btnBible shows its
        ' ">" text when Quran is clicked, the first four tests fail and the btnBible branch turns
        ' it to "<". Editing a button's text in the designer without updating these literals
        ' leaves its ">" stuck.
        If btnWhatRalvaren.Text = "What Is Ralvaren       >" Then
            btnWhatRalvaren.Text = "What Is Ralvaren       <"
        ElseIf btnWhatAstrolo.Text = "What Is Astrology      >" Then
            btnWhatAstrolo.Text = "What Is Astrology      <"
        ElseIf btnHistory.Text = "Ralvaren’s History      >" Then
            btnHistory.Text = "Ralvaren’s History      <"
        ElseIf btnBible.Text = "Numerology In The Bible                            >" Then
            btnBible.Text = "Numerology In The Bible                            <"
        ElseIf bthTorah.Text = "Numerology In The Torah                           >" Then
            bthTorah.Text = "Numerology In The Torah                           <"
        ElseIf btnGita.Text = "Numerology In The       Hinduism                    >" Then
            btnGita.Text = "Numerology In The       Hinduism                    <"
        ElseIf btnWhyWork.Text = "Why This Works        >" Then
            btnWhyWork.Text = "Why This Works        <"
        End If
        ' Hides the six page pictures, their clip labels and the video label that btnHowTo_Click
        ' makes visible, so none of them cover the article.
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

    'This code will apply styles to the Quran,Bible, Torah, Gita, "How To", "About Us",
    'and change settings for all the other buttons on the left
    Private Sub btnBible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBible.Click
        txtLink.Show()
        txtLink.Clear()
        Dim File_To_Decrypt As String = path + "\media/Proof/Bible.rtf"
        Dim PassPhraseByteArray As Byte()
        Dim SaltValueByteArray As Byte()
        PassPhraseByteArray = GetKeyByteArray("PASSPHRASE_PLACEHOLDER")
        SaltValueByteArray = GetKeyByteArray("SALT_PLACEHOLDER")
        ' Same decrypt, load and delete order as the Quran handler, with Bible.rtf and its own
        ' temporary txtLink5.RTF.
        EncryptOrDecryptFile(File_To_Decrypt, path + "\media/txtLink5.RTF", PassPhraseByteArray, SaltValueByteArray, _
                         CryptoAction.actionDecrypt)
        txtLink.LoadFile(path + "\media/txtLink5.RTF")
        File.Delete(path + "\media/txtLink5.RTF")
        ' Sets this button's marker to ">" before the chain runs. The chain then never touches
        ' btnBible and tests btnQuran in its place.
        btnBible.Text = "Numerology In The Bible                            >"
        SoundNIMClickMute()
        btnBible.ForeColor = Color.FromArgb(255, 128, 0)
        btnBible.BackColor = Color.LightGray
        btnHistory.ForeColor = Color.Black
        btnHistory.BackColor = Color.White
        btnQuran.ForeColor = Color.Black
        btnQuran.BackColor = Color.White
        btnWhatRalvaren.ForeColor = Color.Black
        btnWhatRalvaren.BackColor = Color.White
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
        If btnWhatRalvaren.Text = "What Is Ralvaren       >" Then
            btnWhatRalvaren.Text = "What Is Ralvaren       <"
        ElseIf btnWhatAstrolo.Text = "What Is Astrology      >" Then
            btnWhatAstrolo.Text = "What Is Astrology      <"
        ElseIf btnHistory.Text = "Ralvaren’s History      >" Then
            btnHistory.Text = "Ralvaren’s History      <"
        ElseIf btnQuran.Text = "Numerology In The Quran                          >" Then
            btnQuran.Text = "Numerology In The Quran                          <"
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

    'This code will apply styles to the Quran,Bible, Torah, Gita, "How To", "About Us",
    'and change settings for all the other buttons on the left
    Private Sub bthTorah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bthTorah.Click
        txtLink.Show()
        txtLink.Clear()
        Dim File_To_Decrypt As String = path + "\media/Proof/Torah.rtf"
        Dim PassPhraseByteArray As Byte()
        Dim SaltValueByteArray As Byte()
        PassPhraseByteArray = GetKeyByteArray("PASSPHRASE_PLACEHOLDER")
        SaltValueByteArray = GetKeyByteArray("SALT_PLACEHOLDER")
        ' Decrypts Torah.rtf through the private temporary txtLink6.RTF, then loads and deletes it
        ' in that order.
        EncryptOrDecryptFile(File_To_Decrypt, path + "\media/txtLink6.RTF", PassPhraseByteArray, SaltValueByteArray, _
                         CryptoAction.actionDecrypt)
        txtLink.LoadFile(path + "\media/txtLink6.RTF")
        File.Delete(path + "\media/txtLink6.RTF")
        ' bthTorah is the button wired to this handler by its Handles clause. Its text here must
        ' equal the literal the other chains and bthTorah_MouseEnter compare against.
        bthTorah.Text = "Numerology In The Torah                           >"
        SoundNIMClickMute()
        bthTorah.ForeColor = Color.FromArgb(255, 128, 0)
        bthTorah.BackColor = Color.LightGray
        btnHistory.ForeColor = Color.Black
        btnHistory.BackColor = Color.White
        btnQuran.ForeColor = Color.Black
        btnQuran.BackColor = Color.White
        btnBible.ForeColor = Color.Black
        btnBible.BackColor = Color.White
        btnWhatRalvaren.ForeColor = Color.Black
        btnWhatRalvaren.BackColor = Color.White
        btnGita.ForeColor = Color.Black
        btnGita.BackColor = Color.White
        btnWhatAstrolo.ForeColor = Color.Black
        btnWhatAstrolo.BackColor = Color.White
        btnAboutUs.ForeColor = Color.Black
        btnAboutUs.BackColor = Color.White
        btnWhyWork.ForeColor = Color.Black
        btnWhyWork.BackColor = Color.White
        If btnWhatRalvaren.Text = "What Is Ralvaren       >" Then
            btnWhatRalvaren.Text = "What Is Ralvaren       <"
        ElseIf btnWhatAstrolo.Text = "What Is Astrology      >" Then
            btnWhatAstrolo.Text = "What Is Astrology      <"
        ElseIf btnHistory.Text = "Ralvaren’s History      >" Then
            btnHistory.Text = "Ralvaren’s History      <"
        ElseIf btnQuran.Text = "Numerology In The Quran                          >" Then
            btnQuran.Text = "Numerology In The Quran                          <"
        ElseIf btnBible.Text = "Numerology In The Bible                            >" Then
            btnBible.Text = "Numerology In The Bible                            <"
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

    'This code will apply styles to the Quran,Bible, Torah, Gita, "How To", "About Us",
    'and change settings for all the other buttons on the left
    Private Sub btnGita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGita.Click
        txtLink.Show()
        txtLink.Clear()
        Dim File_To_Decrypt As String = path + "\media/Proof/Hindu.rtf"
        Dim PassPhraseByteArray As Byte()
        Dim SaltValueByteArray As Byte()
        PassPhraseByteArray = GetKeyByteArray("PASSPHRASE_PLACEHOLDER")
        SaltValueByteArray = GetKeyByteArray("SALT_PLACEHOLDER")
        EncryptOrDecryptFile(File_To_Decrypt, path + "\media/txtLink7.RTF", PassPhraseByteArray, SaltValueByteArray, _
                         CryptoAction.actionDecrypt)
        ' Gita's article comes from Hindu.rtf through the temporary txtLink7.RTF.
        txtLink.LoadFile(path + "\media/txtLink7.RTF")
        File.Delete(path + "\media/txtLink7.RTF")
        ' This text has extra spaces between "The" and "Hinduism". Every comparison against
        ' btnGita.Text repeats that exact spacing.
        btnGita.Text = "Numerology In The       Hinduism                    >"
        SoundNIMClickMute()
        btnGita.ForeColor = Color.FromArgb(255, 128, 0)
        btnGita.BackColor = Color.LightGray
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
        btnWhatAstrolo.ForeColor = Color.Black
        btnWhatAstrolo.BackColor = Color.White
        btnAboutUs.ForeColor = Color.Black
        btnAboutUs.BackColor = Color.White
        btnWhyWork.ForeColor = Color.Black
        btnWhyWork.BackColor = Color.White
        ' btnGita is left out of this chain and bthTorah tested instead, so the Gita marker set
        ' above survives.
        If btnWhatRalvaren.Text = "What Is Ralvaren       >" Then
            btnWhatRalvaren.Text = "What Is Ralvaren       <"
        ElseIf btnWhatAstrolo.Text = "What Is Astrology      >" Then
            btnWhatAstrolo.Text = "What Is Astrology      <"
        ElseIf btnHistory.Text = "Ralvaren’s History      >" Then
            btnHistory.Text = "Ralvaren’s History      <"
        ElseIf btnQuran.Text = "Numerology In The Quran                          >" Then
            btnQuran.Text = "Numerology In The Quran                          <"
        ElseIf btnBible.Text = "Numerology In The Bible                            >" Then
            btnBible.Text = "Numerology In The Bible                            <"
        ElseIf bthTorah.Text = "Numerology In The Torah                           >" Then
            bthTorah.Text = "Numerology In The Torah                           <"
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

    'This code will apply styles to "Why This Works" and "About Us",
    'and change settings for all the other buttons on the left
    Private Sub btnWhyWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhyWork.Click, btnAboutUs.Click
        txtLink.Show()
        txtLink.Clear()
        ' Same steps as the History handler, with WhyThisWorks.rtf or AboutUs.rtf and a temporary
        ' file of the same name.
        Dim Article As String = IIf(sender Is btnWhyWork, "WhyThisWorks", "AboutUs")
        ' Both arrays come from the same string and fill the passphrase and salt positions the
        ' article handlers fill separately. WhyThisWorks.rtf and AboutUs.rtf must have been
        ' encrypted with this same pair.
        Dim Key() As Byte = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")
        Dim IV() As Byte = GetKeyByteArray("CONTENT_KEY_PLACEHOLDER")
        ' Article picks both names. Clicking btnAboutUs, for example, reads
        ' media\Proof\AboutUs.rtf and writes media\AboutUs.RTF. The two sit in different folders,
        ' so the temporary file never overwrites its source.
        EncryptOrDecryptFile(path + "\media/Proof/" + Article + ".rtf", path + "\media/" + Article + ".RTF", Key, IV, CryptoAction.actionDecrypt)
        txtLink.LoadFile(path + "\media/" + Article + ".RTF")
        File.Delete(path + "\media/" + Article + ".RTF")
        SoundNIMClickMute()
        ' The clicked button turns orange on light gray and the others black on white; the article
        ' marked ">" goes back to "<". About Us takes no marker, Why This Works marks itself.
        For Each Side As Button In {btnWhatRalvaren, btnWhatAstrolo, btnHistory, btnQuran, btnBible, bthTorah, btnGita, btnWhyWork, btnAboutUs}
            ' IIf returns Object, so the Color is converted back on assignment, which compiles
            ' only with Option Strict Off. btnAboutUs is in the list, so clicking it gives it the
            ' selected colours too.
            Side.ForeColor = IIf(Side Is sender, Color.FromArgb(255, 128, 0), Color.Black)
            Side.BackColor = IIf(Side Is sender, Color.LightGray, Color.White)
            ' Unlike the ElseIf chains, this flips every button ending in ">", not just the first.
            ' For example, "Why This Works        >" loses its ">" to TrimEnd and becomes "Why
            ' This Works        <", the literal btnWhyWork's hover checks use elsewhere.
            If Side.Text.EndsWith(">") Then Side.Text = Side.Text.TrimEnd(">"c) + "<"
        Next
        ' Must come after the loop, which would otherwise turn btnWhyWork's own ">" back to "<".
        ' btnAboutUs never takes a marker.
        If sender Is btnWhyWork Then btnWhyWork.Text = "Why This Works        >"
        ' Hides the same pictures and labels as the article handlers, each set to hidden in turn.
        For Each Page As Control In {pic1Page, pic2Page, pic3Page, pic4Page, pic5Page, pic6Page, lblclip1, lblclip2, lblclip3, lblclip4, lblclip5, lblclip6, lblvideo}
            Page.Visible = False
        Next
    End Sub

    'This code will apply styles to the Quran,Bible, Torah, Gita, "How To", "About Us",
    'and change settings for all the other buttons on the left
    Private Sub btnHowTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHowTo.Click
        txtLink.Show()
        ' SendToBack moves txtLink behind the picture boxes and labels in z-order. The pages shown
        ' below are then drawn over it while it stays visible.
        txtLink.SendToBack()
        btnWhatRalvaren.ForeColor = Color.Black
        btnWhatRalvaren.BackColor = Color.White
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
        SoundNIMClickMute()
        ' How To never marks itself with ">". After this reset, no article button ends in ">"
        ' (given at most one did), so hovering over any of them plays the sound again.
        If btnWhatRalvaren.Text = "What Is Ralvaren       >" Then
            btnWhatRalvaren.Text = "What Is Ralvaren       <"
        ElseIf btnWhatAstrolo.Text = "What Is Astrology      >" Then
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
        ' Empties the article text that may still sit behind the pages.
        txtLink.Clear()
        ' Image.FromFile keeps each JPEG file open until its image is disposed, so the pages shown
        ' before are disposed once the new ones are in place.
        Dim OldPages() As Image = {pic1Page.Image, pic2Page.Image, pic3Page.Image, pic4Page.Image, pic5Page.Image, pic6Page.Image}
        ' If a JPEG is missing, Image.FromFile throws FileNotFoundException. The handler then
        ' stops with the boxes before it already showing their new pages.
        pic1Page.Image = Image.FromFile(path + "\media/Photos/Ralvaren1stP.jpg")
        pic2Page.Image = Image.FromFile(path + "\media/Photos/WelvovikstP.jpg")
        pic3Page.Image = Image.FromFile(path + "\media/Photos/Ralvaren3stP.jpg")
        pic4Page.Image = Image.FromFile(path + "\media/Photos/Ralvaren4stP.jpg")
        pic5Page.Image = Image.FromFile(path + "\media/Photos/Ralvaren5stP.jpg")
        pic6Page.Image = Image.FromFile(path + "\media/Photos/Ralvaren6stP.jpg")
        ' Disposing only after all six new images are assigned means no PictureBox is left
        ' painting a disposed image. A box that had no image yet gives Nothing, which is skipped.
        For Each OldPage As Image In OldPages
            If OldPage IsNot Nothing Then OldPage.Dispose()
        Next
        pic1Page.Visible = True
        pic2Page.Visible = True
        pic3Page.Visible = True
        pic4Page.Visible = True
        pic5Page.Visible = True
        pic6Page.Visible = True
        lblclip1.Visible = True
        lblclip2.Visible = True
        lblclip3.Visible = True
        lblclip4.Visible = True
        lblclip5.Visible = True
        lblclip6.Visible = True
        lblvideo.Visible = True
        ' The red text lasts only until btnHowTo_MouseLeave sets it black. How To never takes the
        ' gray selected style the article buttons use.
        btnHowTo.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Together with btnHowTo_MouseEnter this gives How To a red hover highlight, undoing the red
    ''' set on click once the pointer leaves.
    ''' </summary>
    Private Sub btnHowTo_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHowTo.MouseLeave
        btnHowTo.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Unlike the article buttons, How To plays the hover sound on every entry, since it carries no
    ''' "&gt;" marker to test.
    ''' </summary>
    Private Sub btnHowTo_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHowTo.MouseEnter
        btnHowTo.ForeColor = Color.Red
        SoundNIMOverMute()
    End Sub

    ''' <summary>
    ''' Plays the hover sound only while the text ends in "&lt;", so the pointer passing over the
    ''' article on show stays silent. The literal must match the one the click handlers write.
    ''' </summary>
    Private Sub btnWhatRalvaren_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhatRalvaren.MouseEnter
        If btnWhatRalvaren.Text = "What Is Ralvaren       <" Then
            SoundNIMOverMute()
        End If
    End Sub

    ''' <summary>
    ''' PerformClick raises each button's Click event at once and in the order written, so
    ''' btnCkName's handler finishes before btnDockFalse's starts. Only after both does
    ''' Buttonsize.Show run, followed by SetProcessWorkingSetSize.
    ''' </summary>
    Private Sub btnDockClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDockClose.Click
        btnCkName.PerformClick()
        btnDockFalse.PerformClick()
        Buttonsize.Show()
        SetProcessWorkingSetSize()
    End Sub

    ''' <summary>
    ''' Silent while this article is on show (text ending "&gt;"), the same check as
    ''' btnWhatRalvaren_MouseEnter.
    ''' </summary>
    Private Sub btnWhatAstrolo_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhatAstrolo.MouseEnter
        If btnWhatAstrolo.Text = "What Is Astrology      <" Then
            SoundNIMOverMute()
        End If
    End Sub

    ''' <summary>
    ''' The apostrophe in this literal is the curly ’ character. A straight ' in the button text
    ''' would fail the comparison and silence the sound.
    ''' </summary>
    Private Sub btnHistory_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.MouseEnter
        If btnHistory.Text = "Ralvaren’s History      <" Then
            SoundNIMOverMute()
        End If
    End Sub

    ''' <summary>
    ''' Compares against the exact padded Quran text that the click handlers write with "&lt;".
    ''' </summary>
    Private Sub btnQuran_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuran.MouseEnter
        If btnQuran.Text = "Numerology In The Quran                          <" Then
            SoundNIMOverMute()
        End If
    End Sub

    ''' <summary>
    ''' Same hover test for btnBible. The Bible literal carries more padding spaces than the Quran
    ''' one.
    ''' </summary>
    Private Sub btnBible_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBible.MouseEnter
        If btnBible.Text = "Numerology In The Bible                            <" Then
            SoundNIMOverMute()
        End If
    End Sub

    ''' <summary>
    ''' bthTorah's hover check uses the same padded literal its click handler writes.
    ''' </summary>
    Private Sub bthTorah_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bthTorah.MouseEnter
        If bthTorah.Text = "Numerology In The Torah                           <" Then
            SoundNIMOverMute()
        End If
    End Sub

    ''' <summary>
    ''' Repeats the unusual spacing of the Gita text. A mismatch would silence the hover sound even
    ''' when the button is not selected.
    ''' </summary>
    Private Sub btnGita_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGita.MouseEnter
        If btnGita.Text = "Numerology In The       Hinduism                    <" Then
            SoundNIMOverMute()
        End If
    End Sub

    ''' <summary>
    ''' btnAboutUs never ends in "&gt;" under the shown handlers, so it plays the hover sound
    ''' without a text check.
    ''' </summary>
    Private Sub btnAboutUs_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutUs.MouseEnter
        SoundNIMOverMute()
    End Sub

End Class
