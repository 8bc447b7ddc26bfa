Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "cboMonths_SelectedIndexChanged"
''' <summary>
''' Rebuilds the day list for the chosen month, shows the star sign for the kept day, and works out
''' the birth number from the digit sums of TM, TD and TY. The order matters: the day list must be
''' refilled before the sign checks read cboDays.SelectedItem, and lblZodiac2 is copied only after
''' the sign is set.
''' </summary>
Private Sub cboMonths_SelectedIndexChanged(ByVal sender As System.Object, _
ByVal e As System.EventArgs) Handles cboMonths.SelectedIndexChanged

        ' Both result controls get the same orange (red 255, green 128, blue 0) each time the
        ' month changes, before any text is written to them, so the colour is in place even when
        ' no sign block below matches.
        lblFromBirth.ForeColor = Color.FromArgb(255, 128, 0)
        txtZodiac.ForeColor = Color.FromArgb(255, 128, 0)

        ' decMonth, decDay and decBirthYear each end up holding the digit sum of TM, TD and TY.
        ' The nine assignments between them in each block are each replaced by the next one, and
        ' the combined line at the end of the block sets the value that counts.
        Dim decMonth As Decimal
        Dim decDay As Decimal
        Dim decBirthYear As Decimal
        ' MyMonth and MyDay receive the results of ST.Num2String for the month and day sums. They
        ' are added to decBirthYear to form bY near the end of the method.
        Dim MyMonth As Integer
        Dim MyDay As Integer
        ' Read before the list is cleared, because Clear drops the selection. With no day selected
        ' this is 0, and the restore below puts SelectedIndex back to -1.
        Dim iDay As Long = cboDays.SelectedIndex + 1
        ' Holds the number of days the newly chosen month gets, from 28 to 31. It is both the
        ' bound of the fill loop and the limit used to clamp the kept day.
        Dim iLastDayOfCurMonth As Long
        ' Declared as Long to match iLastDayOfCurMonth, so the For loop below runs over one
        ' numeric type from 1 to the month's last day.
        Dim iCalendarLoopIdx As Long

        ' Clearing also empties SelectedItem, so every later read of cboDays in this method relies
        ' on the refill and the reselect that follow.
        cboDays.Items.Clear()

        ' Index 1 is February. A leap year gets 29 days here. For example, if index + BASEYEAR
        ' is 2024, February has 29 days; in 1900 it has 28.
        If cboMonths.SelectedIndex = 1 And Date.IsLeapYear(cboYears.SelectedIndex + BASEYEAR) Then
            'is leap year and month is Feb, set last day of Feb to 29
            iLastDayOfCurMonth = 29
        Else
            ' arrDaysInMonths is read by month position, 0 for January to 11 for December, so its
            ' order must follow cboMonths.
            iLastDayOfCurMonth = arrDaysInMonths(cboMonths.SelectedIndex)
        End If

        ' Days are added as numbers, not text, so the sign checks below compare them numerically.
        For iCalendarLoopIdx = 1 To iLastDayOfCurMonth
            ' The item at index n holds day n + 1. That is why the restore below subtracts 1 from
            ' iDay and from iLastDayOfCurMonth.
            cboDays.Items.Add(iCalendarLoopIdx)
        Next

        ' Keeps the earlier day where the new month still has it, and clamps it to the last day
        ' otherwise. For example, day 31 chosen before switching to April becomes day 30.
        If iDay > iLastDayOfCurMonth Then
            ' For example, day 31 kept while switching to February in a year that is not a leap
            ' year gives iLastDayOfCurMonth 28, so index 27, which is day 28, is selected.
            cboDays.SelectedIndex = iLastDayOfCurMonth - 1
        Else
            ' For example, day 15 kept from any month gives index 14. That index exists in every
            ' month, because each month gets at least 28 items.
            cboDays.SelectedIndex = iDay - 1
        End If


        ' These compare against the exact English month names in cboMonths. If none matches, TM
        ' keeps the value from the previous selection.
        If cboMonths.SelectedItem = "January" Then TM = "1"
        ' Each of these twelve checks runs whatever the month, but at most one name can equal
        ' SelectedItem. That leaves a single TM value for the digit sum below.
        If cboMonths.SelectedItem = "February" Then TM = "2"
        If cboMonths.SelectedItem = "March" Then TM = "3"
        If cboMonths.SelectedItem = "April" Then TM = "4"
        If cboMonths.SelectedItem = "May" Then TM = "5"
        If cboMonths.SelectedItem = "June" Then TM = "6"
        If cboMonths.SelectedItem = "July" Then TM = "7"
        If cboMonths.SelectedItem = "August" Then TM = "8"
        If cboMonths.SelectedItem = "September" Then TM = "9"
        ' October to December give two-character strings, so the digit sum below adds both
        ' characters. For example, "11" gives 1 + 1 = 2, and "10" gives 1, because zero is never
        ' counted.
        If cboMonths.SelectedItem = "October" Then TM = "10"
        If cboMonths.SelectedItem = "November" Then TM = "11"
        If cboMonths.SelectedItem = "December" Then TM = "12"


        ' Clears the last result first, so nothing from the previous month stays on screen when no
        ' sign block below matches.
        lblDetail.ResetText()

        ' lblMarriageZodiac is cleared here as well as hidden further down. lblZodiac2 copies its
        ' text at the end, so a month and day that match no block leave lblZodiac2 empty.
        lblMarriageZodiac.ResetText()

        txtZodiac.ResetText()

        lblYourRalvaren.ResetText()

        ' lblBirthAakadra is hidden here, and this method never makes it visible again, though its
        ' text is still set in the birth-number branches below.
        lblBirthAakadra.Visible = False

        lblClickPic.Visible = False

        lblClickPicture.Visible = False

        ' The four RichTex*front boxes and txtPhotoCkickFront are emptied with Clear, while the
        ' labels above use ResetText. Either way the control is left with no text.
        RichTex2front.Clear()
        RichTex3front.Clear()
        RichTex4front.Clear()
        RichTex5front.Clear()
        txtPhotoCkickFront.Clear()

        lblMarriageZodiac.Visible = False


        ' Runs after the clearing steps and before the hiding steps. Anything it writes to the
        ' controls cleared above is therefore not wiped by them, but anything it makes visible
        ' among the controls hidden below is hidden again.
        firstlblFullResult()

        ' btnclickpic and lbl1 to lbl5 are hidden on every month change. Nothing in this method
        ' shows them again.
        btnclickpic.Visible = False

        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False

        ' The picture a sign block replaces is disposed after the last block.
        Dim OldPicture As Image = PictureBox1.Image
        'Pisces
        If cboMonths.SelectedItem = "March" Then
            ' A month's days are split between two signs by a "<=" check in one block and a ">="
            ' check in another. For March, days 1-19 give Pisces and days 20-31 give Aries. If
            ' both checks match the same day, the block further down runs last and its sign is the
            ' one shown.
            If cboDays.SelectedItem <= 19 Then
                ' Image.FromFile throws if the file is missing under path\media. It also keeps the
                ' file locked while the image is in use.
                PictureBox1.Image = Image.FromFile(path + "\media/Pisces.jpg")
                ' lblMarriageZodiac carries the sign name that lblZodiac2 copies as the last step
                ' of this method.
                lblMarriageZodiac.Text = "PISCES"
                ' The date range written inside this text is never read by the code. Only the day
                ' limit in the If check decides which sign is shown, so the limit and the text
                ' must be changed together to stay consistent.
                txtZodiac.Text = "Pisces (Feb. 18 -- Mar. 19):  Sensitive, imaginative, multitalented, multifaceted, intuitive, compassionate, people oriented, sympathetic, receptive, big-hearted, generous,  but can be escapist, unpredictable, irrational, gullible, passive, indecisive, weak, uncertain, clueless, vague, lethargic, vindictive, lazy, self-indulgent ."
            End If
        End If

        If cboMonths.SelectedItem = "February" Then
            ' February days 18 to 29 fall here. With the "<= 17" check in the Aquarius block
            ' below, every February day matches exactly one block.
            If cboDays.SelectedItem >= 18 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Pisces.jpg")
                lblMarriageZodiac.Text = "PISCES"
                txtZodiac.Text = "Pisces (Feb. 18 -- Mar. 19):  Sensitive, imaginative, multitalented, multifaceted, intuitive, compassionate, people oriented, sympathetic, receptive, big-hearted, generous,  but can be escapist, unpredictable, irrational, gullible, passive, indecisive, weak, uncertain, clueless, vague, lethargic, vindictive, lazy, self-indulgent ."
            End If
        End If

        'ACQUALIST
        If cboMonths.SelectedItem = "February" Then

            ' Together with the ">= 18" check above, this covers February days 1 to 17. Day 17
            ' gives Aquarius and day 18 gives Pisces.
            If cboDays.SelectedItem <= 17 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aquarius.jpg")

                lblMarriageZodiac.Text = "AQUARIUS"
                txtZodiac.Text = "Aquarius (Jan. 20 -- Feb. 17):  Progressive, original, idealist, altruistic, issue-oriented, charismatic, up-to-date, visionary, humanitarian, personable, imaginative, generous, inspiring, practical, congenial, casual, open-minded, amiable, inventive, off-beat, but can be rebellious, eccentric, thoughtlessness, contrarian, childish, aloof, uninvolved, obstinate, antisocial, unconventional, impressionable . "

            End If
        End If

        If cboMonths.SelectedItem = "January" Then

            ' January days 20 to 31 give Aquarius. The Capricorn block below takes days 1 to 19,
            ' so January has no overlap and no gap.
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aquarius.jpg")

                lblMarriageZodiac.Text = "AQUARIUS"
                txtZodiac.Text = "Aquarius (Jan. 20 -- Feb. 17):  Progressive, original, idealist, altruistic, issue-oriented, charismatic, up-to-date, visionary, humanitarian, personable, imaginative, generous, inspiring, practical, congenial, casual, open-minded, amiable, inventive, off-beat, but can be rebellious, eccentric, thoughtlessness, contrarian, childish, aloof, uninvolved, obstinate, antisocial, unconventional, impressionable . "

            End If
        End If

        'Capricorn
        If cboMonths.SelectedItem = "January" Then
            ' For example, January 19 passes this check and fails the ">= 20" check above, so
            ' Capricorn is the only sign set for it.
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Capricorn.jpg")
                lblMarriageZodiac.Text = "CAPRICORN"

                txtZodiac.Text = "Capricorn (Dec. 22 -- Jan. 19):  Determined, single-minded, directed, serious, productive, competitive, ambitious, patient, industrious,  tenacious, conservative, strong, planning, a natural leader, self-disciplined, cool, reserved, dignified, authoritative, organized, goal-oriented,  workaholic, responsible, relentless, traditional, goal-oriented, but can be rigid, egocentric, opportunistic, ruthless, thrifty, stingy,  pessimistic, repressed."
            End If
        End If

        If cboMonths.SelectedItem = "December" Then
            ' December 22 to 31 give Capricorn. The Sagittarius block below takes days 1 to 21.
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Capricorn.jpg")
                lblMarriageZodiac.Text = "CAPRICORN"

                txtZodiac.Text = "Capricorn (Dec. 22 -- Jan. 19):  Determined, single-minded, directed, serious, productive, competitive, ambitious, patient, industrious,  tenacious, conservative, strong, planning, a natural leader, self-disciplined, cool, reserved, dignified, authoritative, organized, goal-oriented,  workaholic, responsible, relentless, traditional, goal-oriented, but can be rigid, egocentric, opportunistic, ruthless, thrifty, stingy,  pessimistic, repressed."
            End If
        End If

        'SAGITTARIUS
        If cboMonths.SelectedItem = "December" Then
            ' December 21 fails the ">= 22" check above and passes this one, so it gives
            ' Sagittarius.
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Sagittarius.jpg")
                lblMarriageZodiac.Text = "SAGITTARIUS"
                txtZodiac.Text = "Sagittarius (Nov. 22 -- Dec. 21):  Independent, honest, optimistic, friendly, driven, freewheeling, free spirit, good-humored, casual, forthright, philosophical, restless, un-inhibited, , adventurous, intuitive,  but can be self-righteous, rebellious, irresponsible, careless, inaccurate, superficial, impulsive, outspoken, candid."
            End If
        End If

        If cboMonths.SelectedItem = "November" Then
            ' November 22 to 30 give Sagittarius. The Scorpio block below takes days 1 to 21.
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Sagittarius.jpg")
                lblMarriageZodiac.Text = "SAGITTARIUS"
                txtZodiac.Text = "Sagittarius (Nov. 22 -- Dec. 21):  Independent, honest, optimistic, friendly, driven, freewheeling, free spirit, good-humored, casual, forthright, philosophical, restless, un-inhibited, , adventurous, intuitive,  but can be self-righteous, rebellious, irresponsible, careless, inaccurate, superficial, impulsive, outspoken, candid."
            End If
        End If

        'SCORPIO
        If cboMonths.SelectedItem = "November" Then
            ' The "<= 21" limit here and the ">= 22" limit in the November Sagittarius block meet
            ' without overlap.
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Scorpio.jpg")
                lblMarriageZodiac.Text = "SCORPIO"
                txtZodiac.Text = "Scorpio (Oct. 23 -- Nov. 21):  Passionate, vibrant, magnetic, perceptive, emotional, sensual, alert, willful, determined, resourceful, purposeful, directed, dominant, ambitious, fearless, committed, intense,  but can be obsessive, extreme, vengeful, jealous, spiteful, unforgiving, bully, menacing, possessive, arrogant. "
            End If
        End If

        If cboMonths.SelectedItem = "October" Then
            ' October 23 to 31 give Scorpio. The Libra block below takes days 1 to 22.
            If cboDays.SelectedItem >= 23 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Scorpio.jpg")
                lblMarriageZodiac.Text = "SCORPIO"
                txtZodiac.Text = "Scorpio (Oct. 23 -- Nov. 21):  Passionate, vibrant, magnetic, perceptive, emotional, sensual, alert, willful, determined, resourceful, purposeful, directed, dominant, ambitious, fearless, committed, intense,  but can be obsessive, extreme, vengeful, jealous, spiteful, unforgiving, bully, menacing, possessive, arrogant. "
            End If
        End If

        'LIBRA
        If cboMonths.SelectedItem = "October" Then
            ' October 22 passes this check and fails the ">= 23" check above, so Libra is shown
            ' for it.
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Libra.jpg")
                lblMarriageZodiac.Text = "LIBRA"
                txtZodiac.Text = "Libra (Sep. 22 -- Oct. 22):  Cosmopolitan, refined, amiable, sociable, happy, generous, realistic, charming, gracious, affectionate,  balanced,  diplomatic, easy-going, elegant, charming, flirtatious, committed, objective but can be indecisive, emotionally complex, vague, dependent, distant, argumentative, depressed, exhausted, materialistic, superficial, self-indulgent, easily-offended. "
            End If
        End If

        If cboMonths.SelectedItem = "September" Then
            ' September 22 to 30 give Libra. The Virgo block below takes days 1 to 21.
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Libra.jpg")
                lblMarriageZodiac.Text = "LIBRA"
                txtZodiac.Text = "Libra (Sep. 22 -- Oct. 22):  Cosmopolitan, refined, amiable, sociable, happy, generous, realistic, charming, gracious, affectionate,  balanced,  diplomatic, easy-going, elegant, charming, flirtatious, committed, objective but can be indecisive, emotionally complex, vague, dependent, distant, argumentative, depressed, exhausted, materialistic, superficial, self-indulgent, easily-offended. "
            End If
        End If

        'VIRGO
        If cboMonths.SelectedItem = "September" Then
            ' September 21 passes only this check, so it gives Virgo.
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Virgo.jpg")
                lblMarriageZodiac.Text = "VIRGO"
                txtZodiac.Text = "Virgo (Aug. 23 -- Sep. 21):  Analytical, rational, fair, methodical, talented, planner, hardworking, discriminating, tasteful, motivated, reserved, intelligent, creative, orderly, structured,  but can be critical, rigid, sarcastic, snobbish, narrow-minded. "
            End If
        End If

        If cboMonths.SelectedItem = "August" Then
            ' August 23 to 31 give Virgo. The Leo block below takes days 1 to 22.
            If cboDays.SelectedItem >= 23 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Virgo.jpg")
                lblMarriageZodiac.Text = "VIRGO"
                txtZodiac.Text = "Virgo (Aug. 23 -- Sep. 21):  Analytical, rational, fair, methodical, talented, planner, hardworking, discriminating, tasteful, motivated, reserved, intelligent, creative, orderly, structured,  but can be critical, rigid, sarcastic, snobbish, narrow-minded. "
            End If
        End If

        'LEO
        If cboMonths.SelectedItem = "August" Then
            ' August 22 passes only this check, so it gives Leo.
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Leo.jpg")
                lblMarriageZodiac.Text = "LEO"
                txtZodiac.Text = "Leo (July 22 -- Aug. 22):  Outgoing, warm, friendly, generous, loyal, likable, entertaining, likes attention, confident, cherrful, creative, strong-willed, charismatic, proud, extrovert, but can be demanding, dogmatic, controlling, afraid of rejection. "
            End If
        End If

        If cboMonths.SelectedItem = "July" Then
            ' July 22 passes this ">= 22" check and also the "<= 22" check in the Cancer block
            ' below. That block runs later, so Cancer replaces Leo for that day, and Leo shows
            ' only for July 23 to 31.
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Leo.jpg")
                lblMarriageZodiac.Text = "LEO"
                txtZodiac.Text = "Leo (July 22 -- Aug. 22):  Outgoing, warm, friendly, generous, loyal, likable, entertaining, likes attention, confident, cherrful, creative, strong-willed, charismatic, proud, extrovert, but can be demanding, dogmatic, controlling, afraid of rejection. "
            End If
        End If

        'CANCER
        If cboMonths.SelectedItem = "July" Then
            ' Matches July 1 to 22. Because this block runs after the Leo block, July 22 ends up
            ' showing Cancer.
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Cancer.jpg")
                lblMarriageZodiac.Text = "CANCER"
                txtZodiac.Text = "Cancer (June 21 -- July 22):  Intuitive, sensitive, responsive, aware, family/home oriented, shy, understanding, feeling, imaginative, dependable, conservative, loving, but can be moody, touchy, prikcly, hostile. "
            End If
        End If

        If cboMonths.SelectedItem = "June" Then
            ' June 21 to 30 give Cancer. The Gemini block below takes days 1 to 20.
            If cboDays.SelectedItem >= 21 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Cancer.jpg")
                lblMarriageZodiac.Text = "CANCER"
                txtZodiac.Text = "Cancer (June 21 -- July 22):  Intuitive, sensitive, responsive, aware, family/home oriented, shy, understanding, feeling, imaginative, dependable, conservative, loving, but can be moody, touchy, prikcly, hostile. "
            End If
        End If

        'GEMINI
        If cboMonths.SelectedItem = "June" Then
            ' June 20 passes only this check, so it gives Gemini.
            If cboDays.SelectedItem <= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Gemini.jpg")
                lblMarriageZodiac.Text = "GEMINI"
                txtZodiac.Text = "Gemini (May 20 -- June 20):  Productive, articulate, intelligent, curious, persuasive, witty, young, clever, cheerful, explorer, smooth, smart, convincing, amusing, gregarious, ingenious, but can be obstinate, can talk too much, tense, cunning, superficial, fickle, shallow, inconsistent, superficial, irritating and irritable. "
            End If
        End If

        If cboMonths.SelectedItem = "May" Then
            ' May 20 to 31 give Gemini. The Taurus block below takes days 1 to 19.
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Gemini.jpg")
                lblMarriageZodiac.Text = "GEMINI"
                txtZodiac.Text = "Gemini (May 20 -- June 20):  Productive, articulate, intelligent, curious, persuasive, witty, young, clever, cheerful, explorer, smooth, smart, convincing, amusing, gregarious, ingenious, but can be obstinate, can talk too much, tense, cunning, superficial, fickle, shallow, inconsistent, superficial, irritating and irritable. "
            End If
        End If

        'TAURUS
        If cboMonths.SelectedItem = "May" Then
            ' May 19 passes only this check, so it gives Taurus.
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Taurus.jpg")
                lblMarriageZodiac.Text = "TAURUS"
                txtZodiac.Text = "Taurus (April 20 -- May 19):  conservative, sensible, responsible, meticulous, artistic, loyal consistent, dependable, generous, physically strong, can be rigid, stubborn, selfish, suspicious, hot-tempered.  "
            End If
        End If

        If cboMonths.SelectedItem = "April" Then
            ' April 20 to 30 give Taurus. The Aries block below takes days 1 to 19.
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Taurus.jpg")
                lblMarriageZodiac.Text = "TAURUS"
                txtZodiac.Text = "Taurus (April 20 -- May 19):  conservative, sensible, responsible, meticulous, artistic, loyal consistent, dependable, generous, physically strong, can be rigid, stubborn, selfish, suspicious, hot-tempered.  "
            End If
        End If

        'ARIES
        If cboMonths.SelectedItem = "April" Then
            ' April 19 passes only this check, so it gives Aries.
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aries.jpg")
                lblMarriageZodiac.Text = "ARIES"
                txtZodiac.Text = "Aries  (Mar 20 -- April 19):  Outgoing,  Extravert, Energetic, Dynamic, Courageous, Generous, Strong, Extravagant but sometimes can be arrogant, insecure, jealous, concerned with looks and others' opinion. "
            End If
        End If

        If cboMonths.SelectedItem = "March" Then
            ' March 20 to 31 give Aries, which completes the March split with the Pisces block at
            ' the top.
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path + "\media/Aries.jpg")
                lblMarriageZodiac.Text = "ARIES"
                txtZodiac.Text = "Aries  (Mar 20 -- April 19):  Outgoing,  Extravert, Energetic, Dynamic, Courageous, Generous, Strong, Extravagant but sometimes can be arrogant, insecure, jealous, concerned with looks and others' opinion. "
            End If
        End If
        ' Disposes only the image that was shown when the method began, and only if some block
        ' replaced it. When no block matched, that image is still on screen and is kept.
        If OldPicture IsNot Nothing AndAlso OldPicture IsNot PictureBox1.Image Then OldPicture.Dispose()

        Dim sourceStr As String

        ' CStr turns TM into text so that Regex.Matches can count its characters. TM is the month
        ' number set by the If chain above, or the earlier value if no name matched.
        sourceStr = CStr(TM)

        Dim rowMatches1, rowMatches2, rowMatches3, rowMatches4, rowMatches5, rowMatches6, _
