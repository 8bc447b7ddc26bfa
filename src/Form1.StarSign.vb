' Responds to a click in either name box by clearing the start screen and the earlier results,
' then turning the month and day chosen in cboMonths and cboDays into a star sign. The sign is
' shown as a picture, an upper-case sign name and a trait description. Twenty-four independent
' month-and-day blocks run in order, two per month, each splitting its month at a sign boundary
' day, and whichever matching block runs last decides what is shown. The previous picture is
' captured before the blocks and disposed only after them, and the result controls are made
' visible at the end even when no block matched.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Form End "
    ''' <summary>
    ''' Wired to both txtLastName.Click and txtName.Click, so clicking either box repeats the whole
    ''' reset and sign lookup; neither box's text is read here.
    ''' </summary>
    Private Sub txtLastName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLastName.Click, txtName.Click
        ' The start picture, the five number buttons and their five labels are hidden on every
        ' click, whatever was on screen before.
        picStart.Visible = False
        Buttonsize.Visible = False
        btnAllNumbers.Hide()
        btnAllNumbers2.Hide()
        btnAllNumbers3.Hide()
        btnAllNumbers4.Hide()
        btnAllNumbers5.Hide()

        lbl1.Visible = False
        lbl2.Visible = False
        lbl3.Visible = False
        lbl4.Visible = False
        lbl5.Visible = False

        Buttonsize.Visible = False
        ' Clears result text left from an earlier click so it does not sit beside a newly chosen
        ' sign.
        lblYourRalvaren.ResetText()
        txtPhotoCkickFront.ResetText()
        lblClickPic.Visible = False
        lblClickPicture.Visible = False
        ' Buttonsize was hidden a few lines above, so this test takes the Else branch and
        ' btnclickpic ends disabled on every click.
        If Buttonsize.Visible = True Then
            btnclickpic.Enabled = True
        Else
            btnclickpic.Enabled = False
        End If

        If Buttonsize.Parent Is Panel2 Then
            Buttonsize.Hide()
        End If
        ' The picture a sign block replaces is disposed after the last block.
        Dim OldPicture As Image = PictureBox1.Image

        ' SelectedItem is an Object, so each month test compares it with the string at run time; a
        ' month spelled differently in the combo box, or no selection, matches no block and leaves
        ' the picture and texts from the previous click in place.
        If cboMonths.SelectedItem = "March" Then
            ' The day is compared as a number: March 1 to 19 is Pisces here, while 20 and later is
            ' caught by the Aries block at the end, so the two March blocks split the month with
            ' no gap or overlap.
            If cboDays.SelectedItem <= 19 Then
                ' Image.FromFile resolves path plus the media folder; Windows accepts the mixed
                ' backslash and forward slash, and a missing file throws and ends the handler
                ' before the later blocks run.
                PictureBox1.Image = Image.FromFile(path & "\media/Pisces.jpg")
                lblMarriageZodiac.Text = "PISCES"
                txtZodiac.Text = "Pisces (Feb. 18 -- Mar. 19):  Sensitive, imaginative, multitalented, multifaceted, intuitive, compassionate, people oriented, sympathetic, receptive, big-hearted, generous,  but can be escapist, unpredictable, irrational, gullible, passive, indecisive, weak, uncertain, clueless, vague, lethargic, vindictive, lazy, self-indulgent ."
            End If
        End If
        ' Pisces spans two months, so its picture and text are set here a second time, for
        ' February 18 onward, and any edit to one copy of the text must be repeated in the other.
        If cboMonths.SelectedItem = "February" Then
            If cboDays.SelectedItem >= 18 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Pisces.jpg")
                lblMarriageZodiac.Text = "PISCES"
                txtZodiac.Text = "Pisces (Feb. 18 -- Mar. 19):  Sensitive, imaginative, multitalented, multifaceted, intuitive, compassionate, people oriented, sympathetic, receptive, big-hearted, generous,  but can be escapist, unpredictable, irrational, gullible, passive, indecisive, weak, uncertain, clueless, vague, lethargic, vindictive, lazy, self-indulgent ."
            End If
        End If
        ' February 17 fails the >= 18 test above and passes this one, so every February day picks
        ' exactly one of Pisces or Aquarius.
        If cboMonths.SelectedItem = "February" Then
            If cboDays.SelectedItem <= 17 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Aquarius.jpg")
                lblMarriageZodiac.Text = "AQUARIUS"
                txtZodiac.Text = "Aquarius (Jan. 20 -- Feb. 17):  Progressive, original, idealist, altruistic, issue-oriented, charismatic, up-to-date, visionary, humanitarian, personable, imaginative, generous, inspiring, practical, congenial, casual, open-minded, amiable, inventive, off-beat, but can be rebellious, eccentric, thoughtlessness, contrarian, childish, aloof, uninvolved, obstinate, antisocial, unconventional, impressionable . "
            End If
        End If
        ' January splits at 20: day 20 and later is Aquarius, matching the range in the text, and
        ' 19 and earlier falls to Capricorn in the next block.
        If cboMonths.SelectedItem = "January" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Aquarius.jpg")
                lblMarriageZodiac.Text = "AQUARIUS"
                txtZodiac.Text = "Aquarius (Jan. 20 -- Feb. 17):  Progressive, original, idealist, altruistic, issue-oriented, charismatic, up-to-date, visionary, humanitarian, personable, imaginative, generous, inspiring, practical, congenial, casual, open-minded, amiable, inventive, off-beat, but can be rebellious, eccentric, thoughtlessness, contrarian, childish, aloof, uninvolved, obstinate, antisocial, unconventional, impressionable . "
            End If
        End If
        ' Capricorn's range crosses the year end, so January 1 to 19 here and December 22 onward
        ' below set the same picture and text.
        If cboMonths.SelectedItem = "January" Then
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Capricorn.jpg")
                lblMarriageZodiac.Text = "CAPRICORN"
                txtZodiac.Text = "Capricorn (Dec. 22 -- Jan. 19):  Determined, single-minded, directed, serious, productive, competitive, ambitious, patient, industrious,  tenacious, conservative, strong, planning, a natural leader, self-disciplined, cool, reserved, dignified, authoritative, organized, goal-oriented,  workaholic, responsible, relentless, traditional, goal-oriented, but can be rigid, egocentric, opportunistic, ruthless, thrifty, stingy,  pessimistic, repressed."

            End If
        End If
        ' December 22 and later is Capricorn; December 21 fails this test and is picked up by the
        ' Sagittarius block that follows.
        If cboMonths.SelectedItem = "December" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Capricorn.jpg")
                lblMarriageZodiac.Text = "CAPRICORN"
                txtZodiac.Text = "Capricorn (Dec. 22 -- Jan. 19):  Determined, single-minded, directed, serious, productive, competitive, ambitious, patient, industrious,  tenacious, conservative, strong, planning, a natural leader, self-disciplined, cool, reserved, dignified, authoritative, organized, goal-oriented,  workaholic, responsible, relentless, traditional, goal-oriented, but can be rigid, egocentric, opportunistic, ruthless, thrifty, stingy,  pessimistic, repressed."

            End If
        End If
        ' December 21 and earlier is Sagittarius, completing the December split.
        If cboMonths.SelectedItem = "December" Then
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Sagittarius.jpg")
                lblMarriageZodiac.Text = "SAGITTARIUS"
                txtZodiac.Text = "Sagittarius (Nov. 22 -- Dec. 21):  Independent, honest, optimistic, friendly, driven, freewheeling, free spirit, good-humored, casual, forthright, philosophical, restless, un-inhibited, , adventurous, intuitive,  but can be self-righteous, rebellious, irresponsible, careless, inaccurate, superficial, impulsive, outspoken, candid."
            End If
        End If
        ' November splits at 22: day 22 onward is Sagittarius and 21 and earlier is Scorpio in the
        ' next block.
        If cboMonths.SelectedItem = "November" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Sagittarius.jpg")
                lblMarriageZodiac.Text = "SAGITTARIUS"
                txtZodiac.Text = "Sagittarius (Nov. 22 -- Dec. 21):  Independent, honest, optimistic, friendly, driven, freewheeling, free spirit, good-humored, casual, forthright, philosophical, restless, un-inhibited, , adventurous, intuitive,  but can be self-righteous, rebellious, irresponsible, careless, inaccurate, superficial, impulsive, outspoken, candid."
            End If
        End If
        If cboMonths.SelectedItem = "November" Then
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Scorpio.jpg")
                lblMarriageZodiac.Text = "SCORPIO"
                txtZodiac.Text = "Scorpio (Oct. 23 -- Nov. 21):  Passionate, vibrant, magnetic, perceptive, emotional, sensual, alert, willful, determined, resourceful, purposeful, directed, dominant, ambitious, fearless, committed, intense,  but can be obsessive, extreme, vengeful, jealous, spiteful, unforgiving, bully, menacing, possessive, arrogant. "
            End If
        End If
        ' October splits at 23: day 23 onward is Scorpio, while 22 and earlier is Libra below,
        ' matching the Libra range ending Oct. 22 in its text.
        If cboMonths.SelectedItem = "October" Then
            If cboDays.SelectedItem >= 23 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Scorpio.jpg")
                lblMarriageZodiac.Text = "SCORPIO"
                txtZodiac.Text = "Scorpio (Oct. 23 -- Nov. 21):  Passionate, vibrant, magnetic, perceptive, emotional, sensual, alert, willful, determined, resourceful, purposeful, directed, dominant, ambitious, fearless, committed, intense,  but can be obsessive, extreme, vengeful, jealous, spiteful, unforgiving, bully, menacing, possessive, arrogant. "
            End If
        End If
        If cboMonths.SelectedItem = "October" Then
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Libra.jpg")
                lblMarriageZodiac.Text = "LIBRA"
                txtZodiac.Text = "Libra (Sep. 22 -- Oct. 22):  Cosmopolitan, refined, amiable, sociable, happy, generous, realistic, charming, gracious, affectionate,  balanced,  diplomatic, easy-going, elegant, charming, flirtatious, committed, objective but can be indecisive, emotionally complex, vague, dependent, distant, argumentative, depressed, exhausted, materialistic, superficial, self-indulgent, easily-offended. "
            End If
        End If
        ' September splits at 22: day 22 onward is Libra and 21 and earlier is Virgo in the next
        ' block.
        If cboMonths.SelectedItem = "September" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Libra.jpg")
                lblMarriageZodiac.Text = "LIBRA"
                txtZodiac.Text = "Libra (Sep. 22 -- Oct. 22):  Cosmopolitan, refined, amiable, sociable, happy, generous, realistic, charming, gracious, affectionate,  balanced,  diplomatic, easy-going, elegant, charming, flirtatious, committed, objective but can be indecisive, emotionally complex, vague, dependent, distant, argumentative, depressed, exhausted, materialistic, superficial, self-indulgent, easily-offended. "
            End If
        End If
        If cboMonths.SelectedItem = "September" Then
            If cboDays.SelectedItem <= 21 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Virgo.jpg")
                lblMarriageZodiac.Text = "VIRGO"
                txtZodiac.Text = "Virgo (Aug. 23 -- Sep. 21):  Analytical, rational, fair, methodical, talented, planner, hardworking, discriminating, tasteful, motivated, reserved, intelligent, creative, orderly, structured,  but can be critical, rigid, sarcastic, snobbish, narrow-minded. "
            End If
        End If
        ' August splits at 23: day 23 onward is Virgo and 22 and earlier is Leo below.
        If cboMonths.SelectedItem = "August" Then
            If cboDays.SelectedItem >= 23 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Virgo.jpg")
                lblMarriageZodiac.Text = "VIRGO"
                txtZodiac.Text = "Virgo (Aug. 23 -- Sep. 21):  Analytical, rational, fair, methodical, talented, planner, hardworking, discriminating, tasteful, motivated, reserved, intelligent, creative, orderly, structured,  but can be critical, rigid, sarcastic, snobbish, narrow-minded. "
            End If
        End If
        If cboMonths.SelectedItem = "August" Then
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Leo.jpg")
                lblMarriageZodiac.Text = "LEO"
                txtZodiac.Text = "Leo (July 22 -- Aug. 22):  Outgoing, warm, friendly, generous, loyal, likable, entertaining, likes attention, confident, cherrful, creative, strong-willed, charismatic, proud, extrovert, but can be demanding, dogmatic, controlling, afraid of rejection. "
            End If
        End If
        ' July 22 passes this test and also the <= 22 test of the next block; since the blocks are
        ' separate Ifs, the Cancer block runs after this one and its picture and text are what
        ' remain for that date.
        If cboMonths.SelectedItem = "July" Then
            If cboDays.SelectedItem >= 22 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Leo.jpg")
                lblMarriageZodiac.Text = "LEO"
                txtZodiac.Text = "Leo (July 22 -- Aug. 22):  Outgoing, warm, friendly, generous, loyal, likable, entertaining, likes attention, confident, cherrful, creative, strong-willed, charismatic, proud, extrovert, but can be demanding, dogmatic, controlling, afraid of rejection. "
            End If
        End If
        ' Because this block follows the Leo block, it overwrites Leo for July 22; only July 23
        ' and later keep Leo, and July 21 and earlier is Cancer from this block alone.
        If cboMonths.SelectedItem = "July" Then
            If cboDays.SelectedItem <= 22 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Cancer.jpg")
                lblMarriageZodiac.Text = "CANCER"
                txtZodiac.Text = "Cancer (June 21 -- July 22):  Intuitive, sensitive, responsive, aware, family/home oriented, shy, understanding, feeling, imaginative, dependable, conservative, loving, but can be moody, touchy, prikcly, hostile. "
            End If
        End If
        ' June splits at 21: day 21 onward is Cancer and 20 and earlier is Gemini in the next
        ' block.
        If cboMonths.SelectedItem = "June" Then
            If cboDays.SelectedItem >= 21 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Cancer.jpg")
                lblMarriageZodiac.Text = "CANCER"
                txtZodiac.Text = "Cancer (June 21 -- July 22):  Intuitive, sensitive, responsive, aware, family/home oriented, shy, understanding, feeling, imaginative, dependable, conservative, loving, but can be moody, touchy, prikcly, hostile. "
            End If
        End If
        If cboMonths.SelectedItem = "June" Then
            If cboDays.SelectedItem <= 20 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Gemini.jpg")
                lblMarriageZodiac.Text = "GEMINI"
                txtZodiac.Text = "Gemini (May 20 -- June 20):  Productive, articulate, intelligent, curious, persuasive, witty, young, clever, cheerful, explorer, smooth, smart, convincing, amusing, gregarious, ingenious, but can be obstinate, can talk too much, tense, cunning, superficial, fickle, shallow, inconsistent, superficial, irritating and irritable. "
            End If
        End If
        ' May splits at 20: day 20 onward is Gemini, matching the May 20 start in its text, and 19
        ' and earlier is Taurus below.
        If cboMonths.SelectedItem = "May" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Gemini.jpg")
                lblMarriageZodiac.Text = "GEMINI"
                txtZodiac.Text = "Gemini (May 20 -- June 20):  Productive, articulate, intelligent, curious, persuasive, witty, young, clever, cheerful, explorer, smooth, smart, convincing, amusing, gregarious, ingenious, but can be obstinate, can talk too much, tense, cunning, superficial, fickle, shallow, inconsistent, superficial, irritating and irritable. "
            End If
        End If
        If cboMonths.SelectedItem = "May" Then
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Taurus.jpg")
                lblMarriageZodiac.Text = "TAURUS"
                txtZodiac.Text = "Taurus (April 20 -- May 19):  conservative, sensible, responsible, meticulous, artistic, loyal consistent, dependable, generous, physically strong, can be rigid, stubborn, selfish, suspicious, hot-tempered.  "
            End If
        End If
        ' April splits at 20: day 20 onward is Taurus and 19 and earlier is Aries in the next
        ' block.
        If cboMonths.SelectedItem = "April" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Taurus.jpg")
                lblMarriageZodiac.Text = "TAURUS"
                txtZodiac.Text = "Taurus (April 20 -- May 19):  conservative, sensible, responsible, meticulous, artistic, loyal consistent, dependable, generous, physically strong, can be rigid, stubborn, selfish, suspicious, hot-tempered.  "
            End If
        End If
        If cboMonths.SelectedItem = "April" Then
            If cboDays.SelectedItem <= 19 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Aries.jpg")
                lblMarriageZodiac.Text = "ARIES"
                txtZodiac.Text = "Aries  (Mar 20 -- April 19):  Outgoing,  Extravert, Energetic, Dynamic, Courageous, Generous, Strong, Extravagant but sometimes can be arrogant, insecure, jealous, concerned with looks and others' opinion. "
            End If
        End If
        ' March 20 and later is Aries; this is the last block, so for a March date its result
        ' stands only when the Pisces block at the top did not match.
        If cboMonths.SelectedItem = "March" Then
            If cboDays.SelectedItem >= 20 Then
                PictureBox1.Image = Image.FromFile(path & "\media/Aries.jpg")
                lblMarriageZodiac.Text = "ARIES"
                txtZodiac.Text = "Aries  (Mar 20 -- April 19):  Outgoing,  Extravert, Energetic, Dynamic, Courageous, Generous, Strong, Extravagant but sometimes can be arrogant, insecure, jealous, concerned with looks and others' opinion. "
            End If
        End If
        ' Disposing frees the old bitmap and the file lock Image.FromFile holds on it. The
        ' identity check keeps the current picture alive when no block replaced it, while a sign
        ' reloaded from the same file is a new Image object, so the old one is still disposed. If
        ' a FromFile call throws, the handler stops before this line and the old picture is not
        ' disposed.
        If OldPicture IsNot Nothing AndAlso OldPicture IsNot PictureBox1.Image Then OldPicture.Dispose()

        ' These are shown even when no month matched, in which case they display whatever
        ' PictureBox1 and the labels already held.
        PictureBox1.Visible = True
        lblMarriageZodiac.Visible = True
        lblZodiac2.Visible = True
        ' btnclickpic becomes visible here but stays disabled, since the Enabled test near the top
        ' always takes its Else branch.
        btnclickpic.Visible = True


    End Sub

    
#End Region

End Class
