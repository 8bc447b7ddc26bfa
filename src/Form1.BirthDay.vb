' Handles a change of the selected day by computing a birth number and choosing a sign picture and
' description. The day string TD comes from cboDays, while TM and TY are read as this handler
' finds them. Each string is reduced to the sum of its digits by counting regex matches for each
' digit 1 to 9. The month and day sums go through ST.Num2String and CInt and are added to the raw
' year sum to pick the text shown in lblFromBirth. After hiding the result controls and calling
' firstlblFullResult, 24 independent month and day tests run in order, and the last one that
' matches sets the picture and texts.
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " View Code "
    ''' <summary>
    ''' Every selection change recomputes everything from scratch: labels are cleared first, so a
    ''' month that matches no sign block leaves lblMarriageZodiac and txtZodiac empty instead of
    ''' showing the previous sign.
    ''' </summary>
    Private Sub cboDays_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDays.SelectedIndexChanged
        ' Both result controls get the same orange (R 255, G 128, B 0) on every change, whatever
        ' colour other code may have set before.
        lblFromBirth.ForeColor = Color.FromArgb(255, 128, 0)
        txtZodiac.ForeColor = Color.FromArgb(255, 128, 0)
        ' TD is the only one of the three date fields set here, and it is set before GetDay reads
        ' it below, so the day sum always uses the newly selected item.
        TD = cboDays.SelectedItem
        lblDetail.ResetText()
        ' lblBirthAakadra stays hidden for the rest of this handler even though its text is
        ' rewritten below.
        lblBirthAakadra.Visible = False
        lblMarriageZodiac.ResetText()
        txtZodiac.ResetText()
        lblYourRalvaren.ResetText()

        'stringth
        Dim GetMonth As String = TM
        ' The month's digit sum is built by counting each digit's occurrences and weighting the
        ' count by the digit. Only the last Matches call on each variable feeds the sum.
        ' Characters other than 1 to 9, including 0, add nothing. An empty TM gives 0.
        Dim MMonth As MatchCollection
        MMonth = Regex.Matches(GetMonth, "1")
        MMonth = Regex.Matches(GetMonth, "1", RegexOptions.IgnoreCase)
        Dim MMonth2 As MatchCollection
        MMonth2 = Regex.Matches(GetMonth, "2")
        MMonth2 = Regex.Matches(GetMonth, "2", RegexOptions.IgnoreCase)
        Dim MMonth3 As MatchCollection
        MMonth3 = Regex.Matches(GetMonth, "3")
        MMonth3 = Regex.Matches(GetMonth, "3", RegexOptions.IgnoreCase)
        Dim MMonth4 As MatchCollection
        MMonth4 = Regex.Matches(GetMonth, "4")
        MMonth4 = Regex.Matches(GetMonth, "4", RegexOptions.IgnoreCase)
        Dim MMonth5 As MatchCollection
        MMonth5 = Regex.Matches(GetMonth, "5")
        MMonth5 = Regex.Matches(GetMonth, "5", RegexOptions.IgnoreCase)
        Dim MMonth6 As MatchCollection
        MMonth6 = Regex.Matches(GetMonth, "6")
        MMonth6 = Regex.Matches(GetMonth, "6", RegexOptions.IgnoreCase)
        Dim MMonth7 As MatchCollection
        MMonth7 = Regex.Matches(GetMonth, "7")
        MMonth7 = Regex.Matches(GetMonth, "7", RegexOptions.IgnoreCase)
        Dim MMonth8 As MatchCollection
        MMonth8 = Regex.Matches(GetMonth, "8")
        MMonth8 = Regex.Matches(GetMonth, "8", RegexOptions.IgnoreCase)
        Dim MMonth9 As MatchCollection
        MMonth9 = Regex.Matches(GetMonth, "9")
        MMonth9 = Regex.Matches(GetMonth, "9", RegexOptions.IgnoreCase)

        Dim decMonth As Decimal

        ' Worked case: TM "12" has one "1" and one "2", so decMonth = 1*1 + 1*2 = 3. For "10",
        ' only the 1 counts, giving 1.
        decMonth = (MMonth2.Count * 2) + (MMonth3.Count * 3) + (MMonth.Count * 1) + (MMonth4.Count * 4) + (MMonth5.Count * 5) + (MMonth6.Count * 6) + (MMonth7.Count * 7) + (MMonth8.Count * 8) + (MMonth9.Count * 9)
        Dim I64Month As Int64
        ' decMonth is always a whole number, since it is built only from integer counts times
        ' digits, so this conversion does not round anything.
        I64Month = Convert.ToInt64(decMonth)
        Dim MyMonth As Int32
        ' The sum is turned into text by ST.Num2String and parsed back with CInt. If that text is
        ' not numeric, CInt throws InvalidCastException and the handler stops before any label
        ' below is written.
        MyMonth = CInt(ST.Num2String(I64Month))

        'stringti
        Dim GetDay As String = TD

        ' Same digit counting as for the month, applied to the day text. A day of "29" gives 2 + 9
        ' = 11 and "7" gives 7.
        Dim NDay As MatchCollection
        NDay = Regex.Matches(GetDay, "1")
        NDay = Regex.Matches(GetDay, "1", RegexOptions.IgnoreCase)
        Dim NDay2 As MatchCollection
        NDay2 = Regex.Matches(GetDay, "2")
        NDay2 = Regex.Matches(GetDay, "2", RegexOptions.IgnoreCase)
        Dim NDay3 As MatchCollection
        NDay3 = Regex.Matches(GetDay, "3")
        NDay3 = Regex.Matches(GetDay, "3", RegexOptions.IgnoreCase)
        Dim NDay4 As MatchCollection
        NDay4 = Regex.Matches(GetDay, "4")
        NDay4 = Regex.Matches(GetDay, "4", RegexOptions.IgnoreCase)
        Dim NDay5 As MatchCollection
        NDay5 = Regex.Matches(GetDay, "5")
        NDay5 = Regex.Matches(GetDay, "5", RegexOptions.IgnoreCase)
        Dim NDay6 As MatchCollection
        NDay6 = Regex.Matches(GetDay, "6")
        NDay6 = Regex.Matches(GetDay, "6", RegexOptions.IgnoreCase)
        Dim NDay7 As MatchCollection
        NDay7 = Regex.Matches(GetDay, "7")
        NDay7 = Regex.Matches(GetDay, "7", RegexOptions.IgnoreCase)
        Dim NDay8 As MatchCollection
        NDay8 = Regex.Matches(GetDay, "8")
        NDay8 = Regex.Matches(GetDay, "8", RegexOptions.IgnoreCase)
        Dim NDay9 As MatchCollection
        NDay9 = Regex.Matches(GetDay, "9")
        NDay9 = Regex.Matches(GetDay, "9", RegexOptions.IgnoreCase)


        Dim decDay As Decimal

        ' Worked case: GetDay "23" gives one "2" and one "3", so decDay = 2 + 3 = 5.
        decDay = (NDay2.Count * 2) + (NDay3.Count * 3) + (NDay.Count * 1) + (NDay4.Count * 4) + (NDay5.Count * 5) + (NDay6.Count * 6) + (NDay7.Count * 7) + (NDay8.Count * 8) + (NDay9.Count * 9)
        Dim I64Day As Int64
        I64Day = Convert.ToInt64(decDay)
        Dim MyDay As Int32
        ' MyDay goes through the same ST.Num2String and CInt round trip as MyMonth, so it fails in
        ' the same way on non-numeric text.
        MyDay = CInt(ST.Num2String(I64Day))

        'stringyr
        Dim Birthyear As String = TY

        ' The year is reduced in the same way. For "1987", the counts of 1, 9, 8 and 7 are each 1,
        ' so the weighted sum is 1 + 9 + 8 + 7 = 25.
        Dim Myear As MatchCollection
        Myear = Regex.Matches(Birthyear, "1")
        Myear = Regex.Matches(Birthyear, "1", RegexOptions.IgnoreCase)
        Dim Myear2 As MatchCollection
        Myear2 = Regex.Matches(Birthyear, "2")
        Myear2 = Regex.Matches(Birthyear, "2", RegexOptions.IgnoreCase)
        Dim Myear3 As MatchCollection
        Myear3 = Regex.Matches(Birthyear, "3")
        Myear3 = Regex.Matches(Birthyear, "3", RegexOptions.IgnoreCase)
        Dim Myear4 As MatchCollection
        Myear4 = Regex.Matches(Birthyear, "4")
        Myear4 = Regex.Matches(Birthyear, "4", RegexOptions.IgnoreCase)
        Dim Myear5 As MatchCollection
        Myear5 = Regex.Matches(Birthyear, "5")
        Myear5 = Regex.Matches(Birthyear, "5", RegexOptions.IgnoreCase)
        Dim Myear6 As MatchCollection
        Myear6 = Regex.Matches(Birthyear, "6")
        Myear6 = Regex.Matches(Birthyear, "6", RegexOptions.IgnoreCase)
        Dim Myear7 As MatchCollection
        Myear7 = Regex.Matches(Birthyear, "7")
        Myear7 = Regex.Matches(Birthyear, "7", RegexOptions.IgnoreCase)
        Dim Myear8 As MatchCollection
        Myear8 = Regex.Matches(Birthyear, "8")
        Myear8 = Regex.Matches(Birthyear, "8", RegexOptions.IgnoreCase)
        Dim Myear9 As MatchCollection
        Myear9 = Regex.Matches(Birthyear, "9")
        Myear9 = Regex.Matches(Birthyear, "9", RegexOptions.IgnoreCase)


        Dim decBirthYear As Decimal

        ' decBirthYear, not the converted MyBirthYear, is the value added into Right below.
        decBirthYear = (Myear2.Count * 2) + (Myear3.Count * 3) + (Myear.Count * 1) + (Myear4.Count * 4) + (Myear5.Count * 5) + (Myear6.Count * 6) + (Myear7.Count * 7) + (Myear8.Count * 8) + (Myear9.Count * 9)
        Dim I64BirthYear As Int64
        I64BirthYear = Convert.ToInt64(decBirthYear)
        Dim MyBirthYear As Int32
        Dim NewBirthyear As String
        ' The year sum also goes through ST.Num2String and CInt. A non-numeric result throws here
        ' even though MyBirthYear is not used in Right.
        NewBirthyear = ST.Num2String(I64BirthYear)
        MyBirthYear = CInt(NewBirthyear)

#Region "mythatlast"
        'mythatlast

        Dim Mineas As Int32

        ' Mineas adds the month and day values after the ST.Num2String round trip. With MyMonth 3
        ' and MyDay 2 it is 5.
        Mineas = MyMonth + MyDay
        Dim Right As Int32
        ' The year term is the raw digit sum decBirthYear, which is Decimal and is converted to
        ' Int32 on assignment. With MyMonth 3, MyDay 2 and year "1987", Right = 3 + 2 + 25 = 30.
        Right = Mineas + decBirthYear

        ' The first branch catches 11 and every two-digit value whose digits add to 11 (29 is 2+9,
        ' 38 is 3+8, up to 92 is 9+2), and all of them show "11". Or evaluates every comparison,
        ' which only costs time. The existing example Right = 30 matches none of the three
        ' branches and reaches the Else.
        If (Right = 11 Or Right = 29 Or Right = 38 Or Right = 47 Or Right = 56 Or Right = 65 Or Right = 74 Or Right = 83 Or Right = 92) Then

            ' The text is the fixed string "11", not Right itself, so 47 and 11 display the same
            ' way.
            lblFromBirth.Text = "11"
            lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        ElseIf (Right = 22) Then
            ' Only an exact 22 reaches this branch. Other totals that reduce toward 22 fall
            ' through to the Else.
            lblFromBirth.Text = "22"
            lblBirthAakadra.Text = "This Birth Ralvaren the Master Number. > > >"
        ElseIf (Right = 33) Then
            ' Only an exact 33 reaches this branch, as with 22 above.
            lblFromBirth.Text = "33"

            lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        Else
            ' Right is an Int32 passed to the same ST.Num2String used for the three digit sums,
            ' and its returned text is shown without further parsing, so no CInt failure can occur
            ' here.
            lblFromBirth.Text = ST.Num2String(Right)
            lblBirthAakadra.Text = "The Ralvaren From Birth Is > >>"
        End If
#End Region
        ' These controls are hidden every time the day changes, so output from an earlier
        ' selection is not left showing beside the new number.
        lblClickPic.Visible = False
        lblClickPicture.Visible = False

        ' All five btnAllNumbers buttons and Buttonsize are hidden together, so the button area is
        ' empty after each day change.
        btnAllNumbers.Hide()
        btnAllNumbers2.Hide()
        btnAllNumbers3.Hide()
        btnAllNumbers4.Hide()
        btnAllNumbers5.Hide()
        Buttonsize.Hide()

        ' PictureBox1 is hidden before a new image may be assigned below, so the sign picture is
        ' loaded but not shown by this handler.
        PictureBox1.Visible = False

        lblZodiac2.Visible = False


        ' firstlblFullResult runs after lblFromBirth and lblBirthAakadra have their new text, and
        ' before the sign blocks change lblMarriageZodiac and txtZodiac.
        Call firstlblFullResult()

        ' lblMarriageZodiac is hidden while its text is still rewritten below and then copied to
        ' lblZodiac2.
        lblMarriageZodiac.Visible = False

        Me.btnclickpic.Visible = False

        ' The five numbered labels are hidden together, as with the buttons above.
        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False

        ' The picture a sign block replaces is disposed after the last block.
        Dim OldPicture As Image = PictureBox1.Image
        ' The 24 sign blocks are separate If statements, not one ElseIf chain, so every block is
        ' tested and a later match overwrites an earlier one. With no month selected, SelectedItem
        ' is Nothing, which in this late-bound comparison equals no month name, so no block runs.
        ' The image then stays as it was, and the texts stay cleared.
        If cboMonths.SelectedItem = "March" Then
            ' SelectedItem is an Object, so comparing it with a number is late-bound. A text item
            ' such as "5" is converted to a number before the comparison.
            If cboDays.SelectedItem <= 19 Then
                ' Image.FromFile throws if the file under path is missing or unreadable. The
                ' exception leaves this handler, and the disposal of the old picture at the end is
                ' skipped.
                PictureBox1.Image = Image.FromFile(path + "\media/Pisces.jpg")
                lblMarriageZodiac.Text = "PISCES"
                txtZodiac.Text = "Pisces (Feb. 18 -- Mar. 19):  Sensitive, imaginative, multitalented, multifaceted, intuitive, compassionate, people oriented, sympathetic, receptive, big-hearted, generous,  but can be escapist, unpredictable, irrational, gullible, passive, indecisive, weak, uncertain, clueless, vague, lethargic, vindictive, lazy, self-indulgent ."
            End If
        Else
        End If
        ' February is split by two blocks: 18 and above gives Pisces, 17 and below gives Aquarius.
        ' Each day matches exactly one of them.
        If cboMonths.SelectedItem = "February" Then
            If cboDays.SelectedItem >= 18 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Pisces.jpg")
                lblMarriageZodiac.Text = "PISCES"
                txtZodiac.Text = "Pisces (Feb. 18 -- Mar. 19):  Sensitive, imaginative, multitalented, multifaceted, intuitive, compassionate, people oriented, sympathetic, receptive, big-hearted, generous,  but can be escapist, unpredictable, irrational, gullible, passive, indecisive, weak, uncertain, clueless, vague, lethargic, vindictive, lazy, self-indulgent ."

            End If
        Else
        End If
        ' This block and the February block above test the same month with complementary day
        ' ranges, so their order does not matter.
        If cboMonths.SelectedItem = "February" Then
            If cboDays.SelectedItem <= 17 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aquarius.jpg")
                lblMarriageZodiac.Text = "AQUARIUS"
                txtZodiac.Text = "Aquarius (Jan. 20 -- Feb. 17):  Progressive, original, idealist, altruistic, issue-oriented, charismatic, up-to-date, visionary, humanitarian, personable, imaginative, generous, inspiring, practical, congenial, casual, open-minded, amiable, inventive, off-beat, but can be rebellious, eccentric, thoughtlessness, contrarian, childish, aloof, uninvolved, obstinate, antisocial, unconventional, impressionable . "
            End If
        Else
        End If
        ' January 20 and later gives Aquarius, and January 19 and earlier gives Capricorn in the
        ' next block, with no overlap.
        If cboMonths.SelectedItem = "January" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aquarius.jpg")
                lblMarriageZodiac.Text = "AQUARIUS"
                txtZodiac.Text = "Aquarius (Jan. 20 -- Feb. 17):  Progressive, original, idealist, altruistic, issue-oriented, charismatic, up-to-date, visionary, humanitarian, personable, imaginative, generous, inspiring, practical, congenial, casual, open-minded, amiable, inventive, off-beat, but can be rebellious, eccentric, thoughtlessness, contrarian, childish, aloof, uninvolved, obstinate, antisocial, unconventional, impressionable . "
            End If
        Else
        End If
        If cboMonths.SelectedItem = "January" Then
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Capricorn.jpg")
                lblMarriageZodiac.Text = "CAPRICORN"
                txtZodiac.Text = "Capricorn (Dec. 22 -- Jan. 19):  Determined, single-minded, directed, serious, productive, competitive, ambitious, patient, industrious,  tenacious, conservative, strong, planning, a natural leader, self-disciplined, cool, reserved, dignified, authoritative, organized, goal-oriented,  workaholic, responsible, relentless, traditional, goal-oriented, but can be rigid, egocentric, opportunistic, ruthless, thrifty, stingy,  pessimistic, repressed."
            End If
        Else
        End If
        ' December splits at 22 and 21: Capricorn from the 22nd, Sagittarius up to the 21st.
        If cboMonths.SelectedItem = "December" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Capricorn.jpg")
                lblMarriageZodiac.Text = "CAPRICORN"
                txtZodiac.Text = "Capricorn (Dec. 22 -- Jan. 19):  Determined, single-minded, directed, serious, productive, competitive, ambitious, patient, industrious,  tenacious, conservative, strong, planning, a natural leader, self-disciplined, cool, reserved, dignified, authoritative, organized, goal-oriented,  workaholic, responsible, relentless, traditional, goal-oriented, but can be rigid, egocentric, opportunistic, ruthless, thrifty, stingy,  pessimistic, repressed."
            End If
        Else
        End If
        If cboMonths.SelectedItem = "December" Then
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Sagittarius.jpg")
                lblMarriageZodiac.Text = "SAGITTARIUS"
                txtZodiac.Text = "Sagittarius (Nov. 22 -- Dec. 21):  Independent, honest, optimistic, friendly, driven, freewheeling, free spirit, good-humored, casual, forthright, philosophical, restless, un-inhibited, , adventurous, intuitive,  but can be self-righteous, rebellious, irresponsible, careless, inaccurate, superficial, impulsive, outspoken, candid."

            End If
        Else
        End If
        ' November splits at 22 and 21: Sagittarius from the 22nd, Scorpio up to the 21st.
        If cboMonths.SelectedItem = "November" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Sagittarius.jpg")
                lblMarriageZodiac.Text = "SAGITTARIUS"
                txtZodiac.Text = "Sagittarius (Nov. 22 -- Dec. 21):  Independent, honest, optimistic, friendly, driven, freewheeling, free spirit, good-humored, casual, forthright, philosophical, restless, un-inhibited, , adventurous, intuitive,  but can be self-righteous, rebellious, irresponsible, careless, inaccurate, superficial, impulsive, outspoken, candid."
            End If
        Else
        End If
        If cboMonths.SelectedItem = "November" Then
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Scorpio.jpg")
                lblMarriageZodiac.Text = "SCORPIO"
                txtZodiac.Text = "Scorpio (Oct. 23 -- Nov. 21):  Passionate, vibrant, magnetic, perceptive, emotional, sensual, alert, willful, determined, resourceful, purposeful, directed, dominant, ambitious, fearless, committed, intense,  but can be obsessive, extreme, vengeful, jealous, spiteful, unforgiving, bully, menacing, possessive, arrogant. "
            End If
        Else
        End If
        ' October splits at 23 and 22: Scorpio from the 23rd, Libra up to the 22nd.
        If cboMonths.SelectedItem = "October" Then
            If cboDays.SelectedItem >= 23 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Scorpio.jpg")
                lblMarriageZodiac.Text = "SCORPIO"
                txtZodiac.Text = "Scorpio (Oct. 23 -- Nov. 21):  Passionate, vibrant, magnetic, perceptive, emotional, sensual, alert, willful, determined, resourceful, purposeful, directed, dominant, ambitious, fearless, committed, intense,  but can be obsessive, extreme, vengeful, jealous, spiteful, unforgiving, bully, menacing, possessive, arrogant. "
            End If
        Else
        End If
        If cboMonths.SelectedItem = "October" Then
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Libra.jpg")
                lblMarriageZodiac.Text = "LIBRA"
                txtZodiac.Text = "Libra (Sep. 22 -- Oct. 22):  Cosmopolitan, refined, amiable, sociable, happy, generous, realistic, charming, gracious, affectionate,  balanced,  diplomatic, easy-going, elegant, charming, flirtatious, committed, objective but can be indecisive, emotionally complex, vague, dependent, distant, argumentative, depressed, exhausted, materialistic, superficial, self-indulgent, easily-offended. "
            End If
        Else
        End If
        ' September splits at 22 and 21: Libra from the 22nd, Virgo up to the 21st.
        If cboMonths.SelectedItem = "September" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Libra.jpg")
                lblMarriageZodiac.Text = "LIBRA"
                txtZodiac.Text = "Libra (Sep. 22 -- Oct. 22):  Cosmopolitan, refined, amiable, sociable, happy, generous, realistic, charming, gracious, affectionate,  balanced,  diplomatic, easy-going, elegant, charming, flirtatious, committed, objective but can be indecisive, emotionally complex, vague, dependent, distant, argumentative, depressed, exhausted, materialistic, superficial, self-indulgent, easily-offended. "
            End If
        Else
        End If
        If cboMonths.SelectedItem = "September" Then
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Virgo.jpg")
                lblMarriageZodiac.Text = "VIRGO"
                txtZodiac.Text = "Virgo (Aug. 23 -- Sep. 21):  Analytical, rational, fair, methodical, talented, planner, hardworking, discriminating, tasteful, motivated, reserved, intelligent, creative, orderly, structured,  but can be critical, rigid, sarcastic, snobbish, narrow-minded. "
            End If
        Else
        End If
        ' August splits at 23 and 22: Virgo from the 23rd, Leo up to the 22nd.
        If cboMonths.SelectedItem = "August" Then
            If cboDays.SelectedItem >= 23 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Virgo.jpg")
                lblMarriageZodiac.Text = "VIRGO"
                txtZodiac.Text = "Virgo (Aug. 23 -- Sep. 21):  Analytical, rational, fair, methodical, talented, planner, hardworking, discriminating, tasteful, motivated, reserved, intelligent, creative, orderly, structured,  but can be critical, rigid, sarcastic, snobbish, narrow-minded. "
            End If
        Else
        End If
        If cboMonths.SelectedItem = "August" Then
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Leo.jpg")
                lblMarriageZodiac.Text = "LEO"
                txtZodiac.Text = "Leo (July 22 -- Aug. 22):  Outgoing, warm, friendly, generous, loyal, likable, entertaining, likes attention, confident, cherrful, creative, strong-willed, charismatic, proud, extrovert, but can be demanding, dogmatic, controlling, afraid of rejection. "
            End If
        Else
        End If
        ' For July, this Leo test (22 and above) and the Cancer test below (22 and below) both
        ' accept day 22.
        If cboMonths.SelectedItem = "July" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Leo.jpg")
                lblMarriageZodiac.Text = "LEO"
                txtZodiac.Text = "Leo (July 22 -- Aug. 22):  Outgoing, warm, friendly, generous, loyal, likable, entertaining, likes attention, confident, cherrful, creative, strong-willed, charismatic, proud, extrovert, but can be demanding, dogmatic, controlling, afraid of rejection. "
            End If
        Else
        End If
        ' Because this block runs after the Leo block, July 22 ends as Cancer. Moving this block
        ' above the Leo one would make July 22 show Leo.
        If cboMonths.SelectedItem = "July" Then
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Cancer.jpg")
                lblMarriageZodiac.Text = "CANCER"
                txtZodiac.Text = "Cancer (June 21 -- July 22):  Intuitive, sensitive, responsive, aware, family/home oriented, shy, understanding, feeling, imaginative, dependable, conservative, loving, but can be moody, touchy, prikcly, hostile. "

            End If
        Else
        End If
        ' June splits at 21 and 20: Cancer from the 21st, Gemini up to the 20th.
        If cboMonths.SelectedItem = "June" Then
            If cboDays.SelectedItem >= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Cancer.jpg")
                lblMarriageZodiac.Text = "CANCER"
                txtZodiac.Text = "Cancer (June 21 -- July 22):  Intuitive, sensitive, responsive, aware, family/home oriented, shy, understanding, feeling, imaginative, dependable, conservative, loving, but can be moody, touchy, prikcly, hostile. "
            End If
        Else
        End If
        If cboMonths.SelectedItem = "June" Then
            If cboDays.SelectedItem <= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Gemini.jpg")
                lblMarriageZodiac.Text = "GEMINI"
                txtZodiac.Text = "Gemini (May 20 -- June 20):  Productive, articulate, intelligent, curious, persuasive, witty, young, clever, cheerful, explorer, smooth, smart, convincing, amusing, gregarious, ingenious, but can be obstinate, can talk too much, tense, cunning, superficial, fickle, shallow, inconsistent, superficial, irritating and irritable. "
            End If
        Else
        End If
        ' May splits at 20 and 19: Gemini from the 20th, Taurus up to the 19th.
        If cboMonths.SelectedItem = "May" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Gemini.jpg")
                lblMarriageZodiac.Text = "GEMINI"
                txtZodiac.Text = "Gemini (May 20 -- June 20):  Productive, articulate, intelligent, curious, persuasive, witty, young, clever, cheerful, explorer, smooth, smart, convincing, amusing, gregarious, ingenious, but can be obstinate, can talk too much, tense, cunning, superficial, fickle, shallow, inconsistent, superficial, irritating and irritable. "
            End If
        Else
        End If
        If cboMonths.SelectedItem = "May" Then
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Taurus.jpg")
                lblMarriageZodiac.Text = "TAURUS"
                txtZodiac.Text = "Taurus (April 20 -- May 19):  conservative, sensible, responsible, meticulous, artistic, loyal consistent, dependable, generous, physically strong, can be rigid, stubborn, selfish, suspicious, hot-tempered.  "
            End If
        Else
        End If
        ' April splits at 20 and 19: Taurus from the 20th, Aries up to the 19th.
        If cboMonths.SelectedItem = "April" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Taurus.jpg")
                lblMarriageZodiac.Text = "TAURUS"
                txtZodiac.Text = "Taurus (April 20 -- May 19):  conservative, sensible, responsible, meticulous, artistic, loyal consistent, dependable, generous, physically strong, can be rigid, stubborn, selfish, suspicious, hot-tempered.  "
            End If
        Else
        End If
        If cboMonths.SelectedItem = "April" Then
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aries.jpg")
                lblMarriageZodiac.Text = "ARIES"
                txtZodiac.Text = "Aries  (Mar 20 -- April 19):  Outgoing,  Extravert, Energetic, Dynamic, Courageous, Generous, Strong, Extravagant but sometimes can be arrogant, insecure, jealous, concerned with looks and others' opinion. "
            End If
        Else
        End If
        ' This block gives Aries from March 20, and the first block gave Pisces up to March 19, so
        ' March has no overlap.
        If cboMonths.SelectedItem = "March" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aries.jpg")
                lblMarriageZodiac.Text = "ARIES"
                txtZodiac.Text = "Aries  (Mar 20 -- April 19):  Outgoing,  Extravert, Energetic, Dynamic, Courageous, Generous, Strong, Extravagant but sometimes can be arrogant, insecure, jealous, concerned with looks and others' opinion. "
            End If
        Else
        End If
        ' The earlier image is disposed only when some block assigned a different one. If no block
        ' matched, PictureBox1 still holds that same image, and disposing it would leave the box
        ' with a disposed image. An image from Image.FromFile keeps its file open until it is
        ' disposed, so replaced images are released here.
        If OldPicture IsNot Nothing AndAlso OldPicture IsNot PictureBox1.Image Then OldPicture.Dispose()

        'this below holds lblmarraige
        lblZodiac2.Text = lblMarriageZodiac.Text

    End Sub

#End Region
End Class