rowMatches7, rowMatches8, rowMatches9 As MatchCollection

        ' Counts how often each digit appears in the month number TM. Only the combined sum
        ' further down is kept.
        rowMatches1 = Regex.Matches(sourceStr, "1")

        ' This call replaces the result of the plain call before it. For a single-digit pattern,
        ' IgnoreCase changes nothing, so both give the same count.
        rowMatches1 = Regex.Matches(sourceStr, "1", RegexOptions.IgnoreCase)

        decMonth = rowMatches1.Count * 1

        rowMatches2 = Regex.Matches(sourceStr, "2")

        rowMatches2 = Regex.Matches(sourceStr, "2", RegexOptions.IgnoreCase)

        decMonth = rowMatches2.Count * 2

        rowMatches3 = Regex.Matches(sourceStr, "3")

        rowMatches3 = Regex.Matches(sourceStr, "3", RegexOptions.IgnoreCase)

        decMonth = rowMatches3.Count * 3

        rowMatches4 = Regex.Matches(sourceStr, "4")

        rowMatches4 = Regex.Matches(sourceStr, "4", RegexOptions.IgnoreCase)

        decMonth = rowMatches4.Count * 4

        rowMatches5 = Regex.Matches(sourceStr, "5")

        rowMatches5 = Regex.Matches(sourceStr, "5", RegexOptions.IgnoreCase)

        decMonth = rowMatches5.Count * 5

        rowMatches6 = Regex.Matches(sourceStr, "6")

        rowMatches6 = Regex.Matches(sourceStr, "6", RegexOptions.IgnoreCase)

        decMonth = rowMatches6.Count * 6

        rowMatches7 = Regex.Matches(sourceStr, "7")

        rowMatches7 = Regex.Matches(sourceStr, "7", RegexOptions.IgnoreCase)

        decMonth = rowMatches7.Count * 7

        rowMatches8 = Regex.Matches(sourceStr, "8")

        rowMatches8 = Regex.Matches(sourceStr, "8", RegexOptions.IgnoreCase)

        decMonth = rowMatches8.Count * 8

        rowMatches9 = Regex.Matches(sourceStr, "9")

        rowMatches9 = Regex.Matches(sourceStr, "9", RegexOptions.IgnoreCase)

        decMonth = rowMatches9.Count * 9

        ' This is the digit sum of sourceStr: each digit's count times its value, with zeros
        ' adding nothing. For TM = "12" it is 1*1 + 1*2 = 3, and for "10" it is 1.
        decMonth = CDec(rowMatches2.Count * 2 + rowMatches3.Count * 3 + rowMatches1.Count * 1 + rowMatches4.Count * 4 + rowMatches5.Count * 5 + rowMatches6.Count * 6 + rowMatches7.Count * 7 + rowMatches8.Count * 8 + rowMatches9.Count * 9)

        ' The sum is always a whole number, so this conversion loses nothing.
        MyMonth = ST.Num2String(Convert.ToInt64(decMonth))

        ' Same digit sum as above, now over TD and stored in decDay.
        sourceStr = CStr(TD)


        ' The day block repeats the month block with its own nine collections. A change to how
        ' digits are counted has to be made in all three blocks to keep the sums alike.
        Dim rowMatche21, rowMatche22, rowMatche23, rowMatche24, rowMatche25, rowMatche26, _
