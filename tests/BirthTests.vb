''' <summary>The birth number, the date lists and the star sign.</summary>
Public Class BirthTests

    ''' <summary>
    ''' The year is set first and the month before the day, because the day list depends on both:
    ''' February 29 can be picked only once 2000 and February are chosen. The indexes assume the
    ''' month list starts at January and the day list at 1.
    ''' </summary>
    Friend Shared Sub ChooseDate(ByVal Main As Form1, ByVal Month As Integer, ByVal Day As Integer, ByVal Year As Integer)
        Main.cboYears.SelectedItem = CStr(Year)
        Main.cboMonths.SelectedIndex = Month - 1
        Main.cboDays.SelectedIndex = Day - 1
    End Sub

    <Fact>
    Public Sub TheBirthNumberAndSignFollowTheChosenDate()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ChooseDate(Main, 2, 29, 2000)
                ' 2 + (2 + 9 -> 11 -> 2) + (2 + 0 + 0 + 0) = 6
                Assert.Equal("6", Main.lblFromBirth.Text)
                ' The sign labels are checked only after a click on txtLastName, the step this
                ' test uses to fill them.
                TestHost.Click(Main.txtLastName)
                Assert.Equal("PISCES", Main.lblMarriageZodiac.Text)
                Assert.StartsWith("Pisces (Feb. 18 -- Mar. 19)", Main.txtZodiac.Text)
                Dim Picture As PictureBox = TestHost.Field(Main, "_PictureBox1")
                Assert.NotNull(Picture.Image)
                Assert.True(Picture.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TotalsWhoseDigitsMakeElevenShowTheMasterNumber()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ' January 1, 1998: 1 + 1 + (1 + 9 + 9 + 8 = 27) = 29, whose digits add to 11.
                ChooseDate(Main, 1, 1, 1998)
                ' Num2String(29) would give 2; "11" shows because the digit sum 11 is kept as a
                ' master number.
                Assert.Equal("11", Main.lblFromBirth.Text)
                Assert.Equal("This Birth Ralvaren is the Master Number. > > >", Main.lblBirthAakadra.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDayListFollowsTheMonthAndTheLeapYear()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ChooseDate(Main, 1, 31, 1999)
                ' Starting from January 31, switching to April cuts the list to 30 days and the
                ' chosen day falls back to 30.
                Main.cboMonths.SelectedItem = "April"
                Assert.Equal(30, Main.cboDays.Items.Count)
                Assert.Equal(30, CInt(Main.cboDays.SelectedItem))
                ' Leap February 2000 has 29 days; choosing 2001 drops the list to 28 and moves day
                ' 29 to 28.
                ChooseDate(Main, 2, 29, 2000)
                Assert.Equal(29, Main.cboDays.Items.Count)
                Main.cboYears.SelectedItem = "2001"
                Assert.Equal(28, Main.cboDays.Items.Count)
                Assert.Equal(28, CInt(Main.cboDays.SelectedItem))
                ' A day that still fits, such as 15, stays chosen when the list shrinks.
                ChooseDate(Main, 2, 15, 2000)
                Main.cboYears.SelectedItem = "2001"
                Assert.Equal(15, CInt(Main.cboDays.SelectedItem))
            End Sub)
    End Sub

    <Fact>
    Public Sub ATypedYearMustBeDigitsFrom1800To2010()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Main.txtScutDate.Text = "1985"
                TestHost.Raise(Main, "txtScutDate_Leave")
                Assert.Equal("1985", Main.cboYears.SelectedItem)
                Assert.Empty(Host.Shown)
                ' 1799 and 2011 fall outside 1800 to 2010, and "198" has too few digits; each one
                ' adds one invalid-entry message.
                For Each Year As String In {"1799", "2011", "198"}
                    Main.txtScutDate.Text = Year
                    TestHost.Raise(Main, "txtScutDate_Leave")
                    Assert.StartsWith("Invalid Information |There seems to be an invalid entry", Host.Shown.Last())
                Next
                Assert.Equal(3, Host.Shown.Count)
                Main.txtScutDate.Text = "19a"
                ' A key up after a letter strips the non-digit, leaving "19", and shows a fourth
                ' message.
                TestHost.Raise(Main, "txtScutDate_KeyUp", New KeyEventArgs(Keys.A))
                Assert.Equal("19", Main.txtScutDate.Text)
                Assert.Equal(4, Host.Shown.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Num2StringAddsTheDigitsDownToOne()
        Dim Numbers As New Ralvaren_Method
        ' Num2String keeps no master number: 29 goes to 11 and then to 2, while single digits, 0
        ' included, come back as they are.
        Assert.Equal("7", Numbers.Num2String(1987))
        Assert.Equal("2", Numbers.Num2String(29))
        Assert.Equal("9", Numbers.Num2String(9))
        Assert.Equal("0", Numbers.Num2String(0))
    End Sub

End Class
