Imports System.Math
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the name fields, confirms the birth date, and then works out the destiny,
    ''' personality, soul and maturity numbers. It loads the matching reading texts and shows the
    ''' weekday of birth with the advice text.
    ''' </summary>
    Private Sub btnCkName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCkName.Click

        ' TopMost is cleared on every click, before any question box appears. This includes clicks
        ' that stop early at one of the checks below. Nothing in this handler sets TopMost back to
        ' True, so the form stays non-topmost after the click.
        Me.TopMost = False


        ' The birth-date confirmation runs only while nesserry is 1 and ckCustom2 is unchecked. It
        ' is cleared before the answer is read, so later clicks, including the re-entry below, do
        ' not ask again.
        If nesserry = 1 And ckCustom2.Checked = False Then
            ' A new SoundClass is created for each confirmation, and its notify sound is started
            ' before the date question is shown.
            Dim ID2 As New SoundClass
            ID2.PlaySoundFile(path & "\media\Windows XP Notify.wav")
            ' The question text is joined from the three combo selections. VB's & operator treats
            ' a Nothing item as an empty string, so a combo with no selection leaves a gap in the
            ' question instead of failing here. Button2 is the default, so pressing Enter answers
            ' No and sends the user back to the date combos.
            Msg = MessageBox.Show("Is " & cboMonths.SelectedItem & " " & cboDays.SelectedItem & ", " & _
                                    cboYears.SelectedItem & " correct?            ", "Date of Birth Conformation.", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            nesserry = 0
            If Msg = DialogResult.No Then
                ' A No answer restores the flag so the next click asks again. The handler returns
                ' before anything is calculated.
                nesserry = 1
                If txtName.TextLength < 1 Then
                    txtName.Text = ""
                End If
                ' Focus goes to the month combo, the first of the three date boxes, so the user
                ' can correct the date before clicking again.
                cboMonths.Focus()
                Exit Sub
            End If
        End If


        ' The second zodiac label is hidden at the start of every click, whether or not the
        ' calculation finishes. A full run hides it again near the end.
        lblZodiac2.Visible = False

        ' val1, val3 and val2 receive the full, consonant and vowel totals, narrowed from Long to
        ' Integer by implicit conversion. personalityNum is an Integer, so whatever ST.Num2String
        ' returns is converted to a number when it is stored there.
        Dim val1, val2, val3, personalityNum As Integer
        ' Des8 holds the consonant total as a Decimal, so the subtraction of vowel weights stays
        ' in the same type as the letter sums.
        Dim Des8 As Decimal

        Dim nresult2, nresult4 As String

        ' a collects the weights of A to I, c those of J to R, and d those of S to Z. b is filled
        ' later with the vowel weights alone. As local Decimals they start at 0 on every click, so
        ' the additions below never carry totals over from an earlier run.
        Dim a As Decimal
        Dim b As Decimal
        Dim c As Decimal
        Dim d As Decimal

        ' ckncd is overwritten for each consonant, because only its count is needed at that
        ' moment. The five vowel collections get their own variables because their counts are read
        ' again when the consonant total Des8 is worked out.
        Dim ckncd As MatchCollection
        Dim ckA, ckE, ckI, ckO, ckU As MatchCollection
        ' nsck holds the match count of the letter being weighed. It is replaced for each letter
        ' before being multiplied by that letter's weight.
        Dim nsck As Integer

        ' Both text lengths are tested, and either empty field stops the calculation.
        If txtName.TextLength <= 0 Or txtLastName.TextLength <= 0 Then
            ' Only the first and last names are required at this point. The middle name has its
            ' own check further down.
            Msg = MessageBox.Show("You must enter the full name which is legally used by others and yourself." _
                    & vbCrLf & "Your First and Last names are required in the fields to proceed.", _
                    "Invalid Information ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            If Msg = DialogResult.OK Then       'This will bring us back to our form so we can adjust something.
                ' Focus goes to the first empty box, the first name before the last name, and the
                ' handler returns without calculating anything.
                If txtName.TextLength < 1 Then
                    txtName.Focus()
                    Exit Sub
                ElseIf txtLastName.TextLength < 1 Then
                    txtLastName.Focus()
                    Exit Sub
                Else
                    txtName.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' When ckCustom4 is checked, an empty middle name is accepted without asking.
        If txtMI.TextLength = 0 And ckCustom4.Checked = False Then
            ' The same notify sound as the date confirmation plays before this question, each time
            ' the middle name is found empty.
            Dim Id As New SoundClass
            Id.PlaySoundFile(path & "\media\Windows XP Notify.wav")
            ' No is the default button, so pressing Enter takes the No path: the box is filled
            ' with two spaces and the click is run again.
            Msg = MessageBox.Show("Please enter your Middle Name. If you don't have one, then leave this field blank " & vbCrLf & " " & _
                                  vbCrLf & "  Is there a middle name or middle initial? ", "Invalid Information", MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            ' A Yes answer only moves focus to the middle-name box. No totals are calculated on
            ' this click.
            If Msg = DialogResult.Yes Then
                txtMI.Focus()
            Else
                ' Two spaces give txtMI a nonzero length, so the re-entered click takes the Else
                ' branch instead of asking again. Spaces match no letter pattern, so they add
                ' nothing to any total.
                txtMI.Text = "  "

                If txtLastName.TextLength <= 0 Then
                    txtLastName.Focus()
                Else
                    ' This re-runs this same handler. nesserry is already 0, so the date is not
                    ' confirmed a second time. When that call returns, this one reaches End Sub
                    ' with nothing left to do, so the calculation runs once.
                    btnCkName.PerformClick()
                End If


            End If
        Else
            ' With the middle-name question settled, the last name is checked once more before any
            ' work begins. An empty one stops the click with focus on that box.
            If txtLastName.TextLength <= 0 Then
                Msg = MessageBox.Show("You must enter the full name which is legally used by others and yourself." _
                        & vbCrLf & "Your First and Last Names are required in the fields to proceed.", _
                        "Invalid Information ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                If Msg = DialogResult.OK Then       'This will bring us back to our form so we can adjust something.
                    txtLastName.Focus()
                    Exit Sub
                End If

            End If


            ' Colors and font are set again on every run, so earlier display states do not carry
            ' over.
            lblFromBirth.ForeColor = Color.White
            txtZodiac.ForeColor = Color.White

            lblFullResult.Font = New Font("Arial", 9.75, Drawing.FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

            ' The order of the parts does not matter, because only letter counts are used.
            nresult2 = txtName.Text + txtLastName.Text + txtMI.Text


            ' Each letter is counted with a case-insensitive match, so "A" and "a" count alike,
            ' and its count is multiplied by that letter's weight. Weights run 1 to 9 for A to I.
            ' A character outside a to z, such as a space, hyphen, apostrophe, digit or accented
            ' letter, matches no pattern and adds nothing. Running example "Ann" + "Lee" + two
            ' spaces: one A adds 1 here.
            ckA = Regex.Matches(nresult2, "a")
            ckA = Regex.Matches(nresult2, "a", RegexOptions.IgnoreCase)
            nsck = ckA.Count()
            a = a + (nsck * 1)

            ' B weighs 2. Its matches go into the shared ckncd, because its count is not needed
            ' again after this step.
            ckncd = Regex.Matches(nresult2, "b")
            ckncd = Regex.Matches(nresult2, "b", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            a = a + (nsck * 2)

            ckncd = Regex.Matches(nresult2, "c")
            ckncd = Regex.Matches(nresult2, "c", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            a = a + (nsck * 3)

            ckncd = Regex.Matches(nresult2, "d")
            ckncd = Regex.Matches(nresult2, "d", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            a = a + (nsck * 4)

            ' E's weight of 5 goes into a. Its collection is kept in ckE so the same count can be
            ' taken out of the full total when Des8 is calculated. Running example: two Es add 10,
            ' so a ends at 11.
            ckE = Regex.Matches(nresult2, "e")
            ckE = Regex.Matches(nresult2, "e", RegexOptions.IgnoreCase)
            nsck = ckE.Count()
            a = a + (nsck * 5)

            ckncd = Regex.Matches(nresult2, "f")
            ckncd = Regex.Matches(nresult2, "f", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            a = a + (nsck * 6)

            ckncd = Regex.Matches(nresult2, "g")
            ckncd = Regex.Matches(nresult2, "g", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            a = a + (nsck * 7)

            ckncd = Regex.Matches(nresult2, "h")
            ckncd = Regex.Matches(nresult2, "h", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            a = a + (nsck * 8)

            ckI = Regex.Matches(nresult2, "i")
            ckI = Regex.Matches(nresult2, "i", RegexOptions.IgnoreCase)
            nsck = ckI.Count()
            a = a + (nsck * 9)


            ' J to R restart at 1 and go into c.
            ckncd = Regex.Matches(nresult2, "j")
            ckncd = Regex.Matches(nresult2, "j", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 1)

            ckncd = Regex.Matches(nresult2, "k")
            ckncd = Regex.Matches(nresult2, "k", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 2)

            ' L weighs 3 in the J to R run. In the running example, one L gives c = 3 here.
            ckncd = Regex.Matches(nresult2, "l")
            ckncd = Regex.Matches(nresult2, "l", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 3)

            ckncd = Regex.Matches(nresult2, "m")
            ckncd = Regex.Matches(nresult2, "m", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 4)

            ' N weighs 5, so the two Ns of "Ann" lift c from 3 to 13. No other J to R letter
            ' appears in the running example.
            ckncd = Regex.Matches(nresult2, "n")
            ckncd = Regex.Matches(nresult2, "n", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 5)

            ' O goes into c like its neighbours, and ckO keeps its matches for the vowel
            ' subtraction in Des8.
            ckO = Regex.Matches(nresult2, "o")
            ckO = Regex.Matches(nresult2, "o", RegexOptions.IgnoreCase)
            nsck = ckO.Count()
            c = c + (nsck * 6)

            ckncd = Regex.Matches(nresult2, "p")
            ckncd = Regex.Matches(nresult2, "p", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 7)

            ckncd = Regex.Matches(nresult2, "q")
            ckncd = Regex.Matches(nresult2, "q", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 8)

            ckncd = Regex.Matches(nresult2, "r")
            ckncd = Regex.Matches(nresult2, "r", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            c = c + (nsck * 9)

            ' S to Z restart at 1 and go into d; Z is 8.
            ckncd = Regex.Matches(nresult2, "s")
            ckncd = Regex.Matches(nresult2, "s", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            d = d + (nsck * 1)

            ckncd = Regex.Matches(nresult2, "t")
            ckncd = Regex.Matches(nresult2, "t", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            d = d + (nsck * 2)

            ' U carries weight 3 in the S to Z run and is kept in ckU for the vowel subtraction.
            ' The running example has no S to Z letter, so d stays 0.
            ckU = Regex.Matches(nresult2, "u")
            ckU = Regex.Matches(nresult2, "u", RegexOptions.IgnoreCase)
            nsck = ckU.Count()
            d = d + (nsck * 3)

            ckncd = Regex.Matches(nresult2, "v")
            ckncd = Regex.Matches(nresult2, "v", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            d = d + (nsck * 4)

            ckncd = Regex.Matches(nresult2, "w")
            ckncd = Regex.Matches(nresult2, "w", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            d = d + (nsck * 5)

            ckncd = Regex.Matches(nresult2, "x")
            ckncd = Regex.Matches(nresult2, "x", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            d = d + (nsck * 6)

            ' Y weighs 7 and is not saved in its own collection, which is why it stays in the
            ' consonant total instead of being subtracted as a vowel.
            ckncd = Regex.Matches(nresult2, "y")
            ckncd = Regex.Matches(nresult2, "y", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            d = d + (nsck * 7)

            ' Z ends the S to Z run at 8 because that run has only eight letters.
            ckncd = Regex.Matches(nresult2, "z")
            ckncd = Regex.Matches(nresult2, "z", RegexOptions.IgnoreCase)
            nsck = ckncd.Count()
            d = d + (nsck * 8)

            ' Running example: a = 11, c = 13 and d = 0, so Knows3 and val1 are 24. Every weight
            ' is at most 9, so the total is at most nine times the number of characters in the
            ' three boxes.
            Dim Knows3 As Long
            ' The letter sums are whole numbers, so converting the Decimal to Int64 does not round
            ' anything.
            Knows3 = Convert.ToInt64(a + d + c)
            val1 = Knows3


            ' Only the exact totals 11, 22 and 33 are shown without passing through ST.Num2String.
            ' A total such as 29 is not given the master wording here.
            If val1 = 11 Then
                ' Label3's wording depends on the branch, so every branch sets it. Otherwise an
                ' earlier run's wording could stay beside a new number. The running example total
                ' of 24 is none of the three and takes the Else branch.
                lblYourRalvaren.Text = "11"
                Label3.Text = "This Name Ralvaren is the Master Number >>>"
            ElseIf val1 = 22 Then
                lblYourRalvaren.Text = "22"
                Label3.Text = "This Name Ralvaren is the Master Number >>>"
            ElseIf val1 = 33 Then
                lblYourRalvaren.Text = "33"
                Label3.Text = "This Name Ralvaren is the Master Number >>>"

            Else
                ' Knows3 is passed as a Long, and the returned value is written straight into the
                ' label text. The destiny file choice, the match messages and the destiny button
                ' later read this text, not val1.
                lblYourRalvaren.Text = ST.Num2String(Knows3)
                Label3.Text = "The Name Ralvaren Is > >>"

            End If


            ' The consonant total is the full total minus the weights of A, E, I, O and U. Y is
            ' counted as a consonant. Example for "Ann" + "Lee": total 24, vowels 1 + 5 + 5 = 11,
            ' consonants 24 - 11 = 13.
            Des8 = (a + d + c) - ((ckA.Count() * 1) _
                           + (ckE.Count() * 5) _
                           + (ckI.Count() * 9) _
                           + (ckO.Count() * 6) _
                           + (ckU.Count() * 3))


            Dim ther9 As Long
            ' Every weight and count is whole, so Des8 is whole and converting it to Long and then
            ' to the Integer val3 loses nothing. Running example: 24 minus 11 gives 13. A name
            ' made only of A, E, I, O and U gives 0 here.
            ther9 = Convert.ToInt64(Des8)
            val3 = ther9

            ' The personality button and label are emptied before the new values are written, so
            ' no branch below can leave the previous run's personality showing.
            btnAllNumbers4.Text = ""
            lbl4.Text = ""
            ' personalityNum is set before the If so it has a value on every path. On the three
            ' master branches it is not read again, because the file choice below tests val3
            ' first.
            personalityNum = ST.Num2String(ther9)
            If val3 = 11 Then
                ' For a master total, the button and the label show the raw consonant total in
                ' place of the ST.Num2String result. Running example: 13 takes the Else branch.
                btnAllNumbers4.Text = "Personality:(11)"
                lbl4.Text = "11"
            ElseIf val3 = 22 Then
                btnAllNumbers4.Text = "Personality:(22)"
                lbl4.Text = "22"
            ElseIf val3 = 33 Then
                btnAllNumbers4.Text = "Personality:(33)"
                lbl4.Text = "33"
            Else
                ' The Else branch calls ST.Num2String again with the same argument and shows its
                ' result in both the button caption and lbl4.
                personalityNum = ST.Num2String(ther9)
                btnAllNumbers4.Text = "Personality:(" & personalityNum & ")"
                lbl4.Text = personalityNum
            End If


            ' Clears the personality reading before the new file is loaded into it.
            RichTex3front.ResetText()

            ' strfile2 names the encrypted personality source. Every branch below assigns it, so
            ' it always has a path when passed to EncryptOrDecryptFile.
            Dim strfile2 As String

            ' The master tests on val3 come before the personalityNum tests, so a total of exactly 11
            ' loads 11.RTF. Any value not handled below loads Data.RTF.
            If val3 = 11 Then
                strfile2 = path & "\media/Consonants/11.RTF"
            ElseIf val3 = 22 Then
                strfile2 = path & "\media/Consonants/22.RTF"
            ElseIf val3 = 33 Then
                strfile2 = path & "\media/Consonants/33.RTF"
            ElseIf personalityNum = 1 Then
                ' Each personalityNum from 1 to 9 has its own file. Any value outside that range
                ' falls through to Data.RTF.
                strfile2 = path & "\media/Consonants/1.RTF"
            ElseIf personalityNum = 2 Then
                strfile2 = path & "\media/Consonants/2.RTF"
            ElseIf personalityNum = 3 Then
                strfile2 = path & "\media/Consonants/3.RTF"
            ElseIf personalityNum = 4 Then
                strfile2 = path & "\media/Consonants/4.RTF"
            ElseIf personalityNum = 5 Then
                strfile2 = path & "\media/Consonants/5.RTF"
            ElseIf personalityNum = 6 Then
                strfile2 = path & "\media/Consonants/6.RTF"
            ElseIf personalityNum = 7 Then
                strfile2 = path & "\media/Consonants/7.RTF"
            ElseIf personalityNum = 8 Then
                strfile2 = path & "\media/Consonants/8.RTF"
            ElseIf personalityNum = 9 Then
                strfile2 = path & "\media/Consonants/9.RTF"
            Else
                strfile2 = path & "\media/Consonants/Data.RTF"
            End If

            ' The key and the IV are built from the same string. Decryption succeeds only with the
            ' values the media files were encrypted with.
            Dim decrKey3() As Byte = GetKeyByteArray("tazani85")
            Dim DecrInitVct3() As Byte = GetKeyByteArray("tazani85")


            ' Decrypts into 20.RTF beside the source files, loads it, then deletes it. The name 20
            ' is never among the file names chosen above; reusing one of those would overwrite an
            ' encrypted source. Windows file APIs accept both "\" and "/", so the mixed separators
            ' still resolve.
            EncryptOrDecryptFile(strfile2, path & "\media/Consonants/20.RTF", decrKey3, DecrInitVct3, CryptoAction.actionDecrypt)
            ' LoadFile with only a path reads the file as rich text, so the output written by the
            ' call above must be valid RTF. The file's contents replace whatever the box held
            ' after ResetText.
            RichTex3front.LoadFile(path & "\media/Consonants/20.RTF")
            ' The delete must come after LoadFile, because LoadFile reads the file from disk.
            System.IO.File.Delete(path & "\media/Consonants/20.RTF")

            ' The first, light grey string is drawn 4 pixels right of and 3 pixels below the
            ' orange one that follows. The grey copy shows as a shadow behind the orange text.
            Dim g As System.Drawing.Graphics = Me.GetGraphicsObject(Me.lblClickPicture)

            ' The anti-alias setting must be made before the DrawString calls, because it only
            ' affects drawing that follows it.
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

            ' Filling the form's client rectangle on the label's graphics covers the whole label
            ' in white, since the drawing is limited to the label's area.
            g.FillRectangle(Brushes.White, Me.ClientRectangle) 'new style
            Dim b1 As SolidBrush = New SolidBrush(Color.FromArgb(224, 224, 224))
            Dim fnt As Font = New Font("Comic Sans MS", 12, FontStyle.Bold)
            ' Drawing order matters: each string is painted over what is already there, so the
            ' later orange text covers the grey one where they overlap. The negative x of the
            ' second call starts the orange text slightly left of the label's edge. CrLf splits
            ' the message into three lines.
            g.DrawString("FOR DETAILS" + ControlChars.CrLf + "CLICK ON A" + ControlChars.CrLf + "NUMBER", fnt, b1, 1, 30)
            ' The same brush is recoloured instead of creating a second one, so only one brush
            ' needs disposing below.
            b1.Color = Color.FromArgb(255, 128, 0)
            g.DrawString("FOR DETAILS" + ControlChars.CrLf + "CLICK ON A" + ControlChars.CrLf + "NUMBER", fnt, b1, -3, 27)
            ' The graphics object is released here because it was obtained outside a Paint event.
            g.Dispose()
            ' The brush and the font were created in this handler, and they are disposed once both
            ' strings are drawn.
            b1.Dispose()
            fnt.Dispose()

            ' The picture label and its companion are made visible after the drawing. Nothing in
            ' this handler hides them again.
            lblClickPicture.Visible = True
            lblClickPic.Visible = True

            ' Refresh repaints the name label with the text set earlier, just before it is shown.
            lblYourRalvaren.Refresh()
            lblYourRalvaren.Visible = True

            Label3.Visible = True

            ' Invalidate only queues a repaint of lblDetail. Its text is set further down, once
            ' the weekday is known.
            lblDetail.Invalidate()

            ErrorProvider1.Dispose()
            lblFullResult.Visible = True
            lblResonIs.Visible = True
            ' lblFullResult is emptied here, and only the blocks below can fill it. If
            ' lblFromBirth holds anything other than 1 to 9, 11, 22 or 33, for example an empty
            ' string, no block matches and the label stays blank.
            lblFullResult.ResetText()


            ' These comparisons are on label text, not numbers, so a block matches only when
            ' lblYourRalvaren holds exactly the same digits. lblFromBirth has a single value, so
            ' at most one of these nine blocks can write lblFullResult.
            If lblFromBirth.Text = "1" Then
                If lblYourRalvaren.Text = "1" Then
                    ' The text says "an" before 1 and 8 and "a" before the other digits. The
                    ' William Henry Gates example closes every message of this kind.
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is an ( " & "1" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is an ( " & "1" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "2" Then
                If lblYourRalvaren.Text = "2" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is a ( " & "2" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is a ( " & "2" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "3" Then
                If lblYourRalvaren.Text = "3" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is a ( " & "3" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is a ( " & "3" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "4" Then
                If lblYourRalvaren.Text = "4" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is a ( " & "4" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is a ( " & "4" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "5" Then
                If lblYourRalvaren.Text = "5" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is a ( " & "5" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is a ( " & "5" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "6" Then
                If lblYourRalvaren.Text = "6" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is a ( " & "6" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is a ( " & "6" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "7" Then
                If lblYourRalvaren.Text = "7" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is a ( " & "7" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is a ( " & "7" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "8" Then
                If lblYourRalvaren.Text = "8" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is an ( " & "8" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is an ( " & "8" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "9" Then
                If lblYourRalvaren.Text = "9" Then
                    lblFullResult.Text = "        Wow! That is an excellent match. Your birth Ralvaren matches with your name Ralvaren. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is a ( " & "9" & " ) should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married and you feel that your birth Ralvaren" & _
                        " which is a ( " & "9" & " ) does not have the strength necessary to support the household. You should check both of your Ralvaren’s through the " & _
                        "LOVE PARTNER TAB and then proceed from there.  Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life" & _
                        " and should be checked. Example: (William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If


            ' Each mismatch block fires for its birth digit whenever the name text differs, and
            ' that includes a master name number. Example: birth "1" with name "11" gets this
            ' mismatch text, not a match.
            If lblFromBirth.Text = "1" Then
                If lblYourRalvaren.Text <> "1" Then
                    ' lblFromBirth.Text is inserted twice into the message, so the number shown
                    ' always equals the label value that chose this block.
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren. You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the" & _
                        " household." & " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example: (William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "2" Then
                If lblYourRalvaren.Text <> "2" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren. You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the household." & _
                        " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example:(William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "3" Then
                If lblYourRalvaren.Text <> "3" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren. You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the" & _
                        " household." & " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example: (William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "4" Then
                If lblYourRalvaren.Text <> "4" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren. You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the" & _
                        " household." & " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example:(William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "5" Then
                If lblYourRalvaren.Text <> "5" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren. You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the" & _
                        " household." & " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example:(William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "6" Then
                If lblYourRalvaren.Text <> "6" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren.  You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the household." & _
                        " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example:(William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "7" Then
                If lblYourRalvaren.Text <> "7" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren.  You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the household." & _
                        " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example:(William Henry Gates = 3," & _
                        " William H. Gates = 4)"

                End If
            End If

            If lblFromBirth.Text = "8" Then
                If lblYourRalvaren.Text <> "8" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren.  You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the household." & _
                        " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example:(William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If


            If lblFromBirth.Text = "9" Then
                If lblYourRalvaren.Text <> "9" Then
                    lblFullResult.Text = "                   Your name Ralvaren does not match with your birth Ralvaren.  You might have to work harder to succeed in life. Use your birth" & _
                        " Ralvaren which is ( " & lblFromBirth.Text & " )" & " for" & " setting new business names, any travel or investments, job suitability and matching (date wise) for any significant events" & _
                        " or occasions." & " Although if you are married then your birth Ralvaren which is ( " & lblFromBirth.Text & " ) may not have the strength necessary to support the household." & _
                        " You should check both of your Ralvaren’s through the LOVE PARTNER TAB and then proceed from there." & _
                        " Adding prefixes or suffixes to a name, or just changing it a bit can make big changes in life and should be checked. Example:(William Henry Gates = 3," & _
                        " William H. Gates = 4)"
                End If
            End If

            ' For a master birth number with a different name number, the text gives both the
            ' master value and its digit sum.
            If lblFromBirth.Text = "11" Then
                ' A master birth number with any other name text takes this branch, for example
                ' birth "11" with name "4". The digit sum 1+1 = 2 is written into the string, not
                ' calculated.
                If lblYourRalvaren.Text <> "11" Then

                    lblFullResult.Text = "        Wow! That is a Master Number. Your birth Ralvaren is one of the master numbers. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is ( " & "11" & " ) or" & " ( 1+1 = 2)" & " should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married then your birth Ralvaren" & _
                        " which is a ( " & "11" & " )  has enough strength to support the household, you have two choices to use your marrage or master Ralvaren. If you decide to use your LOVE PARTNER Ralvaren then you" & _
                        " should check your Ralvaren’s through the LOVE PARTNER TAB. Adding prefixes or suffixes to a name, or just changing it a bit can make big changes" & _
                        " in life and should be checked. Example:(William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If

            If lblFromBirth.Text = "22" Then
                If lblYourRalvaren.Text <> "22" Then
                    lblFullResult.Text = "        Wow! That is a Master Number. Your birth Ralvaren is one of the master numbers. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is ( " & "22" & " ) or" & " ( 2+2 = 4)" & " should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married then your birth Ralvaren" & _
                        " which is a ( " & "22" & " )  has enough strength to support the household, you have two choices to use your marrage or master Ralvaren. If you decide to use your LOVE PARTNER Ralvaren then you" & _
                        " should check your Ralvaren’s through the LOVE PARTNER TAB. Adding prefixes or suffixes to a name, or just changing it a bit can make big changes" & _
                        " in life and should be checked. Example:(William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If


            If lblFromBirth.Text = "33" Then
                If lblYourRalvaren.Text <> "33" Then
                    lblFullResult.Text = "        Wow! That is a Master Number. Your birth Ralvaren is one of the master numbers. You have a great chance to succeed" & _
                        " in life. Your birth Ralvaren which is ( " & "33" & " ) or" & " ( 3+3 = 6)" & " should be used for setting new business names, any travel or investments, job suitability" & _
                        " and should be matched (date wise) for any significant events or occasions.  Although if you are married then your birth Ralvaren" & _
                        " which is a ( " & "33" & " )  has enough strength to support the household, you have two choices to use your marrage or master Ralvaren. If you decide to use your marriage Ralvaren then you" & _
                        " should check your Ralvaren’s through the LOVE PARTNER TAB. Adding prefixes or suffixes to a name, or just changing it a bit can make big changes" & _
                        " in life and should be checked. Example:(William Henry Gates = 3, William H. Gates = 4)"
                End If
            End If


            ' Runs after the mismatch block for the same birth number. The two conditions exclude
            ' each other, so only one of them writes lblFullResult.
            If lblFromBirth.Text = "11" Then
                If lblYourRalvaren.Text = "11" Then
                    ' Unlike the other messages, the matching-master texts end without the William
                    ' Henry Gates example.
                    lblFullResult.Text = "        Wow! This is an excellent match, Your birth Master Ralvaren matches with your name Master Ralvaren." & _
                                         " Your birth Ralvaren is one of the master numbers. You have a great chance to succeed" & _
                                         " in life. Your birth Ralvaren which is ( " & "11" & " )" & " should be used for setting new business names, any travel or investments, job suitability" & _
                                         " and should be matched (date wise) for any significant events or occasions.  Although if you are married then your birth Ralvaren" & _
                                         " which is a ( " & "11" & " )  has enough strength to support the household, you have two choices to use your marrage or master Ralvaren. If you decide to" & _
                                         " use your marriage Ralvaren then you" & " should check your Ralvaren’s through the LOVE PARTNER TAB."
                End If
            End If

            If lblFromBirth.Text = "22" Then
                If lblYourRalvaren.Text = "22" Then
                    lblFullResult.Text = "        Wow! This is an excellent match, Your birth Master Ralvaren matches with your name Master Ralvaren." & _
                                         " Your birth Ralvaren is one of the master numbers. You have a great chance to succeed" & _
                                         " in life. Your birth Ralvaren which is ( " & "22" & " )" & " should be used for setting new business names, any travel or investments, job suitability" & _
                                         " and should be matched (date wise) for any significant events or occasions.  Although if you are married then your birth Ralvaren" & _
                                         " which is a ( " & "22" & " )  has enough strength to support the household, you have two choices to use your marrage or master Ralvaren. If you decide to" & _
                                         " use your marriage Ralvaren then you" & " should check your Ralvaren’s through the LOVE PARTNER TAB."
                End If
            End If

            If lblFromBirth.Text = "33" Then
                If lblYourRalvaren.Text = "33" Then
                    lblFullResult.Text = "        Wow! This is an excellent match, Your birth Master Ralvaren matches with your name Master Ralvaren." & _
                                         " Your birth Ralvaren is one of the master numbers. You have a great chance to succeed" & _
                                         " in life. Your birth Ralvaren which is ( " & "33" & " )" & " should be used for setting new business names, any travel or investments, job suitability" & _
                                         " and should be matched (date wise) for any significant events or occasions.  Although if you are married then your birth Ralvaren" & _
                                         " which is a ( " & "33" & " )  has enough strength to support the household, you have two choices to use your marrage or master Ralvaren. If you decide to" & _
                                         " use your marriage Ralvaren then you" & " should check your Ralvaren’s through the LOVE PARTNER TAB."
                End If
            End If

            ' Image.FromFile keeps AllFive.jpg open until the image is disposed, so the file
            ' cannot be replaced while it is displayed. The picture it replaces is disposed.
            Dim OldPicture As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromFile(path & "\media/AllFive.jpg")
            ' The old image is disposed only after the new one is assigned, so the picture box
            ' never shows a disposed image. On the first run OldPicture is Nothing, and nothing is
            ' disposed.
            If Not OldPicture Is Nothing Then OldPicture.Dispose()

            ' Combo indexes start at 0, so month index 0 is January and day index 0 is day 1. The
            ' year is the index plus BASEYEAR. An impossible date such as February 30, or a combo
            ' with no selection (index -1), makes the DateTime constructor throw
            ' ArgumentOutOfRangeException. All seven weekdays are handled below, so lblDetail is
            ' always set once the date is built.
            Dim enter As New DateTime(cboYears.SelectedIndex + BASEYEAR, cboMonths.SelectedIndex + 1, cboDays.SelectedIndex + 1)
            'Create new DateTime object referencing selected date.

            Select Case enter.DayOfWeek() 'Select case statement to handle our returned value 
                ' Each case writes the same sentence, with the weekday spelled in capitals between
                ' hyphens, followed by the selected month, day and year texts. The birth and name
                ' numbers are read from their labels, so they show exactly what those labels
                ' display.
                Case DayOfWeek.Sunday
                    lblDetail.Text = " You Were Born On ''  S-U-N-D-A-Y  ''  " & cboMonths.SelectedItem & _
                                     "  " & cboDays.SelectedItem & " , " & cboYears.SelectedItem & _
                                     " Your Birth Ralvaren Is ( " & lblFromBirth.Text & " )  And Your Name Ralvaren Is  ( " & lblYourRalvaren.Text & _
                                     " )" & ". To Find More Information About Your Ralvaren Click On It,  Or Click On The Help Tab For Futher Information. "
                Case DayOfWeek.Monday
                    lblDetail.Text = " You Were Born On ''  M-O-N-D-A-Y  ''  " & cboMonths.SelectedItem & _
                                     "  " & cboDays.SelectedItem & " , " & cboYears.SelectedItem & _
                                     " Your Birth Ralvaren Is ( " & lblFromBirth.Text & " )  And Your Name Ralvaren Is  ( " & lblYourRalvaren.Text & _
                                     " )" & ". To Find More Information About Your Ralvaren Click On It,  Or Click On The Help Tab For Futher Information. "

                Case DayOfWeek.Tuesday
                    lblDetail.Text = " You Were Born On ''  T-U-E-S-D-A-Y  ''  " & cboMonths.SelectedItem & _
                                     "  " & cboDays.SelectedItem & " , " & cboYears.SelectedItem & _
                                     " Your Birth Ralvaren Is ( " & lblFromBirth.Text & " )  And Your Name Ralvaren Is  ( " & lblYourRalvaren.Text & _
                                     " )" & ". To Find More Information About Your Ralvaren Click On It,  Or Click On The Help Tab For Futher Information. "

                Case DayOfWeek.Wednesday
                    lblDetail.Text = " You Were Born On ''  W-E-D-N-E-S-D-A-Y  ''  " & cboMonths.SelectedItem & _
                                     "  " & cboDays.SelectedItem & " , " & cboYears.SelectedItem & _
                                     " Your Birth Ralvaren Is ( " & lblFromBirth.Text & " )  And Your Name Ralvaren Is  ( " & lblYourRalvaren.Text & _
                                     " )" & ". To Find More Information About Your Ralvaren Click On It,  Or Click On The Help Tab For Futher Information. "

                Case DayOfWeek.Thursday
                    lblDetail.Text = " You Were Born On ''  T-H-U-R-S-D-A-Y  ''  " & cboMonths.SelectedItem & _
                                     "  " & cboDays.SelectedItem & " , " & cboYears.SelectedItem & _
                                     " Your Birth Ralvaren Is ( " & lblFromBirth.Text & " )  And Your Name Ralvaren Is  ( " & lblYourRalvaren.Text & _
                                     " )" & ". To Find More Information About Your Ralvaren Click On It,  Or Click On The Help Tab For Futher Information. "

                Case DayOfWeek.Friday
                    lblDetail.Text = " You Were Born On ''  F-R-I-D-A-Y  ''  " & cboMonths.SelectedItem & _
                                     "  " & cboDays.SelectedItem & " , " & cboYears.SelectedItem & _
                                     " Your Birth Ralvaren Is ( " & lblFromBirth.Text & " )  And Your Name Ralvaren Is  ( " & lblYourRalvaren.Text & _
                                     " )" & ". To Find More Information About Your Ralvaren Click On It,  Or Click On The Help Tab For Futher Information. "

                Case DayOfWeek.Saturday
                    lblDetail.Text = " You Were Born On ''  S-A-T-U-R-D-A-Y  ''  " & cboMonths.SelectedItem & _
                                     "  " & cboDays.SelectedItem & " , " & cboYears.SelectedItem & _
                                     " Your Birth Ralvaren Is ( " & lblFromBirth.Text & " )  And Your Name Ralvaren Is  ( " & lblYourRalvaren.Text & _
                                     " )" & ". To Find More Information About Your Ralvaren Click On It,  Or Click On The Help Tab For Futher Information. "


            End Select


            Dim ck2ncd As MatchCollection
            Dim nsck2 As Decimal

            ' None of the three name boxes is written between the first concatenation and this
            ' one, so nresult4 holds the same text as nresult2, including the middle-name spaces
            ' if they were added.
            nresult4 = txtName.Text + txtLastName.Text + txtMI.Text

            ' The vowel total uses the same weights as the full total: A 1, E 5, I 9, O 6, U 3. Y
            ' is not counted here. Running example "Ann" + "Lee": one A and two Es give b = 1 + 10
            ' = 11.
            ck2ncd = Regex.Matches(nresult4, "a")
            ck2ncd = Regex.Matches(nresult4, "a", RegexOptions.IgnoreCase)
            nsck2 = ck2ncd.Count()
            ' This is an assignment, not an addition, so b starts again from the A count on every
            ' click.
            b = (nsck2 * 1)

            ck2ncd = Regex.Matches(nresult4, "e")
            ck2ncd = Regex.Matches(nresult4, "e", RegexOptions.IgnoreCase)
            nsck2 = ck2ncd.Count()
            b = b + (nsck2 * 5)

            ck2ncd = Regex.Matches(nresult4, "i")
            ck2ncd = Regex.Matches(nresult4, "i", RegexOptions.IgnoreCase)
            nsck2 = ck2ncd.Count()
            b = b + (nsck2 * 9)


            ck2ncd = Regex.Matches(nresult4, "o")
            ck2ncd = Regex.Matches(nresult4, "o", RegexOptions.IgnoreCase)
            nsck2 = ck2ncd.Count()
            b = b + (nsck2 * 6)

            ck2ncd = Regex.Matches(nresult4, "u")
            ck2ncd = Regex.Matches(nresult4, "u", RegexOptions.IgnoreCase)
            nsck2 = ck2ncd.Count()
            b = b + (nsck2 * 3)

            Dim Knows4 As Long
            ' b holds a whole number, so Convert.ToInt64 loses nothing.
            Knows4 = Convert.ToInt64(b)
            ' Running example: val2 = 11, which takes the master branch below and shows Soul:(11).
            val2 = Knows4


            ' Both are cleared first, so a stale soul value never stays beside a new name.
            btnAllNumbers3.Text = ""
            lbl3.Text = ""
            Dim soulNum As Integer
            ' soulNum is computed before the If, so the file choice below always has a value, even
            ' though the master branches show val2 directly.
            soulNum = ST.Num2String(Knows4)
            If val2 = 11 Then
                btnAllNumbers3.Text = "Soul:(11)"
                lbl3.Text = "11"
            ElseIf val2 = 22 Then
                btnAllNumbers3.Text = "Soul:(22)"
                lbl3.Text = "22"
            ElseIf val2 = 33 Then
                btnAllNumbers3.Text = "Soul:(33)"
                lbl3.Text = "33"
            Else
                soulNum = ST.Num2String(Knows4)
                btnAllNumbers3.Text = "Soul:(" & soulNum & ")"
                lbl3.Text = soulNum
            End If

            Dim strfile As String
            ' As with the personality file, the master totals are tested on the raw val2 before
            ' soulNum. An exact 11, 22 or 33 picks its own file, and a soulNum outside 1 to 9
            ' loads Data.RTF.
            If val2 = 11 Then
                strfile = path & "\media/Vowel/11.RTF"
            ElseIf val2 = 22 Then
                strfile = path & "\media/Vowel/22.RTF"
            ElseIf val2 = 33 Then
                strfile = path & "\media/Vowel/33.RTF"
            ElseIf soulNum = 1 Then
                strfile = path & "\media/Vowel/1.RTF"
            ElseIf soulNum = 2 Then
                strfile = path & "\media/Vowel/2.RTF"
            ElseIf soulNum = 3 Then
                strfile = path & "\media/Vowel/3.RTF"
            ElseIf soulNum = 4 Then
                strfile = path & "\media/Vowel/4.RTF"
            ElseIf soulNum = 5 Then
                strfile = path & "\media/Vowel/5.RTF"
            ElseIf soulNum = 6 Then
                strfile = path & "\media/Vowel/6.RTF"
            ElseIf soulNum = 7 Then
                strfile = path & "\media/Vowel/7.RTF"
            ElseIf soulNum = 8 Then
                strfile = path & "\media/Vowel/8.RTF"
            ElseIf soulNum = 9 Then
                strfile = path & "\media/Vowel/9.RTF"
            Else
                strfile = path & "\media/Vowel/Data.RTF"

            End If


            Dim decrKey2() As Byte = GetKeyByteArray("tazani85")
            Dim DecrInitVct2() As Byte = GetKeyByteArray("tazani85")


            ' Uses the same decrypt, load and delete order as the consonant file, with its own
            ' 20.RTF inside the Vowel folder.
            EncryptOrDecryptFile(strfile, path & "\media/Vowel/20.RTF", decrKey2, DecrInitVct2, CryptoAction.actionDecrypt)
            ' RichTex2front receives the vowel reading. LoadFile runs before the delete, so the
            ' box keeps its contents after the temporary file is gone.
            RichTex2front.LoadFile(path & "\media/Vowel/20.RTF")
            System.IO.File.Delete(path & "\media/Vowel/20.RTF")


            ' Returns before the destiny file, the maturity number and all the number buttons when
            ' the name label is blank. The soul and personality panels have already been filled by
            ' this point.
            If lblYourRalvaren.Text = "" Then Exit Sub


            ' strfile3 is chosen from the text of lblYourRalvaren, so the destiny file follows
            ' exactly the number the user sees in that label.
            Dim strfile3 As String
            ' The label text is compared with a number, so it is converted to Double first. Text
            ' that is not numeric would throw InvalidCastException, which the empty check above
            ' prevents for the blank case.
            If lblYourRalvaren.Text = 11 Then
                strfile3 = path & "\media/Destiny/11.RTF"
            ElseIf lblYourRalvaren.Text = 22 Then
                strfile3 = path & "\media/Destiny/22.RTF"

            ElseIf lblYourRalvaren.Text = 33 Then
                strfile3 = path & "\media/Destiny/33.RTF"
            ElseIf lblYourRalvaren.Text = 1 Then
                ' Plain digits 1 to 9 each pick their own destiny file. Any other label text that
                ' still converts to a number, such as 24, loads Data.RTF.
                strfile3 = path & "\media/Destiny/1.RTF"
            ElseIf lblYourRalvaren.Text = 2 Then
                strfile3 = path & "\media/Destiny/2.RTF"
            ElseIf lblYourRalvaren.Text = 3 Then
                strfile3 = path & "\media/Destiny/3.RTF"
            ElseIf lblYourRalvaren.Text = 4 Then
                strfile3 = path & "\media/Destiny/4.RTF"
            ElseIf lblYourRalvaren.Text = 5 Then
                strfile3 = path & "\media/Destiny/5.RTF"
            ElseIf lblYourRalvaren.Text = 6 Then
                strfile3 = path & "\media/Destiny/6.RTF"
            ElseIf lblYourRalvaren.Text = 7 Then
                strfile3 = path & "\media/Destiny/7.RTF"
            ElseIf lblYourRalvaren.Text = 8 Then
                strfile3 = path & "\media/Destiny/8.RTF"
            ElseIf lblYourRalvaren.Text = 9 Then
                strfile3 = path & "\media/Destiny/9.RTF"
            Else
                strfile3 = path & "\media/Destiny/Data.RTF"
            End If

            Dim decrKey1() As Byte = GetKeyByteArray("tazani85")
            Dim DecrInitVct1() As Byte = GetKeyByteArray("tazani85")


            ' The temporary 20.RTF sits in the Destiny folder, away from the other categories'
            ' temporary files.
            EncryptOrDecryptFile(strfile3, path & "\media/Destiny/20.RTF", decrKey1, DecrInitVct1, CryptoAction.actionDecrypt)
            ' RichTex4front gets the destiny reading. At this point the personality, soul and
            ' destiny panels are all filled, and the maturity panel comes next.
            RichTex4front.LoadFile(path & "\media/Destiny/20.RTF")
            System.IO.File.Delete(path & "\media/Destiny/20.RTF")

            ' CInt on an empty or non-numeric birth label throws InvalidCastException, after the
            ' three panels above have already been loaded. Two master numbers also add normally:
            ' 11 + 22 gives 33.
            Dim ness As Integer
            ' The maturity number adds the birth and name numbers: birth 5 and name 7 give 12,
            ' birth 11 and name 4 give 15.
            ness = CInt(lblFromBirth.Text) + CInt(lblYourRalvaren.Text)

            Dim nuni As String
            ' The sum is turned into text so its digits can be counted one pattern at a time and
            ' compared with the listed totals.
            nuni = CStr(ness)

            Dim ck3ncd As MatchCollection
            Dim nsck3 As Decimal
            Dim Knows5 As Long
            ' Sums the digits of nuni into d. For "12" that is 1 + 2 = 3. A digit 0 adds nothing.
            ' d is reused here and is reset by this assignment, so the name's S to Z total no
            ' longer applies.
            ck3ncd = Regex.Matches(nuni, "1")
            ck3ncd = Regex.Matches(nuni, "1", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            ' Example "29": one 2 and one 9 give d = 2 + 9 = 11. "29" is also one of the listed
            ' totals that take the 11 branch below.
            d = nsck3 * 1


            ck3ncd = Regex.Matches(nuni, "2")
            ck3ncd = Regex.Matches(nuni, "2", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            d = d + (nsck3 * 2)


            ck3ncd = Regex.Matches(nuni, "3")
            ck3ncd = Regex.Matches(nuni, "3", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            d = d + (nsck3 * 3)


            ck3ncd = Regex.Matches(nuni, "4")
            ck3ncd = Regex.Matches(nuni, "4", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            d = d + (nsck3 * 4)

            ck3ncd = Regex.Matches(nuni, "5")
            ck3ncd = Regex.Matches(nuni, "5", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            d = d + (nsck3 * 5)


            ck3ncd = Regex.Matches(nuni, "6")
            ck3ncd = Regex.Matches(nuni, "6", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            d = d + (nsck3 * 6)


            ck3ncd = Regex.Matches(nuni, "7")
            ck3ncd = Regex.Matches(nuni, "7", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            d = d + (nsck3 * 7)


            ck3ncd = Regex.Matches(nuni, "8")
            ck3ncd = Regex.Matches(nuni, "8", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            d = d + (nsck3 * 8)


            ck3ncd = Regex.Matches(nuni, "9")
            ck3ncd = Regex.Matches(nuni, "9", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()
            ' Example "18", from birth 9 and name 9: one 1 and one 8 give d = 9, which reaches
            ' ST.Num2String as Knows5.
            d = d + (nsck3 * 9)


            ck3ncd = Regex.Matches(nuni, "11")
            ck3ncd = Regex.Matches(nuni, "11", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()


            ck3ncd = Regex.Matches(nuni, "22")
            ck3ncd = Regex.Matches(nuni, "22", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()


            ck3ncd = Regex.Matches(nuni, "33")
            ck3ncd = Regex.Matches(nuni, "33", RegexOptions.IgnoreCase)
            nsck3 = ck3ncd.Count()

            ' d is a whole-number digit sum, for example 3 for "12".
            Knows5 = Convert.ToInt64(d)
            ' The maturity label and button are emptied before the branch below writes them, so no
            ' earlier run's maturity can remain.
            lbl5.Text = ""
            btnAllNumbers5.Text = ""
            Dim maturityNum As Integer
            ' maturityNum is set before the If, so both the Else branch and the file choice below
            ' can use it.
            maturityNum = ST.Num2String(Knows5)
            ' The totals listed after 11 are the ones whose digits add to 11: 29, 38, and so on up
            ' to 92. nuni is a String, so each test converts it to a number before comparing.
            If nuni = 11 Or nuni = 29 Or nuni = 38 Or nuni = 47 Or nuni = 56 Or nuni = 65 Or nuni = 74 Or nuni = 83 Or nuni = 92 Then
                ' Example: birth 6 with name 5 gives "11", and birth 22 with name 7 gives "29".
                ' Both show Maturity:(11).
                btnAllNumbers5.Text = "Maturity:(11)"
                lbl5.Text = "11"

            ElseIf nuni = 22 Then
                ' Birth 11 with name 11 gives "22", which is shown as Maturity:(22) even though
                ' its digit sum d is 4.
                btnAllNumbers5.Text = "Maturity:(22)"
                lbl5.Text = "22"

            ElseIf nuni = 33 Then
                btnAllNumbers5.Text = "Maturity:(33)"
                lbl5.Text = "33"
            Else
                ' Any other total, such as "18" from birth 9 and name 9, shows the ST.Num2String
                ' result in both the label and the caption.
                lbl5.Text = CStr(maturityNum)
                btnAllNumbers5.Text = "Maturity:(" & maturityNum & ")"

            End If

            Dim strfile4 As String

            ' The file choice tests nuni against the same totals as the label above. Any other
            ' value falls through to maturityNum.
            If nuni = 11 Or nuni = 29 Or nuni = 38 Or nuni = 47 Or nuni = 56 Or nuni = 65 Or nuni = 74 Or nuni = 83 Or nuni = 92 Then
                strfile4 = path & "\media/Maturity/11.RTF"
            ElseIf nuni = 22 Then
                strfile4 = path & "\media/Maturity/22.RTF"
            ElseIf nuni = 33 Then
                strfile4 = path & "\media/Maturity/33.RTF"
            ElseIf maturityNum = 1 Then
                ' maturityNum is reached only when nuni is none of the listed totals. A value
                ' outside 1 to 9 loads Data.RTF.
                strfile4 = path & "\media/Maturity/1.RTF"
            ElseIf maturityNum = 2 Then
                strfile4 = path & "\media/Maturity/2.RTF"
            ElseIf maturityNum = 3 Then
                strfile4 = path & "\media/Maturity/3.RTF"
            ElseIf maturityNum = 4 Then
                strfile4 = path & "\media/Maturity/4.RTF"
            ElseIf maturityNum = 5 Then
                strfile4 = path & "\media/Maturity/5.RTF"
            ElseIf maturityNum = 6 Then
                strfile4 = path & "\media/Maturity/6.RTF"
            ElseIf maturityNum = 7 Then
                strfile4 = path & "\media/Maturity/7.RTF"
            ElseIf maturityNum = 8 Then
                strfile4 = path & "\media/Maturity/8.RTF"
            ElseIf maturityNum = 9 Then
                strfile4 = path & "\media/Maturity/9.RTF"
            Else
                strfile4 = path & "\media/Maturity/Data.RTF"
            End If

            Dim decrKey() As Byte = GetKeyByteArray("tazani85")
            Dim DecrInitVct() As Byte = GetKeyByteArray("tazani85")

            ' The temporary 20.RTF sits in the Maturity folder. It is deleted right after loading,
            ' like the others.
            EncryptOrDecryptFile(strfile4, path & "\media/Maturity/20.RTF", decrKey, DecrInitVct, CryptoAction.actionDecrypt)
            ' RichTex5front gets the maturity reading. Each of the four categories uses its own
            ' folder and temporary file, so one load never overwrites another's temporary file.
            RichTex5front.LoadFile(path & "\media/Maturity/20.RTF")
            System.IO.File.Delete(path & "\media/Maturity/20.RTF")

            ' The birth and destiny buttons show the label texts exactly as they are, master
            ' numbers included.
            btnAllNumbers.Text = "Birth:(" & lblFromBirth.Text & ")"

            ' These two captions take the label texts directly. The soul, personality and maturity
            ' captions were built earlier from their totals.
            btnAllNumbers2.Text = "Destiny:(" & lblYourRalvaren.Text & ")"

            ' Moving Buttonsize into Panel2 makes the location relative to Panel2, so (0, 2) is
            ' its top left corner.
            Buttonsize.Parent = Panel2
            Buttonsize.Location = New Point(0, 2)

            ' The number buttons become visible only when a run gets this far, after every caption
            ' has been written.
            btnAllNumbers.Show()

            btnAllNumbers2.Show()

            btnAllNumbers3.Show()

            btnAllNumbers4.Show()

            btnAllNumbers5.Show()

            Buttonsize.Text = "<"
            Buttonsize.ForeColor = Color.DodgerBlue
            Buttonsize.BackColor = Color.White
            ' BringToFront puts Buttonsize above the other controls in Panel2, so the number
            ' buttons do not cover it.
            Buttonsize.BringToFront()

            ' btnclickpic is enabled and shown only at the end of a full run, after PictureBox1
            ' has its new image.
            btnclickpic.Enabled = True

            ' lblZodiac2 is hidden again, the same state the click set at its start, while
            ' PictureBox1 is shown with the image loaded above.
            lblZodiac2.Visible = False
            PictureBox1.Visible = True
            btnclickpic.Visible = True


            ' lbl1 and lbl2 mirror the birth and name numbers after all their texts have been set.
            lbl1.Text = lblFromBirth.Text
            lbl2.Text = lblYourRalvaren.Text

            ' These labels and lbl1 to lbl5 are made visible only on a full run. A click that
            ' stops early leaves their visibility as it was.
            lblMarriageZodiac.Visible = True
            lblBirthAakadra.Visible = True
            lblClickPic.Visible = True

            lbl1.Visible = True
            lbl2.Visible = True
            lbl3.Visible = True
            lbl4.Visible = True
            lbl5.Visible = True

            btnAllNumbers.Show()
            btnAllNumbers2.Show()
            btnAllNumbers3.Show()
            btnAllNumbers4.Show()
            btnAllNumbers5.Show()
            Buttonsize.Show()
            ' The status bar text is cleared as the last step of a full calculation. Clicks that
            ' stop early leave it unchanged.
            StatusBar1.Text = ""
        End If

    End Sub
End Class
