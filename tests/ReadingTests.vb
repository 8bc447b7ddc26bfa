''' <summary>The full reading, and closing the main window.</summary>
Public Class ReadingTests

    <Fact>
    Public Sub ANumberButtonOpensTheFullReadingAtItsSection()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = NameTests.Analyse(Host)
                ' btnAllNumbers4 is expected to open the full reading in txtPhotoCkickFront, with
                ' the headings below giving the analysed person's numbers.
                Main.btnAllNumbers4.PerformClick()
                Dim Reading As RichTextBox = Main.txtPhotoCkickFront
                Assert.True(Reading.Visible)
                ' Joined as the program joins them: the four readings follow the birth heading.
                Assert.StartsWith("Your Birth, The Number 11 With Capricorn Born under Capricorn with the birth number 11", Reading.Text)
                For Each Heading As String In {"Your Maturity, The Number 1", "Your Destiny, The Number 8", "Your Personality, The Number 2", "Your Soul, The Number 6"}
                    Assert.Contains(Heading, Reading.Text)
                Next
                ' Raise calls the KeyDown handler directly with Escape, which is expected to hide
                ' the reading and bring lbl1 back.
                TestHost.Raise(Main, "txtPhotoCkickFront_KeyDown", New KeyEventArgs(Keys.Escape))
                Assert.False(Reading.Visible)
                Assert.True(Main.lbl1.Visible)
                ' Click fires the label's OnClick; the reading reopens and Buttonsize is hidden
                ' while it shows.
                TestHost.Click(Main.lbl3)
                Assert.True(Reading.Visible)
                Assert.False(Main.Buttonsize.Visible)
                Assert.Empty(Host.Shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub ButtonsizeFoldsAndUnfoldsTheNumberButtons()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = NameTests.Analyse(Host)
                ' The first click is expected to label Buttonsize ">", hide the number buttons and
                ' move Buttonsize onto Your_Ralvaren; the second click labels it "<" and shows
                ' them again.
                Main.Buttonsize.PerformClick()
                Assert.Equal(">", Main.Buttonsize.Text)
                Assert.False(Main.btnAllNumbers.Visible)
                Assert.Same(Main.Your_Ralvaren, Main.Buttonsize.Parent)
                Main.Buttonsize.PerformClick()
                Assert.Equal("<", Main.Buttonsize.Text)
                Assert.True(Main.btnAllNumbers.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheFirstCloseFoldsAnOpenReadingThenCloseAsks()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = NameTests.Analyse(Host)
                Main.btnclickpic.PerformClick()
                Assert.True(Main.txtPhotoCkickFront.Visible)
                ' While a reading is open, the first Close only folds it: the form stays
                ' undisposed and no box is shown.
                Main.Close()
                Assert.False(Main.IsDisposed)
                Assert.False(Main.txtPhotoCkickFront.Visible)
                Assert.Empty(Host.Shown)
                ' The answer is queued before Close so that TestHost.Answer hands No to the Exit
                ' Confirmation box, and No keeps the window open.
                Host.Answers.Enqueue(DialogResult.No)
                Main.Close()
                Assert.StartsWith("Exit Confirmation|", Host.Shown.Single())
                Assert.True(Main.Visible)
                ' Yes lets the close finish; the count of two shows one confirmation for each
                ' close that asked.
                Host.Answers.Enqueue(DialogResult.Yes)
                Main.Close()
                Assert.True(Main.IsDisposed)
                Assert.Equal(2, Host.Shown.Count)
            End Sub)
    End Sub

End Class
