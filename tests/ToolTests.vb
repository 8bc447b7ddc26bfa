''' <summary>
''' The dictionary, the zodiac details, the font menu, and the tips and guards that
''' answer the mouse and the keyboard.
''' </summary>
Public Class ToolTests

    <Fact>
    Public Sub TheSynonymMenuTurnsTheDictionaryOnAndASelectedWordIsLookedUp()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ' The first click shows the trial notice yet still turns btngrammerHelp ON; the
                ' second click turns it OFF.
                Main.mnuSynonym.PerformClick()
                Assert.Equal("Not Included|The Dictionary Tool Is Not Included With The Trial Version.", Host.Shown.Single())
                Assert.Equal("ON", Main.btngrammerHelp.Text)
                ' Selecting the first nine characters of txtZodiac gives the MouseUp handler a
                ' word to look up.
                Main.txtZodiac.Select(0, 9)
                ' Under Mono the look-up stops where the OLE DB connection is made.
                Dim Failure As Exception = Assert.Throws(Of NotImplementedException)(
                    Sub() TestHost.Raise(Main, "txtZodiac_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                ' Requiring OleDb in the message ties the exception to the connection step, not to
                ' any other unimplemented call.
                Assert.Contains("OleDb", Failure.Message)
                Main.mnuSynonym.PerformClick()
                Assert.Equal("OFF", Main.btngrammerHelp.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ZodiacDetailsAreNotInTheTrial()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ' Clicking lblMarriageZodiac before any person is entered is expected to give the
                ' input error.
                TestHost.Click(Main.lblMarriageZodiac)
                Assert.StartsWith("Ralvaren Input Error|Please Fill All The Infomation", Host.Shown.Single())
                Main.MenuItem2.PerformClick()
                Main.MenuItem3.PerformClick()
                ' MenuItem2 and MenuItem3 each show the same notice, which has an empty caption
                ' and a trailing space, so the text is matched exactly.
                Assert.Equal(2, Host.Shown.Where(Function(M) M = "|The trial version does not include the Zodiac Details and Characteristic section. ").Count())
                Assert.False(Main.txtPhotoCkickFront.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheFontMenuSetsTheFontOfBothReadingBoxes()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Dim Large As New Font("Arial", 20, FontStyle.Bold)
                Main.txtLink.Font = Large
                Main.txtPhotoCkickFront.Font = Large
                ' Press searches the font dialog's controls recursively for a button labelled OK,
                ' ignoring & mnemonic marks.
                Host.OnDialog = Sub(F) TestHost.Press(F, "OK")
                Main.mnuFont.PerformClick()
                ' Assert.Same requires both boxes to hold the dialog's own font object; the bold
                ' Arial set beforehand shows the old font was replaced.
                Assert.Same(Main.FontDialog1.Font, Main.txtLink.Font)
                Assert.Same(Main.FontDialog1.Font, Main.txtPhotoCkickFront.Font)
                Assert.False(Main.txtLink.Font.Bold)
            End Sub)
    End Sub

    <Fact>
    Public Sub BalloonTipsOpenOnF1AndOnTheSixthPressAndCloseOnTheNextKeyOrLeave()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ' TT1 and its Tip field are private; a Nothing Tip means no balloon is open.
                Dim Balloon As CBalloonToolTip = TestHost.Field(Main, "TT1")
                ' F1 in txtName is expected to open a balloon titled "Before changing your name",
                ' and any other key, here A, to close it.
                TestHost.Raise(Main, "txtName_KeyDown", New KeyEventArgs(Keys.F1))
                Dim Tip As ToolTip = TestHost.Field(Balloon, "Tip")
                Assert.True(Tip.IsBalloon)
                Assert.Equal("Before changing your name", Tip.ToolTipTitle)
                TestHost.Raise(Main, "txtName_KeyDown", New KeyEventArgs(Keys.A))
                Assert.Null(TestHost.Field(Balloon, "Tip"))
                ' The check runs before each press, so presses one to five leave Tip empty and
                ' only the sixth opens the balloon.
                For Press As Integer = 1 To 6
                    Assert.Null(TestHost.Field(Balloon, "Tip"))
                    TestHost.Raise(Main, "btnCkName_MouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                Next
                Assert.NotNull(TestHost.Field(Balloon, "Tip"))
                ' Leaving txtName closes the open balloon.
                TestHost.Fire(Main.txtName, "OnLeave")
                Assert.Null(TestHost.Field(Balloon, "Tip"))
            End Sub)
    End Sub

    <Fact>
    Public Sub HintsAndCopyGuardsAnswerTheMouseAndKeys()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                ' Tool is a private ToolTip that gives the month combo its hint.
                Assert.Equal("Please Enter Your Birth Month", CType(TestHost.Field(Main, "Tool"), ToolTip).GetToolTip(Main.cboMonths))
                ' Hovering writes the year hint to the status bar, and leaving clears it.
                TestHost.Fire(Main.cboYears, "OnMouseHover")
                Assert.Equal("Select The Year You Were Born In.", Main.StatusBar1.Text)
                TestHost.Fire(Main.cboYears, "OnMouseLeave")
                Assert.Equal("", Main.StatusBar1.Text)
                ' The control key alone in txtZodiac counts as a copy attempt and brings up the
                ' copy error.
                TestHost.Raise(Main, "txtZodiac_KeyDown", New KeyEventArgs(Keys.ControlKey))
                Assert.Equal("Copy Error|You cannot copy this information.", Host.Shown.Single())
                ' Shown holds two entries in all, the copy error and one trial notice, so the
                ' second Enter of Personal_Year opens no further box.
                TestHost.Fire(Main.Personal_Year, "OnEnter")
                TestHost.Fire(Main.Personal_Year, "OnEnter")
                Assert.Equal("|The trial version does not include the Personal Year section. ", Host.Shown.Last())
                Assert.Equal(2, Host.Shown.Count)
            End Sub)
    End Sub

End Class
