''' <summary>The trial counter, the registration gate and the registered start.</summary>
Public Class StartTests

    <Fact>
    Public Sub RegisteredStartShowsTheMainWindowWithTheNumerologyArticle()
        TestHost.Run(
            Sub(Host)
                ' With the defaults, Start writes ClockTime to both akty.ini files, sets the run
                ' count to 0 and deletes Custom.
                Dim Main As Form1 = TestHost.Start()
                Assert.True(Main.Visible)
                ' A full start is expected to leave seven tab pages, twelve months, and 1920
                ' selected as the year.
                Assert.Equal(7, Main.TabControl1.TabPages.Count)
                Assert.Contains("What Is Ralvaren", Main.txtLink.Text)
                Assert.Equal("What Is Ralvaren       >", Main.btnWhatRalvaren.Text)
                Assert.Equal(12, Main.cboMonths.Items.Count)
                Assert.Equal("1920", Main.cboYears.SelectedItem)
                ' countFolders is private and read through reflection; only a positive value is
                ' required.
                Assert.True(CInt(TestHost.Field(Main, "countFolders")) > 0)
                ' The default start is expected to leave a visible TrainingVideo window as well.
                Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(F) TypeOf F Is TrainingVideo AndAlso F.Visible)
                Assert.Empty(Host.Shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub RunsFromTheThirtyFirstWarnAndGoOn()
        TestHost.Run(
            Sub(Host)
                ' A stored count of 30 makes this start the thirty-first: Trial Expiration is
                ' shown once, yet the months are still filled, so the start carries on.
                Dim Main As Form1 = TestHost.Start(Runs:=30)
                Assert.StartsWith("Trial Expiration|", Host.Shown.Single())
                Assert.Equal(12, Main.cboMonths.Items.Count)
                ' GetSetting reads the same key Start wrote with SaveSetting, now raised by one.
                Assert.Equal("31", GetSetting("Ak30", "Counts", "NumAkTm"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheSixtiethRunEndsTheProgramBeforeTheMainWindow()
        TestHost.Run(
            Sub(Host)
                ' Message boxes take the queued answers in order, so OK goes to the first one, the
                ' Trial Expired notice.
                Host.Answers.Enqueue(DialogResult.OK)
                Host.Answers.Enqueue(DialogResult.No)
                ' A stored count of 59 makes this the sixtieth run; Looped runs Form1 under
                ' Application.Run, so Start returns only once the program has ended.
                Dim Main As Form1 = TestHost.Start(Runs:=59, Looped:=True)
                Assert.StartsWith("Trial Expired|", Host.Shown.Single())
                Assert.True(Main.IsDisposed)
                ' Empty months show the form was closed before its lists were filled.
                Assert.Empty(Main.cboMonths.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutClockTimeTheRegistrationWindowOpensAndClosingItEndsTheProgram()
        TestHost.Run(
            Sub(Host)
                Dim Wizard As Reg = Nothing
                Dim IdNumber As String = "", Licence As String = ""
                ' With Registered False both akty.ini files are deleted, so the Reg window opens;
                ' the handler copies its ID and licence labels and then closes it.
                Host.OnDialog = Sub(F)
                                    Wizard = F
                                    IdNumber = Wizard.lblIDNum.Text
                                    Licence = Wizard.lblLic.Text
                                    F.Close()
                                End Sub
                Host.Answers.Enqueue(DialogResult.No)
                Dim Main As Form1 = TestHost.Start(Registered:=False, Looped:=True)
                ' The ID is expected as three groups of five digits joined by " - ", and the
                ' licence to include the Windows user name.
                Assert.Matches("^\d{5} - \d{5} - \d{5}$", IdNumber)
                Assert.Contains(Environment.UserName, Licence)
                Assert.Empty(Host.Shown)
                Assert.False(Wizard.Visible)
                Assert.True(Main.IsDisposed)
                Assert.Empty(Main.cboMonths.Items)
            End Sub)
    End Sub

    ''' <summary>The phone path refuses every number that is not the confirmation number.</summary>
    <Fact>
    Public Sub AWrongConfirmationNumberIsRefusedAndCleared()
        TestHost.Run(
            Sub(Host)
                ' Reg is shown on its own, without Form1.
                Dim Wizard As New Reg
                Wizard.Show()
                Wizard.rdTelephone2.Checked = True
                ' Choosing the telephone path and connecting is expected to reveal btnRegNow.
                Wizard.btnConnect.PerformClick()
                Assert.True(Wizard.btnRegNow.Visible)
                ' An all-digit entry and a letter entry are both expected to be refused with the
                ' same error, and all three boxes emptied.
                For Each Entry As String In {"00000", "abcde"}
                    Wizard.txtInPutReg1.Text = Entry
                    Wizard.txtInPutReg2.Text = Entry
                    Wizard.txtInPutReg3.Text = Entry
                    Assert.True(Wizard.btnRegNow.Enabled)
                    Wizard.btnRegNow.PerformClick()
                    Assert.Equal("Error|This Is Not A Valid Confirmation Number", Host.Shown.Last())
                    Assert.Equal("", Wizard.txtInPutReg1.Text & Wizard.txtInPutReg2.Text & Wizard.txtInPutReg3.Text)
                Next
                ' The check passes when akty.ini is missing or lacks txtInPutReg's text, so a
                ' refused number must not end up in that file.
                Assert.False(File.Exists(TestHost.StartupPath & "\media\akty.ini") AndAlso
                             File.ReadAllText(TestHost.StartupPath & "\media\akty.ini").Contains(Wizard.txtInPutReg.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheInternetPathSaysWhenThereIsNoConnection()
        TestHost.Run(
            Sub(Host)
                Dim Wizard As New Reg
                Wizard.Show()
                Wizard.rdInternet2.Checked = True
                ' The test expects the connection check to fail where it runs, showing Connection
                ' Error and relabelling the button Try Again.
                Wizard.btnConnect.PerformClick()
                Assert.StartsWith("Connection Error|You are not connected to the internet.", Host.Shown.Single())
                Assert.Equal("Try Again", Wizard.btnConnect.Text)
            End Sub)
    End Sub

End Class
