Public Class StartTests

    <Fact>
    Public Sub EulaComesFirstUntilAgreedThenMainWindowOpensLoggedOut()
        Run(Async Function()
                ' A fresh main window and EULA, as at a program start, so that Load runs.
                If account.isLoggedIn Then Await Main.DoLogout()
                Main.Close()
                My.MyProject.Forms.FrmEULA.Dispose()
                My.MySettings.Default.AgreedEULA = False
                ' Agree without the tick is refused; then the tick and Agree let the main window open.
                Answer(Of FrmEULA)(Sub(f)
                                       f.btnAgree.PerformClick()
                                       f.chkAgree.Checked = True
                                       f.btnAgree.PerformClick()
                                   End Sub)
                Main.Show()
                Await WaitFor(Function() Main.Visible)
                Assert.True(My.MySettings.Default.AgreedEULA)
                Assert.Contains(Messages, Function(m) m.StartsWith("You must check the Agree checkbox"))
                Assert.False(Main.pvMain.Visible)
                Assert.True(Main.miFileLogin.Enabled)
                Assert.False(Main.miFileLogout.Enabled)
                Main.Close()

                ' Once agreed, the main window opens with no EULA (a modal EULA would hold Show).
                Main.Show()
                Assert.True(Main.Visible)
                Assert.True(IO.Directory.Exists(modUtils.GetAppDataFolder() & "\TradeRealms\logs"))
                Main.Close()
            End Function)
    End Sub

End Class
