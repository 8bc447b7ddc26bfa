''' <summary>The About tab, the help window and the Lucky Job tab.</summary>
Public Class AboutTests

    ''' <summary>
    ''' Clicks each article button in turn. For each click it expects txtLink to show that article,
    ''' the clicked button to end in "&gt;" on a light grey back colour, and the button clicked just
    ''' before it to end in "&lt;" again.
    ''' </summary>
    <Fact>
    Public Sub EachArticleButtonOpensItsArticleAndTakesTheMarker()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Main.TabControl1.SelectedTab = Main.About_Ralvaren
                TestHost.Pump()
                Dim Articles As New Dictionary(Of Button, String) From {
                    {Main.btnWhatAstrolo, "What Is Astrology"}, {Main.btnHistory, "Ralvaren's History"},
                    {Main.btnQuran, "Numerology In The Quran"}, {Main.btnBible, "Numerology In The Bible"},
                    {Main.bthTorah, "Numerology In The Torah"}, {Main.btnGita, "Numerology In Hinduism"},
                    {Main.btnWhyWork, "Why This Works"}, {Main.btnWhatRalvaren, "What Is Ralvaren"}}
                ' Starting at btnWhatRalvaren means the first pass checks that it shows "<" once
                ' btnWhatAstrolo is clicked. It is also the last entry added, so the About Us
                ' check below expects it to end the loop marked.
                Dim Previous As Button = Main.btnWhatRalvaren
                For Each Article In Articles
                    Article.Key.PerformClick()
                    ' The text is trimmed first, so leading blanks in txtLink do not fail the
                    ' match.
                    Assert.StartsWith(Article.Value, Main.txtLink.Text.Trim())
                    Assert.EndsWith(">", Article.Key.Text)
                    Assert.Equal(Color.LightGray, Article.Key.BackColor)
                    If Previous IsNot Article.Key Then Assert.EndsWith("<", Previous.Text)
                    Previous = Article.Key
                Next
                ' btnAboutUs is not one of the dictionary's articles, yet it must still take the
                ' marker off btnWhatRalvaren.
                Main.btnAboutUs.PerformClick()
                Assert.StartsWith("About Us", Main.txtLink.Text.Trim())
                Assert.EndsWith("<", Main.btnWhatRalvaren.Text)
                Assert.Empty(Host.Shown)
            End Sub)
    End Sub

    ''' <summary>
    ''' Hovering pic3Page highlights it and turns its caption red. Pages 1 and 3 each open a
    ''' TrainingVideo window, while each of the other four gives the trial message.
    ''' </summary>
    <Fact>
    Public Sub HowToShowsSixPagesOfWhichTheTrialOpensTwo()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Main.TabControl1.SelectedTab = Main.About_Ralvaren
                TestHost.Pump()
                Main.btnHowTo.PerformClick()
                Dim Pages() As PictureBox = {Main.pic1Page, Main.pic2Page, Main.pic3Page, Main.pic4Page, Main.pic5Page, Main.pic6Page}
                Assert.All(Pages, Sub(Page) Assert.True(Page.Visible And Page.Image IsNot Nothing))
                TestHost.Fire(Main.pic3Page, "OnMouseEnter")
                Assert.Equal(Color.LightGray, Main.pic3Page.BackColor)
                Assert.Equal(Color.Red, Main.lblclip3.ForeColor)
                Assert.Equal(Color.Black, Main.lblclip6.ForeColor)
                ' The windows are counted first because a TrainingVideo window may already be open
                ' from start-up, so only the rise of two is checked.
                Dim Videos As Integer = Application.OpenForms.OfType(Of TrainingVideo)().Count()
                TestHost.Click(Main.pic1Page)
                TestHost.Click(Main.pic3Page)
                Assert.Equal(Videos + 2, Application.OpenForms.OfType(Of TrainingVideo)().Count())
                Assert.Empty(Host.Shown)
                For Each Locked As PictureBox In {Main.pic2Page, Main.pic4Page, Main.pic5Page, Main.pic6Page}
                    TestHost.Click(Locked)
                Next
                ' There must be exactly four, one for each locked page, each matching the caption
                ' and text joined by "|".
                Assert.Equal(4, Host.Shown.Where(Function(M) M = "Video Tutorial|This tutorial is not include with Trial Version.").Count())
                ' _PictureBox2 is reached through TestHost.Field by its field name, and its
                ' message must be the last one shown.
                TestHost.Click(CType(TestHost.Field(Main, "_PictureBox2"), PictureBox))
                Assert.Contains("54 pages Numerology Manual", Host.Shown.Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub TheHelpButtonOpensTheHelpWindowAtItsHeading()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Main.btnAddHelp3.PerformClick()
                ' Single fails when the click opens no Help window or more than one.
                Dim Window As Help = Application.OpenForms.OfType(Of Help)().Single()
                Assert.True(Window.Visible)
                Assert.Contains("Word And Meaning", Window.rtfHelp.Text)
                Assert.Contains("Save and Open", Window.rtfHelp.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLuckyJobTabOpensThePopUpThatSetsItsPicture()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Main.TabControl1.SelectedTab = Main.Lucky_Job
                ' The old image is kept so that NotSame can prove clicking picMoreBoss put a new
                ' Image object on the tab.
                Dim Before As Image = Main.Lucky_Job.BackgroundImage
                TestHost.Click(Main.TabControl1)
                Dim Popup As MoreFinding = Application.OpenForms.OfType(Of MoreFinding)().Single()
                TestHost.Fire(Popup.lblMoreHouse, "OnMouseEnter")
                Assert.Contains("house or apartments", Popup.lblMoreDetail.Text)
                TestHost.Click(Popup.picMoreBoss)
                Assert.NotSame(Before, Main.Lucky_Job.BackgroundImage)
                Assert.True(Popup.IsDisposed)
            End Sub)
    End Sub

End Class