rowMatche27, rowMatche28, rowMatche29 As MatchCollection

        ' Each pattern is a single digit character, so Count is simply how many times that digit
        ' appears in the text of TD.
        rowMatche21 = Regex.Matches(sourceStr, "1")

        rowMatche21 = Regex.Matches(sourceStr, "1", RegexOptions.IgnoreCase)

        decDay = rowMatche21.Count * 1

        rowMatche22 = Regex.Matches(sourceStr, "2")

        rowMatche22 = Regex.Matches(sourceStr, "2", RegexOptions.IgnoreCase)

        decDay = rowMatche22.Count * 2

        rowMatche23 = Regex.Matches(sourceStr, "3")

        rowMatche23 = Regex.Matches(sourceStr, "3", RegexOptions.IgnoreCase)

        decDay = rowMatche23.Count * 3

        rowMatche24 = Regex.Matches(sourceStr, "4")

        rowMatche24 = Regex.Matches(sourceStr, "4", RegexOptions.IgnoreCase)

        decDay = rowMatche24.Count * 4

        rowMatche25 = Regex.Matches(sourceStr, "5")

        rowMatche25 = Regex.Matches(sourceStr, "5", RegexOptions.IgnoreCase)

        decDay = rowMatche25.Count * 5

        rowMatche26 = Regex.Matches(sourceStr, "6")

        rowMatche26 = Regex.Matches(sourceStr, "6", RegexOptions.IgnoreCase)

        decDay = rowMatche26.Count * 6

        rowMatche27 = Regex.Matches(sourceStr, "7")

        rowMatche27 = Regex.Matches(sourceStr, "7", RegexOptions.IgnoreCase)

        decDay = rowMatche27.Count * 7

        rowMatche28 = Regex.Matches(sourceStr, "8")

        rowMatche28 = Regex.Matches(sourceStr, "8", RegexOptions.IgnoreCase)

        decDay = rowMatche28.Count * 8

        rowMatche29 = Regex.Matches(sourceStr, "9")

        rowMatche29 = Regex.Matches(sourceStr, "9", RegexOptions.IgnoreCase)

        decDay = rowMatche29.Count * 9

        ' For example, TD "29" gives 1*2 + 1*9 = 11, and TD "20" gives 2.
        decDay = CDec(rowMatche22.Count * 2 + rowMatche23.Count * 3 + rowMatche21.Count * 1 + rowMatche24.Count * 4 + rowMatche25.Count * 5 + rowMatche26.Count * 6 + rowMatche27.Count * 7 + rowMatche28.Count * 8 + rowMatche29.Count * 9)

        ' Convert.ToInt64 turns the whole-number Decimal into a Long before it is passed on. The
        ' result goes into MyDay and is added into bY below.
        MyDay = ST.Num2String(Convert.ToInt64(decDay))

        ' Same digit sum again over TY, stored in decBirthYear. For TY = "1990" it is 1 + 9 + 9 = 19.
        sourceStr = CStr(TY)


        ' The year block uses a third set of nine collections, again matching the month and day
        ' blocks one for one.
        Dim rowMatch21, rowMatch22, rowMatch23, rowMatch24, rowMatch25, rowMatch26, _
