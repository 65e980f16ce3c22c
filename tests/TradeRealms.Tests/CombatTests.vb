Imports System.Reflection
Imports Newtonsoft.Json.Linq

''' <summary>
''' Tests of attacking sectors and ships, deploying drones, mines, warps and a genesis device, and
''' playing sounds, each driven through the main form and the dialogs it opens.
''' </summary>
Public Class CombatTests

    ' Items: 0 Plasma, 1 Flash, 2 Gate Warp, 3 Genesis Device, 4 Attack Drones, 5 Sector Mines.
    Private Shared Sub Deploy(item As Integer, amount As Integer, Optional undeploy As Boolean = False)
        ' Item indexes are as listed above. The caller must already have arranged the answer to
        ' any dialog or prompt the click opens, as the tests do with Answer and Typed before
        ' calling this. For items that ask for something other than a count, the caller passes 0
        ' as the amount.
        Main.ddDeployItem.SelectedIndex = item
        TypeInto(Main.spnDeployAmount, amount)
        If undeploy Then Main.btnUndeployItem.PerformClick() Else Main.btnDeployItem.PerformClick()
    End Sub

    ' Attacks the first ship in the sector (the Corsair, 120 drones).
    Private Shared Function AttackCorsair() As FrmAttackShip
        ' The handler is registered before the click that opens the attack window, and it records
        ' the window so the caller can inspect it afterwards; form stays Nothing if no such window
        ' opened.
        Dim form As FrmAttackShip = Nothing
        Answer(Of FrmAttackShip)(Sub(f)
                                     form = f
                                     f.lstWarShipsInSector.SelectedIndex = 0
                                     f.btnAttackShip.PerformClick()
                                 End Sub)
        Main.btnBridgeAttackShip.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub AttackSectorIsLostWithFewDronesAndWonWithEnough()
        Run(Async Function()
                Await Login()
                Main.rdoHelmWarp1.PerformClick() ' to sector 2, next to sector 11 (Cabal 60 drones + 20 mines)
                Await WaitFor(Function() CurrentSector.Sector.Id = 2)
                ' Clicking the current-warp radio selects sector 2, which the attack window then
                ' offers as its target, as the "2" check below shows.
                Main.rdoHelmWarpCurrent.PerformClick()
                Dim target = "", onBoard As New List(Of String)
                ' This is an Async Sub handler: each attack waits until the drones-on-board label
                ' changes, so the next attack and the recorded value both follow the previous
                ' result.
                Answer(Of FrmAttackSector)(Async Sub(f)
                                               target = f.txtAttackSector.Text
                                               f.txtAttackSector.Text = "11"
                                               For Each n In {10, 100}
                                                   ' Trace: the ship starts with 200 drones. All 10
                                                   ' sent are lost (200 - 10 = 190); then 100 are sent,
                                                   ' 70 are lost and 30 come back (190 - 70 = 120).
                                                   Dim before = f.lblShipAttackDrones.Text
                                                   f.spnAttackDrones.Value = n
                                                   f.btnLaunchAttackForces.PerformClick()
                                                   Await WaitFor(Function() f.lblShipAttackDrones.Text <> before)
                                                   onBoard.Add(f.lblShipAttackDrones.Text)
                                               Next
                                               f.Close()
                                           End Sub)
                Main.btnBridgeAttackSector.PerformClick()
                Assert.Equal("2", target)
                ' 10 lose to 80 (10 mines go); 100 beat the 70 left and lose 70.
                Assert.Equal({"190", "120"}, onBoard)
                ' Without (?s) the dot stops at line ends, so the defeat entry must be the first
                ' log line and the victory entry the very next one.
                Assert.Matches("^Your attack on sector 11 has ended in <span [^>]+>defeat!.*\nYour attack on sector 11 has ended <span [^>]+>victorious!", LogText())
                ' The log's Message column shows the line rendered: the losses read without tags.
                Dim shown = Main.gridActivityLog.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.Visible AndAlso c.HeaderText = "Message")
                ' The line's position in LogText is used as the row index, which holds only while
                ' each log row gives exactly one line there.
                Dim loss = Main.gridActivityLog.Rows(LogText().Split(vbLf).ToList().FindIndex(Function(m) m.Contains("defeat!")))
                ' FormattedValue runs the grid's CellFormatting, which for "<html>" text drops the
                ' tags and turns paragraph and line-break tags into spaces, hence the \s+ between
                ' the parts.
                Assert.Matches("^Your attack on sector 11 has ended in defeat!\s+Battle Losses:\s+Drones:\s+10\s+Mines\s+:\s+0\s*$", CStr(loss.Cells(shown.Index).FormattedValue))
                ' Back on the main form, the ship's count matches the last value seen in the
                ' attack window.
                Assert.Equal("120", Main.lblShipAttackDrones.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub DisplayAttackResultsWritesEachOutcome()
        Run(Async Function()
                Await Task.Yield()
                Main.gridActivityLog.Rows.Clear()
                ' The report travels in the data field as Base64-encoded UTF-8 JSON: sector 11, 7
                ' of our drones lost, and 5 drones and 2 mines of the defence lost.
                Dim data = Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("{""attackSector"":11,""attackDronesLost"":7,""defenseDronesLost"":5,""defenseMinesLost"":2}"))
                ' JObject.FromObject turns the anonymous object into the properties code, success
                ' and data; the second argument chooses a whole page or a fragment.
                Dim report = Function(code As String, clear As Boolean) DisplayAttackResults(New sr(JObject.FromObject(New With {code, .success = True, data})), clear)

                ' A cleared log gets a whole page: outcome, our losses (7), theirs (5 drones, 2 mines).
                Assert.Matches("(?s)^<html><body .*Your attack on sector 11 has ended <span style=""color: #6ee282;"">victorious!.*Your Losses.*>7</span>.*Their Losses.*>5</span><br />Mines: <span [^>]+>2</span>.*<span name=""combat_log""></span></body></html>$",
                               report("ATTACK_SECTOR_SUCCESS", True))
                ' Otherwise a fragment to append; another code has no outcome line, yet the losses.
                Assert.StartsWith("Your attack on sector 11 has ended in <span style=""color: #e26e77;"">defeat!</span><p style=", report("ATTACK_SECTOR_FAILED", False))
                Assert.StartsWith("Your attack on sector 11 has ended in a draw, neither side", report("ATTACK_SECTOR_DRAW", False))
                ' An invalid attack has no outcome line, so its text starts at the losses
                ' paragraph.
                Assert.StartsWith("<p style=""text-align: center;"">", report("ATTACK_SECTOR_INVALID", False))
                ' Each writes its outcome and losses to the activity log.
                Assert.Matches("^[^\n]+victorious!.*\n[^\n]+defeat!.*\n[^\n]+a draw.*\n<p><strong><span [^>]+>Battle Losses:</span></strong></p><p>&nbsp;&nbsp;&nbsp; <span [^>]+>Drones:</span> <span [^>]+>7</span>", LogText())
            End Function)
    End Sub

    <Fact>
    Public Sub AttackShipDestroysTheCorsair()
        Run(Async Function()
                Await Login()
                ' The window closes itself and is disposed; the sector is rescanned.
                Assert.True(AttackCorsair().IsDisposed)
                Await WaitFor(Function() Main.lblHelmShips.Text = "--")
                Assert.Contains("You won the battle, and were able to destroy the enemy warship!", LogText())
                Assert.Contains("Remote Port Scanner (10)", LogText())
                ' The ship started with 200 drones and lost 120 beating the Corsair's 120, leaving
                ' 200 - 120 = 80.
                Assert.Equal("80", Main.lblShipAttackDrones.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub LosingTheShipLeavesThePlayerAtStarbasePrime()
        Run(Async Function()
                Await Login()
                ' The ship's 200 drones less the 150 deactivated here gives the 50 named in the
                ' note.
                Await modServerAPI.GetData("/game/deploy/drones/150/status/DEACTIVATE") ' 50 left against the Corsair's 120
                AttackCorsair()
                Await WaitFor(Function() Main.pvMain.SelectedPage Is Main.pvpStarbasePrime)
                Assert.EndsWith("Your ship was destroyed!  You must purchase another one at Starbase Prime" & vbLf & "You lost the battle, and your warship was totally destroyed.", LogText())
                ' With the ship lost, the bridge tab is removed and a new warship can be applied
                ' for.
                Assert.False(Main.pvMain.TabPages.Contains(Main.pvpBridge))
                Assert.True(Main.btnSBPApplyForWarship.Enabled)
            End Function)
    End Sub

    <Fact>
    Public Sub DronesAndMinesAreDeployedAndRecalled()
        Run(Async Function()
                Await Login()
                ' Each deploy dialog is answered with its defaults. The sector label shows the
                ' count with owner and status, beside the ship's stock: 200 - 30 = 170 drones,
                ' then 170 + 10 recalled = 180; 50 - 20 = 30 mines, then 30 + 5 recalled = 35.
                Answer(Of frmDeployDrones)(Sub(f) f.btnDeployDrones.PerformClick())
                Deploy(4, 30)
                Await WaitFor(Function() Main.lblHelmDrones.Text = "30 (Captain Vega) [Protect Owner]" AndAlso Main.lblShipAttackDrones.Text = "170")
                Deploy(4, 10, True)
                Await WaitFor(Function() Main.lblHelmDrones.Text.StartsWith("20 (") AndAlso Main.lblShipAttackDrones.Text = "180")
                Answer(Of frmDeployMines)(Sub(f) f.btnDeployMines.PerformClick())
                Deploy(5, 20)
                Await WaitFor(Function() Main.lblHelmMines.Text = "20 (Captain Vega) [Protect Owner]" AndAlso Main.lblShipSectorMines.Text = "30")
                Deploy(5, 5, True)
                Await WaitFor(Function() Main.lblHelmMines.Text.StartsWith("15 (") AndAlso Main.lblShipSectorMines.Text = "35")
            End Function)
    End Sub

    <Fact>
    Public Sub DeployFormsSendTheChosenStatus()
        Run(Async Function()
                Await Login()
                ' Items 1 (team) and 3 (deactivate) are disabled: picking one keeps the last choice.
                Answer(Of frmDeployDrones)(Sub(f)
                                               ' Index 2 is taken; index 3 is disabled, so the
                                               ' status stays at index 2, shown in the sector label
                                               ' as Attack Cabal.
                                               f.cmbDroneStatus.SelectedIndex = 2
                                               f.cmbDroneStatus.SelectedIndex = 3
                                               f.btnDeployDrones.PerformClick()
                                           End Sub)
                Deploy(4, 1)
                Await WaitFor(Function() Main.lblHelmDrones.Text = "1 (Captain Vega) [Attack Cabal]")
                Answer(Of frmDeployMines)(Sub(f)
                                              ' Index 1 is disabled for mines too, so the default
                                              ' status remains, shown as Protect Owner.
                                              f.cmbMineStatus.SelectedIndex = 1
                                              f.btnDeployMines.PerformClick()
                                          End Sub)
                Deploy(5, 1)
                Await WaitFor(Function() Main.lblHelmMines.Text = "1 (Captain Vega) [Protect Owner]")

                ' No status, then no amount: the form stays open and sends nothing.
                Dim stayed = False
                Answer(Of frmDeployDrones)(Sub(f)
                                               ' With the status cleared, the click must refuse and
                                               ' leave the form open; then a status with an amount
                                               ' of 0 must be refused as well.
                                               f.cmbDroneStatus.SelectedIndex = -1
                                               f.btnDeployDrones.PerformClick()
                                               f.cmbDroneStatus.SelectedIndex = 0
                                               f.spnDroneCount.Value = 0
                                               f.btnDeployDrones.PerformClick()
                                               stayed = f.Visible
                                               f.Close()
                                           End Sub)
                ' This Deploy only opens the dialog answered above. GetCurrentSector then reloads
                ' the sector, so the check reads the server's count, still the single drone
                ' deployed earlier.
                Deploy(4, 1)
                Assert.True(stayed)
                Await GetCurrentSector()
                Assert.Equal(1, CInt(CurrentSector.Drones.Amount))
            End Function)
    End Sub

    <Fact>
    Public Sub GenesisDeviceNeedsANameOfOneTo50Characters()
        Run(Async Function()
                Await Login()
                ' Typed feeds the name prompts in order: the 51-character name and the empty name
                ' are refused, and only "New Eden" makes a planet.
                Typed.Enqueue(New String("x"c, 51))
                Deploy(3, 0)
                Typed.Enqueue("")
                Deploy(3, 0)
                Typed.Enqueue("New Eden")
                Deploy(3, 0)
                Await WaitFor(Function() Main.lblHelmPlanet.Text = "New Eden (Captain Vega)" AndAlso Main.lblShipGenesisDevices.Text = "1")
            End Function)
    End Sub

    <Fact>
    Public Sub WarpsAreDeployedThroughFrmDeployWarp()
        Run(Async Function()
                Await Login()
                Dim stayed = False
                ' Each call arranges the target dialog first, typing "x", which must not be sent
                ' and leaves the dialog open, and then the real target.
                Dim warp = Sub(item As Integer, target As String)
                               Answer(Of FrmDeployWarp)(Sub(f)
                                                            f.txtTargetSector.Text = "x"
                                                            f.btnDeploy.PerformClick()
                                                            stayed = f.Visible ' a target that is no number is not sent
                                                            f.txtTargetSector.Text = target
                                                            f.btnDeploy.PerformClick()
                                                        End Sub)
                               Deploy(item, 0)
                           End Sub
                warp(0, "5")
                ' Sector 1 already has four warps, so the new warp to 5 fills the fifth radio and
                ' the warp to 7 fills the sixth; each used device count falls to 0.
                Await WaitFor(Function() Main.rdoHelmWarp5.Visible AndAlso Main.rdoHelmWarp5.Text = "5" AndAlso Main.lblShipPlasmaWarps.Text = "0")
                Assert.True(stayed)
                warp(1, "7")
                Await WaitFor(Function() Main.rdoHelmWarp6.Text = "7" AndAlso Main.lblShipFlashWarps.Text = "0")
                ' A seventh warp is refused with the server's reason.
                warp(2, "6")
                Await WaitFor(Function() Messages.Contains("This sector has six warps."))
                ' The gate warp count still reads 1 after the server's refusal.
                Assert.Equal("1", Main.lblShipGateWarps.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub SoundsPlayThroughNAudioUnlessSoundIsOff()
        Dim enabled = My.MySettings.Default.soundEnabled
        Run(Async Function()
                ' Reads the private static outputDevice field of modSounds by reflection, so the
                ' test can watch the playback state of the device each call sets up.
                Dim device = GetType(frmMain).Assembly.GetType("TradeRealms.modSounds").GetField("outputDevice", BindingFlags.NonPublic Or BindingFlags.Static)
                My.MySettings.Default.soundEnabled = True
                For Each play In New Action() {Sub() PlayAudio("Sounds\drone_attack.wav", True),
                                               Sub() PlayList("Sounds\LaserGun_9.wav", "Sounds\alarm-loop_02.wav", "Sounds\close_explosion_02.wav"),
                                               Sub() PlayAudioLoop("Sounds\Interface\Cancel_10.wav", 2)} ' the loop returns as its second pass starts
                    play()
                    ' Right after each call the device is playing; waiting for Stopped makes each
                    ' check start from a finished sound.
                    Assert.Equal("Playing", device.GetValue(Nothing).PlaybackState.ToString())
                    Await WaitFor(Function() device.GetValue(Nothing).PlaybackState.ToString() = "Stopped")
                Next
                ' Once played, a sound lets go of its files.
                Dim wav = IO.Path.Combine(IO.Path.GetTempPath(), "tr_played.wav")
                IO.File.Copy("Sounds/drone_attack.wav", wav, True)
                ' Answers True only when the file opens for read and write with FileShare.None,
                ' which fails with an IOException while any other handle holds it.
                Dim released = Function()
                                   Try
                                       Using file As New IO.FileStream(wav, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                                       End Using
                                       Return True
                                   Catch ex As IO.IOException
                                       Return False
                                   End Try
                               End Function
                For Each play In New Action() {Sub() PlayAudio(wav, True), Sub() PlayList(wav, wav, wav)}
                    play()
                    ' While playing, the sound still holds the file; the wait passes only once the
                    ' file is released.
                    Assert.False(released())
                    Await WaitFor(released)
                Next
                ' With sound off, PlayAudio leaves the device alone.
                My.MySettings.Default.soundEnabled = False
                Dim last = device.GetValue(Nothing)
                PlayAudio("Sounds\drone_attack.wav", True)
                ' The setting is put back before the assertion, so a failure there still leaves it
                ' as it was found.
                My.MySettings.Default.soundEnabled = enabled
                ' The same device object proves that PlayAudio set up nothing new with sound off.
                Assert.Same(last, device.GetValue(Nothing))
            End Function)
    End Sub

End Class
