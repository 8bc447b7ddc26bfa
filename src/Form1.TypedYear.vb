' Handles the year box, the tab strip and several buttons of the main form, and turns text into
' number totals by counting characters. A year typed into txtScutDate is checked on Leave and
' copied into cboYears. TextChanged then reads the year from cboYears, sums the digits of TM, TD
' and that year, writes a kept or reduced value into lblFromBirth, and hides the result controls
' until a new result is built. Calculation gives each letter and digit a weight and stores the
' weighted total in TAakrda. The remaining handlers open the help text at a heading, save a
' picture of the whole window, show a context menu and set up state when the tab changes.
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every click of the tab strip. An empty year box is first filled from cboYears, which
    ''' raises txtScutDate_TextChanged and recomputes the birth result before the rest of this
    ''' handler runs. That handler clears myDisableAllNavKeys, but the flag is set here afterwards,
    ''' so it ends True after a tab click.
    ''' </summary>
    Private Sub TabControl1_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        If txtScutDate.TextLength < 1 Then
            txtScutDate.Text = cboYears.SelectedItem
        End If
        myDisableAllNavKeys = True
        btnDockClose.Visible = False
        ' Copies the save check box and custom check boxes 1, 2, 4 and 5 onto their counterparts
        ' in Cusfrm, so that form sees the choices made here.
        Cusfrm.ChSave4.CheckState = ChSave.CheckState
        Cusfrm.ckCustom44.CheckState = ckCustom4.CheckState
        Cusfrm.ckCustom24.CheckState = ckCustom2.CheckState
        Cusfrm.ckCustom14.CheckState = ckCustom1.CheckState
        Cusfrm.ckCustom54.CheckState = ckCustom5.CheckState

        ' The front photo box is hidden and its dock button is hidden with it.
        txtPhotoCkickFront.Visible = False
        If txtPhotoCkickFront.Visible = False Then btnDockFalse.Visible = False

        If TabControl1.SelectedTab Is Your_Ralvaren Then
            ' Both name boxes need at least two characters before btnCkName's click handler is run
            ' from code. VB's And evaluates both sides, which does no harm here because both sides
            ' are plain length reads.
            If txtName.TextLength > 1 And txtLastName.TextLength > 1 Then
                btnCkName.PerformClick()
            Else
            End If
        End If

        If TabControl1.SelectedTab Is Lucky_Job Then

            Dim mySound As New SoundClass
            mySound.PlaySoundFile(path & "\media\Windows XP Notify.wav")

            ' Me is handed to CD.From1 before MoreFind is shown. MoreFind is then replaced by a
            ' new MoreFinding, so the window just shown stays open as its own instance and the
            ' next visit to this tab shows a fresh one.
            CD.From1 = Me
            MoreFind.Show()
            MoreFind = New MoreFinding
        End If

        Me.SetProcessWorkingSetSize()

        ' CloseDAta is reset to 0 on every tab click, whichever tab was chosen.
        CloseDAta = 0

    End Sub

    ''' <summary>
    ''' Scores the text AI by giving letters a to i the weights 1 to 9, j to r the weights 1 to 9
    ''' again, s to z the weights 1 to 8, and digits 1 to 9 their own value. Counts are
    ''' case-insensitive. Spaces, 0, punctuation and letters outside a to z add nothing. The method
    ''' returns nothing: its only result is TAakrda.
    ''' </summary>
    Private Sub Calculation(ByVal AI As String)

        Dim TextString As String = AI

        Dim match As MatchCollection
        Dim match1 As MatchCollection
        Dim match2 As MatchCollection
        Dim match3 As MatchCollection
        Dim match4 As MatchCollection
        Dim match5 As MatchCollection
        Dim match6 As MatchCollection
        Dim match7 As MatchCollection
        Dim match8 As MatchCollection
        Dim match9 As MatchCollection
        Dim match10 As MatchCollection
        Dim match11 As MatchCollection
        Dim match12 As MatchCollection
        Dim match13 As MatchCollection
        Dim match14 As MatchCollection
        Dim match15 As MatchCollection
        Dim match16 As MatchCollection
        Dim match17 As MatchCollection
        Dim match18 As MatchCollection
        Dim match19 As MatchCollection
        Dim match20 As MatchCollection
        Dim match21 As MatchCollection
        Dim match22 As MatchCollection
        Dim match23 As MatchCollection
        Dim match24 As MatchCollection
        Dim match25 As MatchCollection
        Dim match26 As MatchCollection
        Dim match27 As MatchCollection
        Dim match28 As MatchCollection
        Dim match29 As MatchCollection
        Dim match30 As MatchCollection
        Dim match31 As MatchCollection
        Dim match32 As MatchCollection
        Dim match33 As MatchCollection
        Dim match34 As MatchCollection

        Dim TotalA As Decimal
        Dim TotalB As Decimal
        Dim TotalC As Decimal
        Dim TotalD As Decimal

        ' Each letter is counted with the IgnoreCase call, so 'A' and 'a' both add to the count.
        match = Regex.Matches(TextString, "a")
        match = Regex.Matches(TextString, "a", RegexOptions.IgnoreCase)
        TotalA = match.Count * 1

        match1 = Regex.Matches(TextString, "b")
        match1 = Regex.Matches(TextString, "b", RegexOptions.IgnoreCase)
        TotalA = match1.Count * 2

        match2 = Regex.Matches(TextString, "c")
        match2 = Regex.Matches(TextString, "c", RegexOptions.IgnoreCase)
        TotalA = match2.Count * 3


        match3 = Regex.Matches(TextString, "d")
        match3 = Regex.Matches(TextString, "d", RegexOptions.IgnoreCase)
        TotalA = match3.Count * 4

        match4 = Regex.Matches(TextString, "e")
        match4 = Regex.Matches(TextString, "e", RegexOptions.IgnoreCase)
        TotalA = match4.Count * 5

        match5 = Regex.Matches(TextString, "f")
        match5 = Regex.Matches(TextString, "f", RegexOptions.IgnoreCase)
        TotalA = match5.Count * 6


        match6 = Regex.Matches(TextString, "g")
        match6 = Regex.Matches(TextString, "g", RegexOptions.IgnoreCase)
        TotalA = match6.Count * 7

        match7 = Regex.Matches(TextString, "h")
        match7 = Regex.Matches(TextString, "h", RegexOptions.IgnoreCase)
        TotalA = match7.Count * 8


        match8 = Regex.Matches(TextString, "i")
        match8 = Regex.Matches(TextString, "i", RegexOptions.IgnoreCase)
        TotalA = match8.Count * 9


        '2

        match9 = Regex.Matches(TextString, "j")
        ' The letters j to r start the weights again at 1.
        match9 = Regex.Matches(TextString, "j", RegexOptions.IgnoreCase)
        TotalB = match9.Count * 1

        match10 = Regex.Matches(TextString, "k")
        match10 = Regex.Matches(TextString, "k", RegexOptions.IgnoreCase)
        TotalB = match10.Count * 2

        match11 = Regex.Matches(TextString, "l")
        match11 = Regex.Matches(TextString, "l", RegexOptions.IgnoreCase)
        TotalB = match11.Count * 3


        match12 = Regex.Matches(TextString, "m")
        match12 = Regex.Matches(TextString, "m", RegexOptions.IgnoreCase)
        TotalB = match12.Count * 4

        match13 = Regex.Matches(TextString, "n")
        match13 = Regex.Matches(TextString, "n", RegexOptions.IgnoreCase)
        TotalB = match13.Count * 5

        match14 = Regex.Matches(TextString, "o")
        match14 = Regex.Matches(TextString, "o", RegexOptions.IgnoreCase)
        TotalB = match14.Count * 6


        match15 = Regex.Matches(TextString, "p")
        match15 = Regex.Matches(TextString, "p", RegexOptions.IgnoreCase)
        TotalB = match15.Count * 7

        match16 = Regex.Matches(TextString, "q")
        match16 = Regex.Matches(TextString, "q", RegexOptions.IgnoreCase)
        TotalB = match16.Count * 8


        match17 = Regex.Matches(TextString, "r")
        match17 = Regex.Matches(TextString, "r", RegexOptions.IgnoreCase)
        TotalB = match17.Count * 9


        '3

        match18 = Regex.Matches(TextString, "s")
        ' The letters s to z start the weights again at 1 and stop at 8, because z is the eighth
        ' letter of this group.
        match18 = Regex.Matches(TextString, "s", RegexOptions.IgnoreCase)
        TotalC = match18.Count * 1

        match19 = Regex.Matches(TextString, "t")
        match19 = Regex.Matches(TextString, "t", RegexOptions.IgnoreCase)
        TotalC = match19.Count * 2

        match20 = Regex.Matches(TextString, "u")
        match20 = Regex.Matches(TextString, "u", RegexOptions.IgnoreCase)
        TotalC = match20.Count * 3


        match21 = Regex.Matches(TextString, "v")
        match21 = Regex.Matches(TextString, "v", RegexOptions.IgnoreCase)
        TotalC = match21.Count * 4

        match22 = Regex.Matches(TextString, "w")
        match22 = Regex.Matches(TextString, "w", RegexOptions.IgnoreCase)
        TotalC = match22.Count * 5

        match23 = Regex.Matches(TextString, "x")
        match23 = Regex.Matches(TextString, "x", RegexOptions.IgnoreCase)
        TotalC = match23.Count * 6


        match24 = Regex.Matches(TextString, "y")
        match24 = Regex.Matches(TextString, "y", RegexOptions.IgnoreCase)
        TotalC = match24.Count * 7

        match25 = Regex.Matches(TextString, "z")
        match25 = Regex.Matches(TextString, "z", RegexOptions.IgnoreCase)
        TotalC = match25.Count * 8


        ' Digits are weighted by their own value. The digit 0 is never counted.
        match26 = Regex.Matches(TextString, "1")
        match26 = Regex.Matches(TextString, "1", RegexOptions.IgnoreCase)
        TotalD = match26.Count * 1

        '2

        match27 = Regex.Matches(TextString, "2")
        match27 = Regex.Matches(TextString, "2", RegexOptions.IgnoreCase)
        TotalD = match27.Count * 2

        match28 = Regex.Matches(TextString, "3")
        match28 = Regex.Matches(TextString, "3", RegexOptions.IgnoreCase)
        TotalD = match28.Count * 3

        match29 = Regex.Matches(TextString, "4")
        match29 = Regex.Matches(TextString, "4", RegexOptions.IgnoreCase)
        TotalD = match29.Count * 4

        match30 = Regex.Matches(TextString, "5")
        match30 = Regex.Matches(TextString, "5", RegexOptions.IgnoreCase)
        TotalD = match30.Count * 5

        match31 = Regex.Matches(TextString, "6")
        match31 = Regex.Matches(TextString, "6", RegexOptions.IgnoreCase)
        TotalD = match31.Count * 6

        match32 = Regex.Matches(TextString, "7")
        match32 = Regex.Matches(TextString, "7", RegexOptions.IgnoreCase)
        TotalD = match32.Count * 7

        match33 = Regex.Matches(TextString, "8")
        match33 = Regex.Matches(TextString, "8", RegexOptions.IgnoreCase)
        TotalD = match33.Count * 8

        match34 = Regex.Matches(TextString, "9")
        match34 = Regex.Matches(TextString, "9", RegexOptions.IgnoreCase)
        TotalD = match34.Count * 9

        ' These four combined lines set the totals that are used. Example: AI = "Ann 7" gives
        ' TotalA = 1 (one a), TotalB = 2 * 5 = 10 (two n), TotalC = 0 and TotalD = 7, so TAakrda
        ' becomes 18.
        TotalD = match27.Count * 2 + match28.Count * 3 + match26.Count * 1 + match29.Count * 4 + match30.Count * 5 + match31.Count * 6 + match32.Count * 7 + match33.Count * 8 + match34.Count * 9
        TotalA = match1.Count * 2 + match2.Count * 3 + match.Count * 1 + match3.Count * 4 + match4.Count * 5 + match5.Count * 6 + match6.Count * 7 + match7.Count * 8 + match8.Count * 9
        TotalB = match9.Count * 1 + match10.Count * 2 + match11.Count * 3 + match12.Count * 4 + match13.Count * 5 + match14.Count * 6 + match15.Count * 7 + match16.Count * 8 + match17.Count * 9
        TotalC = match18.Count * 1 + match19.Count * 2 + match20.Count * 3 + match21.Count * 4 + match22.Count * 5 + match23.Count * 6 + match24.Count * 7 + match25.Count * 8


        ' The Decimal sum is turned into a 64-bit integer. All terms are whole numbers, so no
        ' rounding takes place.
        TAakrda = Convert.ToInt64(TotalA + TotalB + TotalC + TotalD)


    End Sub

    Private Sub txtScutDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScutDate.Leave
        ' The typed text is copied into cboYears first. txtScutDate_TextChanged reads the year
        ' from cboYears, so this is how a typed year reaches later calculations.
        cboYears.SelectedItem = txtScutDate.Text
        ' An empty box is refilled from the combo, which also raises TextChanged.
        If txtScutDate.Text = "" Then txtScutDate.Text = cboYears.SelectedItem
        ' Only text of exactly four characters goes on to the range check. Example: "85" and
        ' "19850" both get the message, and focus goes back to the box.
        If txtScutDate.TextLength > 4 Or txtScutDate.Text = "" Or txtScutDate.TextLength < 4 Then

            Msg = MessageBox.Show("There seems to be an invalid entry in the year you have entered. " & vbCrLf _
                                  & "Only digits can be entered into this field. Make sure to enter a four digit year " & vbCrLf _
                                  & "between the years of 1800 – 2010 in the YYYY format.", "Invalid Information ", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            txtScutDate.Focus()
        Else
            ' The four characters are converted to a number, which must lie between BASEYEAR and
            ' 2010 inclusive. Example: "2011" gets the same message as a bad length, and "1985"
            ' passes when BASEYEAR is not above 1985.
            If CType(txtScutDate.Text, Double) > 2010 Or CType(txtScutDate.Text, Double) < BASEYEAR Then
                Msg = MessageBox.Show("There seems to be an invalid entry in the year you have entered. " & vbCrLf _
                                      & "Only digits can be entered into this field. Make sure to enter a four digit year " & vbCrLf _
                                      & "between the years of 1800 – 2010 in the YYYY format.", "Invalid Information ", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                txtScutDate.Focus()
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entering the box hides picStart, which also switches the lblFullResult tooltip to empty, and
    ''' resets DOBfirst. Clearing the text raises TextChanged, so the result labels and buttons are
    ''' reset as soon as the user starts to edit.
    ''' </summary>
    Private Sub txtScutDate_enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScutDate.Enter
        picStart.Visible = False
        DOBfirst = 0
        txtScutDate.Focus()
        txtScutDate.Clear()
        lblFromBirth.ForeColor = Color.FromArgb(255, 128, 0)

    End Sub

    ''' <summary>
    ''' Enter or the Right arrow moves the user on to the first-name box.
    ''' </summary>
    Private Sub txtScutDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtScutDate.KeyDown

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Right Then txtName.Focus()

    End Sub


    ''' <summary>
    ''' Saves a picture of the whole window, title bar and borders included, as a BMP under path,
    ''' named after txtName. It then opens the file with the program the shell links to that file
    ''' type. The bitmap is disposed as soon as it is saved.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim ALLimage As Bitmap
        Dim PP As Process

        Dim myNAME As String

        myNAME = txtName.Text

        ALLimage = Me.GetDecoratedFormImage()
        ALLimage.Save(path & "\" & myNAME & ".Bmp", Imaging.ImageFormat.Bmp)
        ALLimage.Dispose()
        ' Process.Start can return Nothing when no new process is started, so the handle is
        ' disposed only when one comes back.
        PP = System.Diagnostics.Process.Start(path & "\" & txtName.Text & ".bmp")
        If Not PP Is Nothing Then PP.Dispose()

    End Sub


    ''' <summary>
    ''' Copies the form's full window, non-client area included, into a new Bitmap of the form's
    ''' outer size. The caller owns the returned Bitmap and must dispose it, as btnSave_Click does.
    ''' </summary>
    Private Function GetDecoratedFormImage() As Bitmap

        Dim g As Graphics = Me.CreateGraphics()
        Dim bmp As New Bitmap(Me.Width, Me.Height, g)
        Dim mg As Graphics = Graphics.FromImage(bmp)
        ' GetWindowDC gives a device context for the whole window, not only the client area. For
        ' this reason the bitmap uses Me.Width and Me.Height rather than the client size.
        Dim dc1 As IntPtr = mg.GetHdc
        Dim dc2 As IntPtr = GetWindowDC(Me.Handle)

        ' SRCCOPY copies the window pixels unchanged onto the bitmap, starting at the top-left
        ' corner of each.
        BitBlt(dc1, 0, 0, Me.Width, Me.Height, dc2, 0, 0, SRCCOPY)

        ' Both device contexts are handed back before the bitmap is returned. The bitmap's HDC
        ' must be released before the bitmap can be saved or drawn.
        mg.ReleaseHdc(dc1)
        ReleaseDC(Me.Handle, dc2)
        mg.Dispose()
        g.Dispose()

        Return bmp

    End Function

    ''' <summary>
    ''' Drops TopMost so the help window can appear above this form. It then loads the shared help
    ''' file and jumps to the "Save and Open" heading.
    ''' </summary>
    Private Sub btnAddHelp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddHelp1.Click
        TopMost = False
        Dim MyHelp As New Help
        Dim searchString As String
        MyHelp.rtfHelp.LoadFile(path & "\media\Hp\HelpAll.rtf")
        MyHelp.Show()
        searchString = "Save and Open"
        Dim setRichTextMode As RichTextBoxFinds = setSearchMode()
        ' Find searches from character 0 with the options from setSearchMode. On a match it
        ' returns the match start and selects the match. Otherwise it returns -1, and the help
        ' window stays open at the top of the text.
        Dim myFind As Integer = MyHelp.rtfHelp.Find(searchString, 0, setRichTextMode)
        If myFind = -1 Then
            Exit Sub

        End If
        ' Select gives the box focus. The selection is then stretched to 1800 characters and
        ' shrunk back to zero length, which leaves the caret at the start of the found heading.
        MyHelp.rtfHelp.Select()
        With MyHelp.rtfHelp
            .SelectionLength = 1800
            .SelectionLength = 0
        End With

    End Sub

    ''' <summary>
    ''' Does the same steps as btnAddHelp1_Click, but for the "Word And Meaning" heading. A change
    ''' to how help is opened has to be made in both handlers.
    ''' </summary>
    Private Sub btnAddHelp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddHelp3.Click
        TopMost = False

        Dim MyHelp As New Help
        Dim searchString As String
        MyHelp.rtfHelp.LoadFile(path & "\media\Hp\HelpAll.rtf")
        MyHelp.Show()
        searchString = "Word And Meaning"
        Dim setRichTextMode As RichTextBoxFinds = setSearchMode()
        Dim myFind As Integer = MyHelp.rtfHelp.Find(searchString, 0, setRichTextMode)
        If myFind = -1 Then
            Exit Sub

        End If
        MyHelp.rtfHelp.Select()
        With MyHelp.rtfHelp
            .SelectionLength = 1800
            .SelectionLength = 0
        End With

    End Sub

    ''' <summary>
    ''' Fires on every edit, on Clear in txtScutDate_enter and on refills from cboYears. It rebuilds
    ''' the birth number from TM, TD and the year selected in cboYears, then puts the result area
    ''' back into its state before a result is shown.
    ''' </summary>
    Private Sub txtScutDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScutDate.TextChanged

        nesserry = 1
        ' When btnclickpic is visible, an earlier result is on screen. In that case the detail
        ' labels, the four front rich text boxes, the photo box and the number buttons are cleared
        ' first.
        If btnclickpic.Visible = True Then
            lblDetail.ResetText()
            lblFromBirth.ResetText()
            lblBirthAakadra.Visible = False
            lblClickPic.Visible = False
            lblClickPicture.Visible = False
            RichTex2front.Clear()
            RichTex3front.Clear()
            RichTex4front.Clear()
            RichTex5front.Clear()
            txtPhotoCkickFront.Clear()
            firstlblFullResult()
            btnAllNumbers.Hide()
            btnAllNumbers2.Hide()
            btnAllNumbers3.Hide()
            btnAllNumbers4.Hide()
            btnAllNumbers5.Hide()
            Buttonsize.Hide()


        End If

        nesserry = 1
        ' The year comes from cboYears, not from this box's text. When nothing is selected, CType
        ' turns Nothing into 0, whose digit sum is 0.
        TY = CType(cboYears.SelectedItem, Integer)

        Dim match As MatchCollection
        Dim match1 As MatchCollection
        Dim match2 As MatchCollection
        Dim match3 As MatchCollection
        Dim match4 As MatchCollection
        Dim match5 As MatchCollection
        Dim match6 As MatchCollection
        Dim match7 As MatchCollection
        Dim match8 As MatchCollection
        Dim match9 As MatchCollection
        Dim match10 As MatchCollection
        Dim match11 As MatchCollection
        Dim match12 As MatchCollection
        Dim match13 As MatchCollection
        Dim match14 As MatchCollection
        Dim match15 As MatchCollection
        Dim match16 As MatchCollection
        Dim match17 As MatchCollection
        Dim match18 As MatchCollection
        Dim match19 As MatchCollection
        Dim match20 As MatchCollection
        Dim match21 As MatchCollection
        Dim match22 As MatchCollection
        Dim match23 As MatchCollection
        Dim match24 As MatchCollection
        Dim match25 As MatchCollection
        Dim match26 As MatchCollection

        Dim Total As Decimal
        Dim Total1 As Decimal
        Dim Total2 As Decimal
        Dim TM1 As Integer
        Dim TD1 As Integer
        Dim TY1 As Integer
        Dim SumAll As Integer
        ' Each digit of TM is counted and multiplied by its own value, so Total ends up as the
        ' digit sum, and zeros add nothing. Example: TM = 12 gives 1 * 1 + 1 * 2 = 3.
        Dim TextString1 As String = CStr(TM)
        match = Regex.Matches(TextString1, "1")
        match = Regex.Matches(TextString1, "1", RegexOptions.IgnoreCase)
        Total = match.Count * 1

        match3 = Regex.Matches(TextString1, "2")
        match3 = Regex.Matches(TextString1, "2", RegexOptions.IgnoreCase)
        Total = match3.Count * 2
        match6 = Regex.Matches(TextString1, "3")
        match6 = Regex.Matches(TextString1, "3", RegexOptions.IgnoreCase)
        Total = match6.Count * 3
        match9 = Regex.Matches(TextString1, "4")
        match9 = Regex.Matches(TextString1, "4", RegexOptions.IgnoreCase)
        Total = match9.Count * 4
        match12 = Regex.Matches(TextString1, "5")
        match12 = Regex.Matches(TextString1, "5", RegexOptions.IgnoreCase)
        Total = match12.Count * 5
        match15 = Regex.Matches(TextString1, "6")
        match15 = Regex.Matches(TextString1, "6", RegexOptions.IgnoreCase)
        Total = match15.Count * 6
        match18 = Regex.Matches(TextString1, "7")
        match18 = Regex.Matches(TextString1, "7", RegexOptions.IgnoreCase)
        Total = match18.Count * 7
        match21 = Regex.Matches(TextString1, "8")
        match21 = Regex.Matches(TextString1, "8", RegexOptions.IgnoreCase)
        Total = match21.Count * 8
        match24 = Regex.Matches(TextString1, "9")
        match24 = Regex.Matches(TextString1, "9", RegexOptions.IgnoreCase)
        Total = match24.Count * 9

        Total = match3.Count * 2 + match6.Count * 3 + match.Count * 1 + match9.Count * 4 + match12.Count _
                        * 5 + match15.Count * 6 + match18.Count * 7 + match21.Count * 8 + match24.Count * 9

        TM1 = ST.Num2String(CLng(Total))
        ''''''''''''''2''''''''''''''''''')

        Dim TextString2 As String = CStr(TD)
        ' Works out the same digit sum for TD. Example: TD = 29 gives 2 + 9 = 11.
        match1 = Regex.Matches(TextString2, "1")
        match1 = Regex.Matches(TextString2, "1", RegexOptions.IgnoreCase)
        Total1 = match1.Count * 1
        match4 = Regex.Matches(TextString2, "2")
        match4 = Regex.Matches(TextString2, "2", RegexOptions.IgnoreCase)
        Total1 = match4.Count * 2
        match7 = Regex.Matches(TextString2, "3")
        match7 = Regex.Matches(TextString2, "3", RegexOptions.IgnoreCase)
        Total1 = match7.Count * 3
        match10 = Regex.Matches(TextString2, "4")
        match10 = Regex.Matches(TextString2, "4", RegexOptions.IgnoreCase)
        Total1 = match10.Count * 4
        match13 = Regex.Matches(TextString2, "5")
        match13 = Regex.Matches(TextString2, "5", RegexOptions.IgnoreCase)
        Total1 = match13.Count * 5
        match16 = Regex.Matches(TextString2, "6")
        match16 = Regex.Matches(TextString2, "6", RegexOptions.IgnoreCase)
        Total1 = match16.Count * 6
        match19 = Regex.Matches(TextString2, "7")
        match19 = Regex.Matches(TextString2, "7", RegexOptions.IgnoreCase)
        Total1 = match19.Count * 7
        match22 = Regex.Matches(TextString2, "8")
        match22 = Regex.Matches(TextString2, "8", RegexOptions.IgnoreCase)
        Total1 = match22.Count * 8
        match25 = Regex.Matches(TextString2, "9")
        match25 = Regex.Matches(TextString2, "9", RegexOptions.IgnoreCase)
        Total1 = match25.Count * 9

        Total1 = match4.Count * 2 + match7.Count * 3 + match1.Count * 1 + match10.Count * 4 + match13.Count _
                       * 5 + match16.Count * 6 + match19.Count * 7 + match22.Count * 8 + match25.Count * 9
        TD1 = ST.Num2String(System.Convert.ToInt64(Total1))


        ''''''''''''''3''''''''''''''''''''')


        Dim TextString3 As String = CStr(TY)
        ' Works out the same digit sum for the year. Example: 1985 gives 1 + 9 + 8 + 5 = 23.
        match2 = Regex.Matches(TextString3, "1")
        match2 = Regex.Matches(TextString3, "1", RegexOptions.IgnoreCase)
        Total2 = match2.Count * 1
        match5 = Regex.Matches(TextString3, "2")
        match5 = Regex.Matches(TextString3, "2", RegexOptions.IgnoreCase)
        Total2 = match5.Count * 2
        match8 = Regex.Matches(TextString3, "3")
        match8 = Regex.Matches(TextString3, "3", RegexOptions.IgnoreCase)
        Total2 = match8.Count * 3
        match11 = Regex.Matches(TextString3, "4")
        match11 = Regex.Matches(TextString3, "4", RegexOptions.IgnoreCase)
        Total2 = match11.Count * 4
        match14 = Regex.Matches(TextString3, "5")
        match14 = Regex.Matches(TextString3, "5", RegexOptions.IgnoreCase)
        Total2 = match14.Count * 5
        match17 = Regex.Matches(TextString3, "6")
        match17 = Regex.Matches(TextString3, "6", RegexOptions.IgnoreCase)
        Total2 = match17.Count * 6
        match20 = Regex.Matches(TextString3, "7")
        match20 = Regex.Matches(TextString3, "7", RegexOptions.IgnoreCase)
        Total2 = match20.Count * 7
        match23 = Regex.Matches(TextString3, "8")
        match23 = Regex.Matches(TextString3, "8", RegexOptions.IgnoreCase)
        Total2 = match23.Count * 8
        match26 = Regex.Matches(TextString3, "9")
        match26 = Regex.Matches(TextString3, "9", RegexOptions.IgnoreCase)
        Total2 = match26.Count * 9


        Total2 = match5.Count * 2 + match8.Count * 3 + match2.Count * 1 + match11.Count * 4 + match14.Count _
                       * 5 + match17.Count * 6 + match20.Count * 7 + match23.Count * 8 + match26.Count * 9

        TY1 = ST.Num2String(CLng(Total2))


        ' SumAll adds TM1, TD1 and Total2, which is the digit sum of the year before it goes
        ' through ST.Num2String.
        SumAll = CInt(TM1 + TD1 + Total2)

        'sum All in one is below pls.
        ''''''''''''''-----------------'''''''''''''''''

        If SumAll = 11 Or SumAll = 29 Or SumAll = 38 Or SumAll = 47 Or _
          SumAll = 56 Or SumAll = 65 Or SumAll = 74 Or SumAll = 83 Or _
        SumAll = 92 Then
            ' The digits of every value tested in this branch add up to 11 (2 + 9, 3 + 8, and so
            ' on up to 9 + 2), so each of them is shown as 11. 22 and 33 are the other two values
            ' kept as they are. Example: SumAll = 47 shows "11", and SumAll = 22 shows "22".
            lblFromBirth.Text = "11"
            lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        ElseIf SumAll = 22 Then
            lblFromBirth.Text = "22"
            lblBirthAakadra.Text = "This Birth Ralvaren the Master Number. > > >"
        ElseIf SumAll = 33 Then
            lblFromBirth.Text = "33"
            lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        Else

            ' Any other sum is passed to ST.Num2String and the result is shown. lblBirthAakadra is
            ' hidden just below, so here only its text is set.
            lblFromBirth.Text = ST.Num2String(SumAll)
            lblBirthAakadra.Text = "The Ralvaren From Birth Is > >>"

        End If

        ''''''''''''''-----------------'''''''''''''''''

        lblBirthAakadra.Visible = False
        ' The result area goes back to how it looks before a result: labels, picture, zodiac
        ' labels, number buttons and lbl1 to lbl5 are hidden, and firstlblFullResult is called
        ' again. Hiding Buttonsize is what makes lblMarriageZodiac_Click show its input message
        ' until a new result is built.
        lblDetail.ResetText()
        lblClickPic.Visible = False
        lblClickPicture.Visible = False
        PictureBox1.Visible = False
        lblZodiac2.Visible = False
        lblMarriageZodiac.Visible = False
        btnAllNumbers.Hide()
        btnAllNumbers2.Hide()
        btnAllNumbers3.Hide()
        btnAllNumbers4.Hide()
        btnAllNumbers5.Hide()
        Buttonsize.Hide()
        firstlblFullResult()
        btnclickpic.Visible = False
        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False
        ' Navigation keys are turned back on after a year change. TabControl1_click sets the flag
        ' to True again.
        myDisableAllNavKeys = False



    End Sub

    Private Sub lblFullResult_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFullResult.Click

    End Sub

    ''' <summary>
    ''' The hint appears only while picStart is visible. txtScutDate_enter hides picStart, after
    ''' which the empty string clears the tooltip.
    ''' </summary>
    Private Sub lblFullResult_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFullResult.MouseEnter

        If picStart.Visible = True Then
            ToolTip1.SetToolTip(lblFullResult, "Click start or select a date to begin")
        Else
            ToolTip1.SetToolTip(lblFullResult, "")
        End If

    End Sub

    ''' <summary>
    ''' Opens the context menu only once a result exists, which is shown by Buttonsize being
    ''' visible. Otherwise the user is asked to fill in the data and press OK first.
    ''' </summary>
    Private Sub lblMarriageZodiac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMarriageZodiac.Click
        SoundNIMClickMute()

        If Buttonsize.Visible = True Then
            If txtName.TextLength > 0 And lblYourRalvaren.Visible = True Then
                ' The menu opens at the label's top-right corner. If Buttonsize is visible but the
                ' name is empty or lblYourRalvaren is hidden, the click does nothing.
                mnuContext.Show(lblMarriageZodiac, New Point(lblMarriageZodiac.Width, 0))
            End If
        Else
            MessageBox.Show("Please Fill All The Infomation And Click ""OK "" Button First.", "Ralvaren Input Error", MessageBoxButtons.OK _
       , MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        End If

    End Sub



End Class
