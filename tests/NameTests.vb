''' <summary>The name analysis behind btnCkName, and the checks on the name boxes.</summary>
Public Class NameTests

    ''' <summary>
    ''' John Smith, born January 1, 1998, with the date and middle-name questions switched off.
    ''' </summary>
    Friend Shared Function Analyse(ByVal Host As TestHost) As Form1
        Dim Main As Form1 = TestHost.Start()
        ' With these two boxes checked, btnCkName asks neither question, so no answer needs
        ' queueing and Host.Shown stays empty.
        Main.ckCustom2.Checked = True
        Main.ckCustom4.Checked = True
        ' January 1, 1998 gives the birth number 11, which the maturity reading adds to the name
        ' number.
        BirthTests.ChooseDate(Main, 1, 1, 1998)
        Main.txtName.Text = "John"
        Main.txtLastName.Text = "Smith"
        Main.btnCkName.PerformClick()
        Return Main
    End Function

    <Fact>
    Public Sub TheNameGivesItsFourNumbersReadingsMatchAndWeekday()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = Analyse(Host)
                ' J1 O6 H8 N5 + S1 M4 I9 T2 H8 = 44 -> 8; vowels O6 I9 = 15 -> 6; the rest 29 -> 2;
                ' maturity joins birth and name, "11" & "8" -> 1 + 1 + 8 = 10 -> 1.
                Assert.Equal("8", Main.lblYourRalvaren.Text)
                ' The birth number stays 11 rather than reducing to 2, both in the button captions
                ' and in lbl1.
                Assert.Equal({"Birth:(11)", "Destiny:(8)", "Soul:(6)", "Personality:(2)", "Maturity:(1)"},
                             {Main.btnAllNumbers.Text, Main.btnAllNumbers2.Text, Main.btnAllNumbers3.Text, Main.btnAllNumbers4.Text, Main.btnAllNumbers5.Text})
                Assert.Equal({"11", "8", "6", "2", "1"}, {Main.lbl1.Text, Main.lbl2.Text, Main.lbl3.Text, Main.lbl4.Text, Main.lbl5.Text})
                Assert.Contains("Your Soul, The Number 6", Main.RichTex2front.Text)
                Assert.Contains("Your Personality, The Number 2", Main.RichTex3front.Text)
                Assert.Contains("Your Destiny, The Number 8", Main.RichTex4front.Text)
                Assert.Contains("Your Maturity, The Number 1", Main.RichTex5front.Text)
                ' With the name number 8 and the birth number 11, the result text opens with the
                ' master-number remark.
                Assert.StartsWith("Wow! That is a Master Number.", Main.lblFullResult.Text.Trim())
                ' January 1, 1998 fell on a Thursday, which lblDetail spells out letter by letter.
                Assert.Contains("T-H-U-R-S-D-A-Y", Main.lblDetail.Text)
                ' And evaluates all three parts, and any one of them being false fails the test.
                Assert.True(Main.btnAllNumbers5.Visible And Main.Buttonsize.Visible And Main.btnclickpic.Enabled)
                Assert.Empty(Host.Shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheMaturityNumberAddsTheBirthAndNameNumbers()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = Analyse(Host)
                ' January 1, 1997: birth 1; John Abe: 28 -> 1. 1 + 1 = 2, not the master 11.
                BirthTests.ChooseDate(Main, 1, 1, 1997)
                Main.txtLastName.Text = "Abe"
                Main.btnCkName.PerformClick()
                Assert.Equal({"1", "1", "2"}, {Main.lbl1.Text, Main.lbl2.Text, Main.lbl5.Text})
                ' January 1, 1980: birth 2; John Ford: 45 -> 9. 2 + 9 = 11, and its reading.
                BirthTests.ChooseDate(Main, 1, 1, 1980)
                Main.txtLastName.Text = "Ford"
                Main.btnCkName.PerformClick()
                ' The maturity total 11 is kept as a master number, not reduced to 2.
                Assert.Equal({"2", "9", "11"}, {Main.lbl1.Text, Main.lbl2.Text, Main.lbl5.Text})
                Assert.Contains("Your Maturity, The Number 11", Main.RichTex5front.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDateAndMiddleNameQuestionsComeFirst()
        TestHost.Run(
            Sub(Host)
                ' Without the custom boxes, the default date January 1, 1920 is put to the user
                ' before any analysis.
                Dim Main As Form1 = TestHost.Start()
                Main.txtName.Text = "John"
                Main.txtLastName.Text = "Smith"
                ' Answers are taken in the order the questions come, and No to the date question
                ' ends the click without a result.
                Host.Answers.Enqueue(DialogResult.No)
                Main.btnCkName.PerformClick()
                Assert.StartsWith("Date of Birth Conformation.|Is January 1, 1920 correct?", Host.Shown.Single())
                Assert.Equal("", Main.lblYourRalvaren.Text)
                Host.Answers.Enqueue(DialogResult.Yes)
                ' Yes accepts the date and No declines the middle name; a message follows, txtMI
                ' is set to two blanks and the analysis still runs.
                Host.Answers.Enqueue(DialogResult.No)
                Main.btnCkName.PerformClick()
                Assert.StartsWith("Invalid Information|Please enter your Middle Name.", Host.Shown.Last())
                Assert.Equal("  ", Main.txtMI.Text)
                ' The name number 8 comes from John Smith alone, so the 1920 date does not change
                ' it.
                Assert.Equal("8", Main.lblYourRalvaren.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyLastNameStopsTheAnalysis()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Main.ckCustom2.Checked = True
                Main.txtName.Text = "John"
                ' The click stops at the missing last name, with one message, no Ralvaren number
                ' and no result buttons.
                Main.btnCkName.PerformClick()
                Assert.StartsWith("Invalid Information |You must enter the full name", Host.Shown.Single())
                Assert.Equal("", Main.lblYourRalvaren.Text)
                Assert.False(Main.btnAllNumbers.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DigitsAndOtherSignsStayOutOfTheNameBoxes()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ' The KeyPressEventArgs is kept so that its Handled flag can be read after the
                ' handler, which is raised by name.
                Dim Key As New KeyPressEventArgs("5"c)
                TestHost.Raise(Main, "txtName_Press", Key)
                ' Setting Handled to True drops the typed digit from the box.
                Assert.True(Key.Handled)
                Assert.StartsWith("Number Error|", Host.Shown.Single())
                Key = New KeyPressEventArgs("J"c)
                TestHost.Raise(Main, "txtName_Press", Key)
                Assert.False(Key.Handled)
                Main.txtLastName.Text = "Sm$"
                ' The key up handler cleans the box itself, removing "$" from the text already
                ' typed.
                TestHost.Raise(Main, "txtLastName_KeyUp", New KeyEventArgs(Keys.D4))
                Assert.Equal("Sm", Main.txtLastName.Text)
                Assert.StartsWith("Invalid Information |This is not a valid entry.", Host.Shown.Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangingANameClearsTheEarlierResult()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = Analyse(Host)
                ' Editing txtMI alone is enough to clear the earlier result, without clicking
                ' btnCkName again.
                Main.txtMI.Text = "A"
                Assert.False(Main.btnAllNumbers.Visible)
                Assert.False(Main.lbl1.Visible)
                Assert.Equal("", Main.lblDetail.Text)
            End Sub)
    End Sub

End Class
