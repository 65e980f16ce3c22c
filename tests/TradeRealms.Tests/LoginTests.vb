Imports Newtonsoft.Json.Linq

''' <summary>
''' Each test logs in, or tries to, through the Login helper, then checks the Main form, the account
''' state and the server's view of the session.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub LoginWithShipShowsBridgeAndSectorAndWritesTheLog()
        Run(Async Function()
                Await Login("captain@localhost", "captain1")
                Assert.True(account.isLoggedIn)
                Assert.Equal("Captain Vega", configs.userInfo.DisplayName)
                Assert.Equal("127.0.0.1", configs.userInfo.ExternalIP)
                Assert.Same(Main.pvpBridge, Main.pvMain.SelectedPage)
                Assert.Equal("1", Main.btnHelmWarpCurrent.Text)
                Assert.Equal("Corsair", Main.lblHelmShips.Text)
                Assert.Equal("50,000", Main.lblCredits.Text)
                Assert.False(Main.miFileLogin.Enabled)

                ' The client log: the local file, and the server's copy while logged in.
                Await modUtils.Log("web log check", True, True)
                ' The client's local log is one file per day under the application data folder,
                ' named tr_ followed by the date as yyyyMMdd.
                Dim file = String.Format(GetAppDataFolder() & "\TradeRealms\logs\tr_{0}.txt", Date.Today.ToString("yyyyMMdd"))
                Dim text = IO.File.ReadAllText(file)
                Assert.Contains("Logged in as Captain Vega", text)
                Assert.Contains("web log check", text)
                ' TR_STUB_LOG names the file where the server the tests run against records what
                ' it receives, so finding the same text there shows that the copy was sent.
                Assert.Contains("web log check", IO.File.ReadAllText(Environment.GetEnvironmentVariable("TR_STUB_LOG")))

                ' A copy that cannot be sent leaves one entry in the local file, and no more.
                Dim port = My.MySettings.Default("gamePort")
                ' Port 1 makes sending the server copy fail. The saved port is put back right
                ' after the call so that later calls reach the server again.
                My.MySettings.Default("gamePort") = 1
                Await modUtils.Log("unsent log check", True, True)
                My.MySettings.Default("gamePort") = port
                ' The short delay gives the failure time to be written to the local file before it
                ' is read.
                Await Task.Delay(500)
                ' Skipping the earlier text's length leaves only what was written since the first
                ' read. Exactly one Stack Trace in it shows the failure was logged once.
                Dim added = IO.File.ReadAllText(file).Substring(text.Length)
                Assert.Contains("unsent log check", added)
                Assert.Single(System.Text.RegularExpressions.Regex.Matches(added, "Stack Trace:"))
            End Function)
    End Sub

    <Fact>
    Public Sub LoginWithoutShipShowsStarbasePrime()
        Run(Async Function()
                Await Login("rookie@localhost", "rookie1")
                Assert.True(account.isLoggedIn)
                Assert.Same(Main.pvpStarbasePrime, Main.pvMain.SelectedPage)
                ' Without a ship, the bridge page is removed from the tabs, not just left
                ' unselected.
                Assert.False(Main.pvMain.TabPages.Contains(Main.pvpBridge))
                Assert.True(Main.btnSBPApplyForWarship.Enabled)
            End Function)
    End Sub

    <Fact>
    Public Sub RefusedLoginShowsTheServersMessage()
        Run(Async Function()
                Await Login("captain@localhost", "wrong")
                Assert.False(account.isLoggedIn)
                ' Messages holds exactly the server's refusal text, and the main page view stays
                ' hidden.
                Assert.Equal({"Invalid e-mail or password."}, Messages)
                Assert.False(Main.pvMain.Visible)
            End Function)
    End Sub

    <Fact>
    Public Sub LogoutEndsTheSessionOnBothSides()
        Run(Async Function()
                Await Login()
                Main.miFileLogout.PerformClick()
                Await WaitFor(Function() Not account.isLoggedIn)
                Assert.False(Main.pvMain.Visible)
                Assert.True(Main.miFileLogin.Enabled)
                ' Calls without a session are refused.
                Dim reply As New sr(JObject.Parse(Await modServerAPI.GetData("/game/ship")))
                Assert.False(reply.success)
                Assert.Equal("NOT_LOGGED_IN", reply.code)
            End Function)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowLogsOutFirst()
        Run(Async Function()
                Await Login()
                Dim token = modServerAPI.SessionToken
                Main.Close()
                Await WaitFor(Function() Not account.isLoggedIn)
                ' The old session no longer answers.
                modServerAPI.SessionToken = token
                Dim reply As New sr(JObject.Parse(Await modServerAPI.GetData("/game/ship")))
                modServerAPI.SessionToken = ""
                Assert.Equal("NOT_LOGGED_IN", reply.code)
            End Function)
    End Sub

End Class
