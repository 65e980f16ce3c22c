Imports Newtonsoft.Json.Linq

''' <summary>
''' Each test logs in, works the bridge controls of the main form, and checks the helm labels, fuel
''' gauge, port panel and activity log against the replies for a fixed set of sectors.
''' </summary>
Public Class BridgeTests

    ''' <summary>
    ''' Clicks the helm radio labelled with the target sector. First throws if no radio shows that
    ''' number, so the target must be a warp of the current sector. The method then waits until both
    ''' the current-warp button and the loaded sector name the target, so the caller's assertions
    ''' see the finished move.
    ''' </summary>
    Private Shared Async Function Warp(sector As Integer) As Task
        Dim radio = {Main.rdoHelmWarp1, Main.rdoHelmWarp2, Main.rdoHelmWarp3, Main.rdoHelmWarp4, Main.rdoHelmWarp5, Main.rdoHelmWarp6}.First(Function(r) r.Text = CStr(sector))
        radio.PerformClick()
        Await WaitFor(Function() Main.btnHelmWarpCurrent.Text = CStr(sector) AndAlso CurrentSector.Sector.Id = sector)
    End Function

    <Fact>
    Public Sub HelmMovesThroughWarpsAndShowsEachSector()
        Run(Async Function()
                Await Login()
                Await Warp(2)
                Assert.Equal(2, SelectedSector)
                Assert.Equal("Aurora Exchange", Main.lblHelmPort.Text)
                ' This colour marks an ordinary port; the special port of sector 3 below is shown
                ' in gold instead.
                Assert.Equal(Color.FromArgb(150, 206, 214), Main.lblHelmPort.ForeColor)
                Assert.True(Main.btnBridgeDockAtPort.Enabled)
                Assert.Equal("--", Main.lblHelmShips.Text)
                ' One warp from the starting sector leaves 795 of 1000 fuel; the Overspace jump in
                ' OverspaceMovesUpAndDown leaves 775.
                Assert.Equal("795 / 1000", Main.pbShipFuelGauge.Text)
                ' Sector 2 has four warps, so the fifth and sixth radios carry empty text and, as
                ' the next line checks, are hidden.
                Assert.Equal({"1", "3", "5", "11", "", ""}, {Main.rdoHelmWarp1, Main.rdoHelmWarp2, Main.rdoHelmWarp3, Main.rdoHelmWarp4, Main.rdoHelmWarp5, Main.rdoHelmWarp6}.Select(Function(r) r.Text))
                Assert.False(Main.rdoHelmWarp5.Visible)
                ' This is a function rather than a list, so each call reads the labels again after
                ' the later warps.
                Dim portPanel = Function() {Main.lblPortWaterAmount, Main.lblPortWaterValue, Main.lblBridgePortBuySellWater, Main.lblPortPowerAmount, Main.lblPortPowerValue, Main.lblBridgePortBuySellPower}.Select(Function(l) l.Text)
                ' Amount, value and trade direction for water, then the same three for power.
                Assert.Equal({"500", "12", "Sell", "50", "60", "Buy"}, portPanel())
                ' A special port shows in gold and has no resources; a hostile sector shows its owner and status.
                Await Warp(3)
                Assert.Equal("Sol", Main.lblHelmPort.Text)
                Assert.Equal(Color.FromArgb(212, 157, 17), Main.lblHelmPort.ForeColor)
                Assert.Equal({"0", "0", "--", "0", "0", "--"}, portPanel())
                ' Sector 11 is a warp of sector 2, not of sector 3, so the route goes back through
                ' 2.
                Await Warp(2)
                Await Warp(11)
                Assert.Contains("Your ship moved into a hostile sector!", LogText())
                ' The 80 equals the 60 drones plus 20 mines that CombatTests gives sector 11.
                Assert.Contains("Your Drone Losses: 80", LogText())
                Assert.Equal("--", Main.lblHelmPort.Text)
                Assert.False(Main.btnBridgeDockAtPort.Enabled)
                Assert.Equal("--", Main.lblHelmDrones.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub MoveResultsFromTheServerReachTheActivityLog()
        Run(Async Function()
                Await Login()
                ' Clicking the current-warp radio selects the sector the ship is in, here the
                ' starting sector 1.
                Main.rdoHelmWarpCurrent.PerformClick()
                Assert.Equal(1, SelectedSector)
                ' Not a warp of sector 1.
                Assert.False(Await Main.ProcessShipMoveResult(Await moveShip(7)))
                Assert.Contains("Move To sector: 1 -- Failed! [Sector 7 is not a warp of sector 1.]", LogText())
                Assert.True(Await Main.ProcessShipMoveResult(Await moveShip(2)))
                ' From sector 2 the ship goes on to 5 and then to 12, whose arrival writes the
                ' anomaly notice.
                Await Warp(5)
                Await Warp(12)
                Assert.Contains("A spatial anomaly in sector 12", LogText())
            End Function)
    End Sub

    <Fact>
    Public Sub EachMoveCodeWritesItsLine()
        Run(Async Function()
                Await Login()
                Dim cases = {
                    ("SHIP_MOVE_FAILED_INFECTION_EMERGENCY_STOP", "infection stop"),
                    ("SHIP_MOVE_FAILED_SNITCH_BEACON", "snitch beacon"),
                    ("SHIP_MOVE_FAILED_HOSTILE_SAFETY_STOP", "Forward scanners have detected a hostile presence, ship safety stop initiated."),
                    ("ship_move_internal_error", "Move To sector: 1 -- Failed! [no fuel]"),
                    ("ATTACK_SECTOR_SUCCESS", "You successfully move into the sector after defeating the sector defenses!")}
                For Each c In cases
                    ' For the error code, the server's desc is "no fuel" and the expected line
                    ' wraps it in the generic failure text; for every other code, desc is the
                    ' expected line itself.
                    Dim desc = If(c.Item1.EndsWith("error"), "no fuel", c.Item2)
                    Dim result As New sr(JObject.Parse($"{{""code"":""{c.Item1}"",""success"":false,""desc"":""{desc}""}}"))
                    Await Main.ProcessShipMoveResult(result)
                    ' Column 2 of the newest log row holds the plain message; ActivityLogClears
                    ' shows column 5 holding its HTML form.
                    Assert.Equal(c.Item2, CStr(Main.gridActivityLog.Rows(Main.gridActivityLog.Rows.Count - 1).Cells(2).Value))
                Next
                ' A banned player is shown the message and logged out, and no sector is shown.
                Main.lblHelmPort.Text = "stale"
                Await Main.ProcessShipMoveResult(New sr(JObject.Parse("{""code"":""USER_BANNED"",""success"":false,""desc"":""You are banned.""}")))
                Assert.Equal({"You are banned."}, Messages)
                Assert.False(account.isLoggedIn)
                ' The label was set to "stale" before the ban reply, so its unchanged text proves
                ' no sector was drawn afterwards.
                Assert.Equal("stale", Main.lblHelmPort.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub OverspaceMovesUpAndDown()
        Run(Async Function()
                Await Login()
                Main.btnOverSpaceUp.PerformClick()
                ' Overspace up lands in sector 2 and costs fuel, as the gauge shows; down brings
                ' the ship back to sector 1.
                Await WaitFor(Function() Main.btnHelmWarpCurrent.Text = "2")
                Assert.Equal("775 / 1000", Main.pbShipFuelGauge.Text)
                Main.btnOverSpaceDown.PerformClick()
                Await WaitFor(Function() Main.btnHelmWarpCurrent.Text = "1")
            End Function)
    End Sub

    <Fact>
    Public Sub ScanLogsEveryWarpAndRescanRedrawsTheSector()
        Run(Async Function()
                Await Login()
                Main.btnBridgeScanSectors.PerformClick()
                ' The scan writes four lines, one per warp of the starting sector, the first of
                ' them for sector 2.
                Await WaitFor(Function() Main.gridActivityLog.Rows.Count = 4)
                Assert.Equal("Sector 2 -- Port: Aurora Exchange, Planet: --, Drones: 0, Mines: 0", CStr(Main.gridActivityLog.Rows(0).Cells(2).Value))
                Assert.Contains("Sector 10 -- Port: --, Planet: Terra Nova, Drones: 0, Mines: 0", LogText())
                ' The label is spoiled first, so the wait can only end once the rescan has redrawn
                ' the sector's ships, here the Corsair.
                Main.lblHelmShips.Text = "stale"
                Main.btnBridgeRescanSector.PerformClick()
                Await WaitFor(Function() Main.lblHelmShips.Text = "Corsair")
            End Function)
    End Sub

    <Fact>
    Public Sub RequestTowNeedsTheSignature()
        Run(Async Function()
                Await Login()
                Await Warp(2)
                Main.pvMain.SelectedPage = Main.pvpShipsComputer
                Main.pvShipComputer.SelectedPage = Main.pvpRequestTow
                ' Unsigned, the request is refused with a message box and the ship stays put; once
                ' signed, the tow brings the ship back to sector 1 and the checkbox is cleared for
                ' the next request.
                Main.btnRequestTow.PerformClick()
                Assert.Equal({"The tow request must be signed before it can be sent."}, Messages)
                Main.chkRequestTowSignature.Checked = True
                Main.btnRequestTow.PerformClick()
                Await WaitFor(Function() Main.btnHelmWarpCurrent.Text = "1")
                Assert.False(Main.chkRequestTowSignature.Checked)
            End Function)
    End Sub

    <Fact>
    Public Sub ActivityLogClears()
        Run(Async Function()
                Await Login()
                UpdateActiveLog("one")
                UpdateActiveLog("two")
                Assert.Equal(2, Main.gridActivityLog.Rows.Count)
                ' The log keeps each entry's HTML form, at font size 11 in colour #F1F1F1, in
                ' column 5; the grid's cell formatting shows that as plain text in that size and
                ' colour.
                Assert.Equal("<html><span style=""font-size:11;color:#F1F1F1"">two</span></html>", CStr(Main.gridActivityLog.Rows(1).Cells(5).Value))
                Main.btnBridgeClearActivityLog.PerformClick()
                Assert.Equal(0, Main.gridActivityLog.Rows.Count)
            End Function)
    End Sub

End Class
