''' <summary>Saving and opening a person, and the options.</summary>
Public Class PersonTests

    ''' <summary>Answers a file dialog of the program with the given name, or the one it offers.</summary>
    Private Shared Sub Accept(ByVal Dialog As FileDialog, ByVal FileName As String)
        ' When FileName is Nothing the name the dialog already offers is kept; the combo box and
        ' the button are private fields of the dialog, reached through TestHost.Field.
        If FileName IsNot Nothing Then CType(TestHost.Field(Dialog, "fileNameComboBox"), ComboBox).Text = FileName
        ' Clicking the dialog's own button gives the answer; this runs from OnDialog, which
        ' TestHost posts once the modal dialog is visible.
        CType(TestHost.Field(Dialog, "openSaveButton"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub APersonIsSavedAndOpenedAgain()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = NameTests.Analyse(Host)
                ' Ticking ChSave is expected to reveal Button5, labelled "S" for save.
                Main.ChSave.Checked = True
                Assert.True(Main.Button5.Visible)
                Assert.Equal("S", Main.Button5.Text)
                ' OnDialog is replaced before each click, so the save dialog and later the open
                ' dialog each get their own answer.
                Host.OnDialog = Sub(F) Accept(Main.SaveFileDialog1, Nothing)
                Main.Button5.PerformClick()
                ' The expected file is John.aak in RalvarenData under the Personal folder, named
                ' after the person the analysis filled in.
                Dim Saved As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "RalvarenData", "John.aak")
                Assert.Contains("txtLastName=Smith", File.ReadAllText(Saved))

                ' Clearing the names and choosing another date makes the later checks prove the
                ' values come from the file, not from what was left on the form.
                Main.txtName.Text = ""
                Main.txtLastName.Text = ""
                BirthTests.ChooseDate(Main, 5, 5, 1950)
                ' With the fields changed, Button5 is expected to offer opening, labelled "O".
                Assert.Equal("O", Main.Button5.Text)
                Host.OnDialog = Sub(F) Accept(Main.OpenFileDialog1, Saved)
                Main.Button5.PerformClick()
                Assert.Equal("John", Main.txtName.Text)
                Assert.Equal("Smith", Main.txtLastName.Text)
                ' The file brings back John Smith born 1 January 1998, and the form is expected to
                ' show 8 and 11 for that person again.
                Assert.Equal({"January", "1", "1998"}, {Main.cboMonths.SelectedItem, CStr(Main.cboDays.SelectedItem), Main.cboYears.SelectedItem})
                Assert.Equal("8", Main.lblYourRalvaren.Text)
                Assert.Equal("11", Main.lblFromBirth.Text)
                ' An empty Shown means no message box opened during the save or the open.
                Assert.Empty(Host.Shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreWrittenToCustomAndReadBackAtTheNextStart()
        TestHost.Run(
            Sub(Host)
                Dim Main As Form1 = TestHost.Start()
                Main.btnCustomOption.PerformClick()
                ' The custom option button is expected to shrink TabControl1 to 824 by 36; saving
                ' the settings restores 824 by 568.
                Assert.Equal(New Size(824, 36), Main.TabControl1.Size)
                Main.ckCustom5.Checked = True
                Main.ckVideo.Checked = True
                ' A click gives the button the focus, which the tab control then takes back.
                Main.btnSaveSettingsF.Focus()
                Main.btnSaveSettingsF.PerformClick()
                ' Pump lets the focus change and any posted work finish before the size is
                ' checked.
                TestHost.Pump()
                Assert.Equal(New Size(824, 568), Main.TabControl1.Size)
                ' Custom beside the program holds the options as name=1 lines, the same format
                ' Start writes from its Options argument.
                Assert.Contains("ckCustom5=1", File.ReadAllText(TestHost.StartupPath & "\Custom"))
                ' Cusfrm's ckCustom54 is expected to be checked along with ckCustom5.
                Assert.Equal(CheckState.Checked, CType(TestHost.Field(Main, "Cusfrm"), Custom).ckCustom54.CheckState)
                ' Disposing every open form ends the first session, so the new Form1 has only the
                ' Custom file to go by.
                For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    Open.Dispose()
                Next

                Dim Again As New Form1
                Again.Show()
                TestHost.Pump()
                Assert.True(Again.ckCustom5.Checked)
                Assert.True(Again.ckVideo.Checked)
                ' With ckVideo checked, no TrainingVideo window is expected at start, unlike the
                ' default start.
                Assert.False(Application.OpenForms.OfType(Of TrainingVideo)().Any())
                Again.btnUnCheckF.PerformClick()
                Assert.False(Again.ckCustom5.Checked Or Again.ckVideo.Checked)
                ' Deleting Custom keeps these options out of later tests.
                File.Delete(TestHost.StartupPath & "\Custom")
            End Sub)
    End Sub

    <Fact>
    Public Sub TheCustomDialogShowsTheOptionsReadAtStartAndHandsItsChoicesBack()
        TestHost.Run(
            Sub(Host)
                ' "ChSave=1" is written to Custom before Form1 loads.
                Dim Main As Form1 = TestHost.Start(Options:="ChSave=1")
                Dim Shown As Boolean
                ' Runs when the Custom dialog is modal: records whether ChSave4 came up checked,
                ' ticks ckCustom54 and confirms with OK.
                Host.OnDialog = Sub(F)
                                    Dim Options As Custom = F
                                    Shown = Options.ChSave4.Checked
                                    Options.ckCustom54.Checked = True
                                    Options.btnOK.PerformClick()
                                End Sub
                ' Fire calls the protected OnDoubleClick of the status bar, which is expected to
                ' open the Custom dialog.
                TestHost.Fire(Main.StatusBar1, "OnDoubleClick")
                Assert.True(Shown)
                ' After OK the main form is expected to keep ChSave, show Button5, and take
                ' ckCustom54 over as ckCustom5.
                Assert.True(Main.ChSave.Checked)
                Assert.True(Main.Button5.Visible)
                Assert.True(Main.ckCustom5.Checked)
            End Sub)
    End Sub

End Class
