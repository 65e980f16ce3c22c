''' <summary>
''' Opens the main form's menu items after logging in and checks what each one shows or saves.
''' Dialogs are filled in or read by handlers registered with Answer before the menu click that
''' opens them. Any value the test needs afterwards is copied into a local inside the handler. The
''' options test reloads the saved settings, so it checks what was written rather than the value
''' held in memory. The other tests read Messages, the activity grid or files on disk.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub OptionsToggleSavesTheSoundSetting()
        Run(Async Function()
                Await Login()
                ' The loop sets False first and True last, so sound is left enabled once the test
                ' ends.
                For Each wanted In {False, True}
                    Answer(Of FrmOptions)(Sub(f)
                                              f.tsEnableSound.Value = wanted
                                              f.Close()
                                          End Sub)
                    Main.miFileOptions.PerformClick()
                    My.MySettings.Default.Reload()
                    Assert.Equal(wanted, My.MySettings.Default.soundEnabled)
                Next
            End Function)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndEulaReopensAgreed()
        Run(Async Function()
                Await Login()
                Dim version = "", agreed = False
                Answer(Of FrmAbout)(Sub(f)
                                        version = f.lblVersion.Text
                                        f.Close()
                                    End Sub)
                Main.rmiHelpAbout.PerformClick()
                Assert.Equal("Version: 0.0.15", version)
                ' Closing the EULA once agreed leaves the program running.
                Answer(Of FrmEULA)(Sub(f)
                                       agreed = f.chkAgree.Checked
                                       f.Close()
                                   End Sub)
                Main.rmiHelpEULA.PerformClick()
                Assert.True(agreed)
                Assert.True(Main.Visible)
            End Function)
    End Sub

    <Fact>
    Public Sub HelpAccountAndLogMenusOpenTheirPlaces()
        Run(Async Function()
                Await Login()
                ' This machine has no program to open a page or a folder: StartProcess says so.
                For Each item In {Main.rmiHelpTRWebsite, Main.rmiHelpSupport, Main.miAccount, Main.miFileViewLogFiles}
                    ' Messages is cleared for each item, so Assert.Single counts only that item's
                    ' failure message.
                    Messages.Clear()
                    item.PerformClick()
                    Assert.Single(Messages, Function(m) m.StartsWith("Failed to open the file."))
                Next
                ' The pages they name are served by the game host.
                For Each page In {"/", "/support", "/account"}
                    ' Each page is fetched directly through GetData; its body must contain an html
                    ' tag.
                    Assert.Contains("<html", Await modServerAPI.GetData(page))
                Next
            End Function)
    End Sub

    <Fact>
    Public Sub TestButtonLogsAndCreateTemplateWritesTheLog()
        Run(Async Function()
                Await Login()
                Main.pvMain.SelectedPage = Main.pvpShipsComputer
                Main.pvShipComputer.SelectedPage = Main.pvpDeviceInformation
                Main.txtButtonTest.PerformClick()
                ' The test button adds a row whose third cell reads Test. The template below is
                ' expected to hold just that text and a newline.
                Assert.Equal("Test", CStr(Main.gridActivityLog.Rows(0).Cells(2).Value))
                Dim file = String.Format(GetAppDataFolder() & "\TradeRealms\logs\template_{0}.txt", Date.Today.ToString("yyyyMMdd"))
                ' A template left by an earlier run is deleted, so the wait only succeeds on a
                ' file written by this click.
                If IO.File.Exists(file) Then IO.File.Delete(file)
                Main.btnCreateTemplate.PerformClick()
                Await WaitFor(Function() IO.File.Exists(file))
                Assert.Equal("Test" & Environment.NewLine, IO.File.ReadAllText(file))
            End Function)
    End Sub

End Class
