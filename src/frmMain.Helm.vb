' Handles the server's reply to a ship move and redraws the bridge's helm view of the sector the
' ship is in. ProcessShipMoveResult logs or shows a message for each result code. Codes that don't
' return early then replace CurrentSector from the reply's data, refresh it with GetCurrentSector
' and pass it to DisplaySector. DisplaySector fills the port, resource, drone, mine, planet and
' ship labels, and enables the dock and land buttons only when the sector has a port or a planet.
' ShipDestroyed resets CurrentShip and sends the player to Starbase Prime; the exit menu item logs
' out before ending the process.
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports NAudio.Wave

Partial Public Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Returns False for emergency stop, ban, snitch beacon, hostile safety stop and destroyed
    ''' ship, and none of these refresh the sector. Every other code falls through to the refresh
    ''' and returns result.success. The code is upper-cased first, so the server's casing doesn't
    ''' matter.
    ''' </summary>
    Friend Async Function ProcessShipMoveResult(result As sr) As Task(Of Boolean)

        Select Case result.code.ToUpper

            ' An anomaly is logged in blue rather than the usual light grey, and the sector is
            ' still refreshed afterwards.
            Case "SHIP_MOVE_ANOMALY"
                UpdateActiveLog(result.desc, "#277EB1", 11, "", "new", DateTime.MinValue, 0)
            Case "SHIP_MOVE_FAILED_INFECTION_EMERGENCY_STOP"
                UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                Return False
            Case "USER_BANNED"
                ' The message box is modal, so logout starts only after the player closes it.
                RadMessageBox.Show(result.desc, "Server Message", MessageBoxButtons.OK, RadMessageIcon.Error)
                Await DoLogout()
                Return False
            Case "SHIP_MOVE_FAILED_SNITCH_BEACON"
                UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                Return False
            Case "SHIP_MOVE_FAILED_HOSTILE_SAFETY_STOP"
                UpdateActiveLog("Forward scanners have detected a hostile presence, ship safety stop initiated.", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                Return False
            Case "SHIP_MOVE_INTERNAL_ERROR"
                ' Internal errors and invalid sectors don't return early, so they still refresh
                ' the sector and return result.success; the log names the sector in CurrentShip at
                ' that moment.
                UpdateActiveLog("Move To sector: " & CurrentShip.currentSector & " -- Failed! [" & result.desc & "]", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)

            Case "SHIP_MOVE_INVALID_SECTOR"
                UpdateActiveLog("Move To sector: " & CurrentShip.currentSector & " -- Failed! [" & result.desc & "]", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
            ' Success logs nothing and goes straight to the refresh after the Select.
            Case "SHIP_MOVE_SUCCESS"

            Case "SHIP_MOVE_WAS_HOSTILE"
                ' The same result.data is parsed again as sectorInfo_ after the Select, so this
                ' one payload is read as both types.
                Dim attackResult As attackResult_ = JsonConvert.DeserializeObject(Of attackResult_)(result.data)
                UpdateActiveLog("Your ship moved into a hostile sector!  Fortunately for you, your defenses were up to the task.", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                UpdateActiveLog("-- Battle Report --", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                UpdateActiveLog("Your Drone Losses: " & attackResult.attackDronesLost, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                UpdateActiveLog("Defending Drone Losses: " & attackResult.defenseDronesLost, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                UpdateActiveLog("-------------------", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                ' A null list skips the whole damaged-bay section, while an empty list still
                ' prints the heading and the closing separator with nothing between them.
                If Not IsNothing(attackResult.DamagedDevices) Then
                    UpdateActiveLog("The following Device Bays were damaged:", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                    If attackResult.DamagedDevices.Count > 0 Then
                        For Each d In attackResult.DamagedDevices
                            UpdateActiveLog(d.Name & ": " & d.Damage, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                        Next
                    End If
                    UpdateActiveLog("-------------------", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                End If
            Case "SHIP_DESTROYED"
                ' ShipDestroyed is an Async Sub and isn't awaited, so the message box below can
                ' appear before it has finished its sounds and reset.
                ShipDestroyed()
                Dim attackResult As attackResult_ = JsonConvert.DeserializeObject(Of attackResult_)(result.data)
                ' {0} and {1} are filled from the defender's drone and mine losses, shown as what
                ' the player managed to destroy.
                RadMessageBox.Show(Me, String.Format("After foolishly moving your ship into a hostile sector, your defenses were defeated and your ship has been destroyed! " &
                            vbCrLf &
                            "If it makes you feel any better, at you at least managed to destroy {0} drones and {1} mines before you and your crew were teleported to Sol to lick your wounds and think about what you've done..." & vbCrLf & vbCrLf &
                            "You must now purchase another warship from Starbase Prime!", attackResult.defenseDronesLost, attackResult.defenseMinesLost), "Ship Destroyed", MessageBoxButtons.OK, RadMessageIcon.Error)
                Return False
            Case "ATTACK_SECTOR_SUCCESS"
                UpdateActiveLog("You successfully move into the sector after defeating the sector defenses!", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
        End Select

        If Not IsNothing(result) Then
            If Not IsNothing(result.data) Then
                ' Any non-null data replaces CurrentSector before GetCurrentSector runs.
                CurrentSector = JsonConvert.DeserializeObject(Of sectorInfo_)(result.data)
            End If
        End If

        Await GetCurrentSector()

        ' DisplaySector gets whatever CurrentSector holds after GetCurrentSector has run.
        Await DisplaySector(CurrentSector)

        Return result.success
    End Function

    Friend Async Sub ShipDestroyed()

        ' The sounds are awaited before the log line and the reset of the ship and pages below.
        Await PlayList("Sounds\alarm-loop_02.wav", "Sounds\distant_explosion_24.wav", "Sounds\close_explosion_02.wav")
        Wait(5)
        UpdateActiveLog("Your ship was destroyed!  You must purchase another one at Starbase Prime", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)

        ' A fresh ship_ replaces the lost one. The bridge tab is hidden both as a page and as an
        ' item, and warship applications are turned back on.
        CurrentShip = New ship_
        pvpBridge.Item.Visibility = ElementVisibility.Collapsed
        pvpBridge.Visible = False
        pvMain.SelectedPage = pvpStarbasePrime
        btnSBPApplyForWarship.Enabled = True

    End Sub

    Private Async Function DisplaySector(Optional SectorInfo As sectorInfo_ = Nothing) As Task

        ' An Id of 0 means no sector details were passed, so the server is asked and CurrentSector
        ' is used. Otherwise the passed sector becomes CurrentSector, so later reads of
        ' CurrentSector and SectorInfo see the same data.
        If SectorInfo.Sector.Id = 0 Then
            Await GetCurrentSector()
            SectorInfo = CurrentSector
        Else
            ' since this is coming from a response from the server, we can just use 
            ' those details or simply refresh -- doesn't really matter at this point
            CurrentSector = SectorInfo
        End If

        ' Shows the ship's current sector on the warp button, selects it and switches to the
        ' bridge before the warp list is rebuilt.
        btnHelmWarpCurrent.Text = CurrentShip.currentSector
        rdoHelmWarpCurrent.IsChecked = True
        pvMain.SelectedPage = pvpBridge
        BuildSectorWarps()

        ' Port is checked before SPort, so a sector with both shows Port's name in the cyan
        ' colour. SPort uses a gold colour instead.
        If SectorInfo.Port.Id <> 0 Then ' we have a port at the sector
            lblHelmPort.Text = SectorInfo.Port.Name
            lblHelmPort.ForeColor = Color.FromArgb(150, 206, 214)
            lblPortName.Text = SectorInfo.Port.Name

            btnBridgeDockAtPort.Enabled = True
            btnBridgeDockAtPort.ImageKey = "dock_at_port_small_1.png"
        ElseIf SectorInfo.SPort.Id <> 0 Then
            lblHelmPort.Text = SectorInfo.SPort.Name
            lblHelmPort.ForeColor = Color.FromArgb(212, 157, 17)
            lblPortName.Text = SectorInfo.SPort.Name

            btnBridgeDockAtPort.Enabled = True
            btnBridgeDockAtPort.ImageKey = "dock_at_port_small_1.png"
        Else
            lblHelmPort.Text = "--"
            lblHelmPort.ForeColor = Color.FromArgb(150, 206, 214)
            lblPortName.Text = "--"
            btnBridgeDockAtPort.Enabled = False
            btnBridgeDockAtPort.ImageKey = "dock_at_port_small_disabled_1.png"
        End If

        ' The Port Resources panel shows what a trading port lists, names matched case-insensitively
        ' as frmTradingPort does; a resource it does not list, or no trading port, shows 0 and "--".
        For Each resourceName In {"Water", "Crystal", "Metal", "Carbon", "Oxygen", "Power"}
            Dim resource As resource_ = Nothing
            If SectorInfo.Port.Id <> 0 AndAlso SectorInfo.Resources IsNot Nothing Then
                resource = SectorInfo.Resources.Find(Function(r) String.Equals(r.Name, resourceName, StringComparison.OrdinalIgnoreCase))
            End If
            grpPortResources.Controls("lblPort" & resourceName & "Amount").Text = resource.Amount
            grpPortResources.Controls("lblPort" & resourceName & "Value").Text = resource.Cost
            ' BuySell is shown as "--" whenever it is Nothing.
            grpPortResources.Controls("lblBridgePortBuySell" & resourceName).Text = If(resource.BuySell, "--")
        Next

        lblHelmDrones.Text = "--"
        ' An amount of 0 or less keeps "--". For example, 50 Federation drones give "50
        ' (Federation) [status]"; an unknown DroneType leaves the owner empty, giving "50 ()
        ' [status]".
        If CurrentSector.Drones.Amount > 0 Then
            Dim owner As String = ""
            Dim status As String = GetDroneStatus(CurrentSector.Drones.Status)
            If CurrentSector.Drones.DroneType = "CABAL" Then
                owner = "Cabal"
            ElseIf CurrentSector.Drones.DroneType = "FEDERATION" Then
                owner = "Federation"
            ElseIf CurrentSector.Drones.DroneType = "PLAYER" Then
                owner = CurrentSector.Drones.OwnerName
            End If
            lblHelmDrones.Text = CurrentSector.Drones.Amount & " (" & owner & ")" & " [" & status & "]"
        End If

        lblHelmMines.Text = "--"
        If CurrentSector.Mines.Amount > 0 Then
            Dim owner As String = ""
            ' Mine status is decoded with the same GetDroneStatus used for drones.
            Dim status As String = GetDroneStatus(CurrentSector.Mines.Status)
            If CurrentSector.Mines.MineType = "CABAL" Then
                owner = "Cabal"
            ElseIf CurrentSector.Mines.MineType = "FEDERATION" Then
                owner = "Federation"
            ElseIf CurrentSector.Mines.MineType = "PLAYER" Then
                owner = CurrentSector.Mines.OwnerName
            End If
            lblHelmMines.Text = CurrentSector.Mines.Amount & " (" & owner & ")" & " [" & status & "]"
        End If

        lblHelmPlanet.ForeColor = Color.FromArgb(150, 206, 214)
        lblHelmPlanet.Text = "--"
        btnBridgeLandOnPlanet.Enabled = False
        btnBridgeLandOnPlanet.ImageKey = "land_on_planet_small_disabled_1.png"
        ' A non-empty planet name marks a planet. The label turns green and landing is enabled;
        ' otherwise the "--" and disabled state set above remain.
        If CurrentSector.Planet.Name <> "" Then
            lblHelmPlanet.ForeColor = Color.Green
            btnBridgeLandOnPlanet.Enabled = True
            btnBridgeLandOnPlanet.ImageKey = "land_on_planet_small_1.png"
            lblHelmPlanet.Text = CurrentSector.Planet.Name & " (" & CurrentSector.Planet.OwnerName & ")"
        End If

        lblHelmShips.Text = "--"
        ' A null ship list keeps "--", while an empty list leaves the label blank. Names are
        ' joined with ", " and the trailing separator is trimmed, so "A, B, " becomes "A, B".
        If Not IsNothing(CurrentSector.Ships) Then
            lblHelmShips.Text = ""
            For Each s In CurrentSector.Ships
                lblHelmShips.Text &= s.name & ", "
            Next
            lblHelmShips.Text = lblHelmShips.Text.TrimEnd(","c, " "c)
        End If


    End Function

    Private Async Sub miFileExit_Click(sender As Object, e As EventArgs) Handles miFileExit.Click

        ' Logout is awaited before End, which stops the process at once.
        Await DoLogout()
        End ' -- end the app properly

    End Sub

End Class