rowMatch27, rowMatch28, rowMatch29 As MatchCollection

        ' The count runs over the whole text of TY, so every digit of a four-digit year adds to
        ' the sum.
        rowMatch21 = Regex.Matches(sourceStr, "1")

        rowMatch21 = Regex.Matches(sourceStr, "1", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch21.Count * 1

        rowMatch22 = Regex.Matches(sourceStr, "2")

        rowMatch22 = Regex.Matches(sourceStr, "2", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch22.Count * 2

        rowMatch23 = Regex.Matches(sourceStr, "3")

        rowMatch23 = Regex.Matches(sourceStr, "3", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch23.Count * 3

        rowMatch24 = Regex.Matches(sourceStr, "4")

        rowMatch24 = Regex.Matches(sourceStr, "4", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch24.Count * 4

        rowMatch25 = Regex.Matches(sourceStr, "5")

        rowMatch25 = Regex.Matches(sourceStr, "5", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch25.Count * 5

        rowMatch26 = Regex.Matches(sourceStr, "6")

        rowMatch26 = Regex.Matches(sourceStr, "6", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch26.Count * 6

        rowMatch27 = Regex.Matches(sourceStr, "7")

        rowMatch27 = Regex.Matches(sourceStr, "7", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch27.Count * 7

        rowMatch28 = Regex.Matches(sourceStr, "8")

        rowMatch28 = Regex.Matches(sourceStr, "8", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch28.Count * 8

        rowMatch29 = Regex.Matches(sourceStr, "9")

        rowMatch29 = Regex.Matches(sourceStr, "9", RegexOptions.IgnoreCase)

        decBirthYear = rowMatch29.Count * 9

        ' For example, TY "1990" gives 1*1 + 2*9 = 19. Text with none of the digits 1 to 9 gives
        ' 0.
        decBirthYear = CDec(rowMatch22.Count * 2 + rowMatch23.Count * 3 + rowMatch21.Count * 1 + rowMatch24.Count * 4 + rowMatch25.Count * 5 + rowMatch26.Count * 6 + rowMatch27.Count * 7 + rowMatch28.Count * 8 + rowMatch29.Count * 9)

        ' Adds the TM and TD results to decBirthYear, the year's digit sum. Integer plus Decimal gives a
        ' Decimal, and CInt turns it back to Integer. All parts are whole numbers, so nothing is
        ' rounded.
        Dim bY As Int32 = CInt(MyMonth + MyDay + decBirthYear)

        ' The digits of each of these nine totals add up to 11 (2+9, 3+8, ..., 9+2), so each one
        ' is shown as the master number 11.
        If bY = 11 Or bY = 29 Or bY = 38 Or bY = 47 Or bY = 56 Or bY = 65 Or bY = 74 Or _
bY = 83 Or bY = 92 Then
            ' For example, a total bY of 29 shows 11 here, not 29. A total of 20 is not in the
            ' list and goes to the Else branch.
            lblFromBirth.Text = "11"
            ' The text is set here even though lblBirthAakadra was hidden earlier in this method.
            lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        ElseIf bY = 22 Then
            ' 22 and 33 are shown as master numbers only when the total equals them exactly.
            lblFromBirth.Text = "22"
            ' 22 is not in the list for 11, so the order of these branches does not change which
            ' one runs.
            lblBirthAakadra.Text = "This Birth Ralvaren the Master Number. > > >"
        ElseIf bY = 33 Then
            ' 33 is also outside the list for 11 and reaches this branch. Other repeated-digit
            ' totals such as 44 are not listed and go to the Else branch.
            lblFromBirth.Text = "33"
            lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        Else
            ' Any other total is passed to ST.Num2String as it stands.
            lblFromBirth.Text = ST.Num2String(bY)
            ' This text differs from the master-number texts, so the label's text shows which
            ' branch was taken.
            lblBirthAakadra.Text = "The Ralvaren From Birth Is > >>"
        End If

        ' Runs only after every sign block, so it copies the final sign. When no block matched, it
        ' copies the cleared text.
        lblZodiac2.Text = lblMarriageZodiac.Text
        ' Set to False as the final step, after every label, picture and sum has been updated for
        ' the new month.
        myDisableAllNavKeys = False

    End Sub
#End Region
End Class
