Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Created once per form and held outside the WithEvents fields, so no Handles clause can bind
    ''' to its events; handlers must be attached with AddHandler.
    ''' </summary>
    Private pbSplashScreen As New Telerik.WinControls.UI.RadPictureBox()

    ''' <summary>
    ''' Any further setup in this constructor must come after InitializeComponent, because the
    ''' control fields below are not built until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Tells the debugger to step over this method under Just My Code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws, so the
        ' form's own resources are still released.
        Try
            ' Components are disposed only when disposing is True. On the finalizer path (False),
            ' other managed objects may already be finalized and must not be touched.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' WriteToLogFile does not create the folder it writes into.
        IO.Directory.CreateDirectory(GetAppDataFolder() & "\TradeRealms\logs")
        ' FrmEULA ends the program itself when the player does not agree.
        Do Until My.Settings.AgreedEULA
            FrmEULA.ShowDialog()
        Loop
        ShowLoggedOut()
    End Sub

    ''' <summary>
    ''' A logged-in close is held back until the server has the logout, then closes again.
    ''' </summary>
    Private Async Sub frmMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If account.isLoggedIn = False Then Exit Sub
        ' The cancel has to be set before the first Await: an Async Sub hands control back to the
        ' caller at that point, and the form reads e.Cancel as soon as the handler returns.
        e.Cancel = True
        Await DoLogout()
        ' DoLogout has set isLoggedIn to False by now, so this second close passes the check above
        ' and is not cancelled again.
        Close()
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' DoLogout calls closeAllNonMainForms as well, so the other forms are closed on both
        ' paths, with or without a logout.
        closeAllNonMainForms()
    End Sub

    ''' <summary>
    ''' Shows the form as it is before any login. Load and DoLogout call it, and DoLogin reverses
    ''' these three settings on success.
    ''' </summary>
    Private Sub ShowLoggedOut()
        miFileLogin.Enabled = True
        miFileLogout.Enabled = False
        pvMain.Visible = False
    End Sub

    ''' <summary>
    ''' No login screen is in the program, so the e-mail and password are asked for with InputBox.
    ''' </summary>
    Friend Async Function DoLogin() As Task
        Dim email As String = InputBox("E-mail address:", "Login")
        ' An empty answer stops the login before the password is asked for or the server is
        ' contacted.
        If email = "" Then Exit Function
        Dim password As String = InputBox("Password:", "Login")

        Dim result As sr = Await modUser.Login(email, password)
        If result.success = False Then
            ' On failure the server's desc is shown and no state changes, so the form stays logged
            ' out.
            RadMessageBox.Show(result.desc, "Login", MessageBoxButtons.OK, RadMessageIcon.Error)
            Exit Function
        End If

        ' On success, data holds the user record as JSON; its DisplayName is used in the log line
        ' below.
        configs.userInfo = JsonConvert.DeserializeObject(Of configs.userInfo_)(result.data)
        ' Set only after a successful login. Closing, DoLogout and pvMain_SelectedPageChanged all
        ' depend on this flag.
        account.isLoggedIn = True
        miFileLogin.Enabled = False
        miFileLogout.Enabled = True
        pvMain.Visible = True
        Await Log("Logged in as " & configs.userInfo.DisplayName)

        Await DisplayShip()
        ' CurrentShip has just been filled by DisplayShip; a playerId of 0 is taken to mean the
        ' player has no ship.
        If CurrentShip.playerId = 0 Then
            ' No ship yet: Starbase Prime, where a warship is applied for, is the only place to go.
            pvpBridge.Item.Visibility = ElementVisibility.Collapsed
            ' The tab's item and the page are both hidden. CaptainOnBridge shows both again.
            pvpBridge.Visible = False
            ' The page change raises pvMain_SelectedPageChanged, and isLoggedIn is already True,
            ' so the warship list is loaded.
            pvMain.SelectedPage = pvpStarbasePrime
            btnSBPApplyForWarship.Enabled = True
        Else
            btnSBPApplyForWarship.Enabled = False
            ' CaptainOnBridge fetches the ship again and then the sector.
            Await CaptainOnBridge()
        End If
    End Function

    Friend Async Function DoLogout() As Task
        If account.isLoggedIn Then
            Try
                ' A failed server logout is only logged. The local logout below still runs.
                Await modUser.Logout()
            Catch ex As Exception
                LogException(ex)
            End Try
            Await Log("Logged out")
        End If
        ' Local state is reset whether or not the server call worked. Calling this while logged
        ' out only resets the form.
        account.isLoggedIn = False
        modServerAPI.SessionToken = ""
        closeAllNonMainForms()
        ShowLoggedOut()
    End Function

    Private Async Sub miFileLogout_Click(sender As Object, e As EventArgs) Handles miFileLogout.Click
        Await DoLogout()
    End Sub

    Friend Async Function CaptainOnBridge() As Task
        ' Undoes the hiding done in DoLogin for players without a ship. Then the ship is shown,
        ' CurrentSector is fetched and the sector is displayed, in that order.
        pvpBridge.Item.Visibility = ElementVisibility.Visible
        pvpBridge.Visible = True
        Await DisplayShip()
        Await GetCurrentSector()
        Await DisplaySector(CurrentSector)
    End Function

    Friend Async Function DisplayShip() As Task
        ' Every label below reads CurrentShip, so GetShip must finish first.
        Await GetShip()
        lblCredits.Text = FormatCredits(CLng(CurrentShip.Credits))
        lblWater.Text = CurrentShip.Water
        lblCrystal.Text = CurrentShip.Crystal
        lblMetal.Text = CurrentShip.Metal
        lblCarbon.Text = CurrentShip.Carbon
        lblOxygen.Text = CurrentShip.Oxygen
        lblPower.Text = CurrentShip.Power

        Dim bays As forwardBays_ = CurrentShip.ForwardBays
        lblShipAttackDrones.Text = bays.AttackDrones
        lblShipHunterDrones.Text = bays.HunterDrones
        lblShipSectorMines.Text = bays.SectorMines
        lblShipCloakingEnergy.Text = bays.CloakingEnergy
        lblShipAntiCloakingEnergy.Text = bays.AntiCloakingEnergy
        lblShipGenesisDevices.Text = bays.GenesisDevices
        lblShipPlanetProbes.Text = bays.PlanetProbes
        lblShipPlasmaWarps.Text = bays.PlasmaWarps
        lblShipGateWarps.Text = bays.GateWarps
        lblShipFlashWarps.Text = bays.FlashWarps

        ' The bar is filled as used over total. For example, 40 holds in use out of 100 shows as
        ' 40 / 100; the fuel gauge works the same way.
        pbCargoHolds.Maximum = CurrentShip.holds
        pbCargoHolds.Value1 = HoldsInUse()
        pbCargoHolds.Text = HoldsInUse() & " / " & CurrentShip.holds
        pbShipFuelGauge.Maximum = CurrentShip.maxfuel
        pbShipFuelGauge.Value1 = CurrentShip.fuel
        pbShipFuelGauge.Text = CurrentShip.fuel & " / " & CurrentShip.maxfuel
    End Function

    ''' <summary>
    ''' One helm radio button a warp of the current sector, from its comma-separated Warps.
    ''' </summary>
    Private Sub BuildSectorWarps()
        ' A Nothing Warps is taken as "" and empty entries are dropped. "12,,34," gives two warps,
        ' and "" gives none, which hides all six slots.
        Dim warps As String() = If(CurrentSector.Sector.Warps, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
        Dim radios As RadRadioButton() = {rdoHelmWarp1, rdoHelmWarp2, rdoHelmWarp3, rdoHelmWarp4, rdoHelmWarp5, rdoHelmWarp6}
        Dim buttons As RadButton() = {btnHelmWarp1, btnHelmWarp2, btnHelmWarp3, btnHelmWarp4, btnHelmWarp5, btnHelmWarp6}
        ' There are only six slots, so any warp past the sixth is not shown.
        For i As Integer = 0 To 5
            ' The text is trimmed because the click handler parses it as the target sector, so "
            ' 34" becomes "34".
            radios(i).Text = If(i < warps.Length, warps(i).Trim(), "")
            radios(i).Visible = i < warps.Length
            buttons(i).Text = radios(i).Text
            buttons(i).Visible = radios(i).Visible
        Next
    End Sub

    Private Async Sub rdoHelmWarp_Click(sender As Object, e As EventArgs) Handles rdoHelmWarp1.Click, rdoHelmWarp2.Click, rdoHelmWarp3.Click, rdoHelmWarp4.Click, rdoHelmWarp5.Click, rdoHelmWarp6.Click
        Try
            ' The radio's text is the sector number set by BuildSectorWarps. Text that is not a
            ' number makes CInt throw, and the Catch below logs it.
            SelectedSector = CInt(CType(sender, RadRadioButton).Text)
            Dim result As sr = Await moveShip(SelectedSector)
            ' The ship is fetched first, as the sector display reads its current sector.
            Await DisplayShip()
            Await ProcessShipMoveResult(result)
        Catch ex As Exception
            LogException(ex)
        End Try
    End Sub

    Private Sub rdoHelmWarpCurrent_Click(sender As Object, e As EventArgs) Handles rdoHelmWarpCurrent.Click
        ' Only selects the ship's own sector; no move is sent.
        SelectedSector = CurrentShip.currentSector
    End Sub

    Private Async Sub btnOverSpace_Click(sender As Object, e As EventArgs) Handles btnOverSpaceUp.Click, btnOverSpaceDown.Click
        Try
            ' Up adds 1 and Down subtracts 1. From sector 10, Up targets 11 and Down targets 9.
            Dim toSector As Integer = CurrentShip.currentSector + If(sender Is btnOverSpaceUp, 1, -1)
            Dim result As sr = Await OverspaceMoveShip(toSector)
            Await DisplayShip()
            Await ProcessShipMoveResult(result)
        Catch ex As Exception
            LogException(ex)
        End Try
    End Sub

    Private Async Sub btnBridgeScanSectors_Click(sender As Object, e As EventArgs) Handles btnBridgeScanSectors.Click
        Dim result As sr = Await ScanCurrentSector()
        If result.success = False Then
            ' A failed scan only writes a log line, with the server's reason in brackets.
            UpdateActiveLog("Sector Scan -- Failed! [" & result.desc & "]", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
            Exit Sub
        End If
        ' data is a JSON array, and each scanned sector gets its own log line.
        For Each scan In JsonConvert.DeserializeObject(Of List(Of scanResult_))(result.data)
            ' The Port name is used first, then the SPort name, then "--". If(a, b) falls back
            ' only when a is Nothing, so an empty name stays empty.
            UpdateActiveLog("Sector " & scan.Sector.Id & " -- Port: " & If(scan.Port.Name, If(scan.SPort.Name, "--")) &
                            ", Planet: " & If(scan.Planet.Name, "--") & ", Drones: " & scan.Drones.Amount & ", Mines: " & scan.Mines.Amount,
                            "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
        Next
    End Sub

    Private Async Sub btnBridgeRescanSector_Click(sender As Object, e As EventArgs) Handles btnBridgeRescanSector.Click
        Await RescanSector()
    End Sub

    Friend Async Function RescanSector() As Task
        Dim result As sr = Await ReScanCurrentSector()
        ' A Nothing or failed result leaves the current display as it is.
        If result IsNot Nothing AndAlso result.success Then
            ' The rescanned sector goes straight to DisplaySector; CurrentSector is not assigned
            ' here.
            Await DisplaySector(JsonConvert.DeserializeObject(Of sectorInfo_)(result.data))
        End If
    End Function

    Private Async Sub btnRequestTow_Click(sender As Object, e As EventArgs) Handles btnRequestTow.Click
        ' The request is sent only while the signature box is ticked. It is unticked after a
        ' success, so each request needs a fresh tick.
        If chkRequestTowSignature.Checked = False Then
            RadMessageBox.Show("The tow request must be signed before it can be sent.", "Request Tow", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
            Exit Sub
        End If
        Dim result As sr = Await RequestTow()
        ' The server's desc is logged whether the request succeeded or not.
        UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
        If result.success Then
            chkRequestTowSignature.Checked = False
            Await DisplayShip()
            Await RescanSector()
        End If
    End Sub

    Private Sub btnBridgeClearActivityLog_Click(sender As Object, e As EventArgs) Handles btnBridgeClearActivityLog.Click
        ' Only the grid rows are removed. btnCreateTemplate reads these rows, so cleared messages
        ' cannot go into a template.
        gridActivityLog.Rows.Clear()
    End Sub

    Private Sub grid_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles gridActivityLog.CellFormatting, gridShipDevices.CellFormatting
        ' Both grids share this handler, so their cells get the same font.
        e.CellElement.Font = New Font("Segoe UI", 10, FontStyle.Regular)
    End Sub

    Private Async Sub btnBridgeDockAtPort_Click(sender As Object, e As EventArgs) Handles btnBridgeDockAtPort.Click
        ' When docking fails, no port window opens.
        If Await DockShip() = False Then Exit Sub
        ' A regular port (nonzero Id) is checked before the special ports and opens the trading
        ' window.
        If CurrentSector.Port.Id <> 0 Then
            frmTradingPort.ShowDialog()
            ' Its Load adds the buttons' handlers, so each dock needs a new form.
            frmTradingPort.Dispose()
            Await DisplayShip()
            Exit Sub
        End If
        ' Special ports are told apart by the name the sector's SPort carries.
        Select Case If(CurrentSector.SPort.Name, "").ToUpper
            Case "SOL"
                frmSol.ShowDialog()
            Case "TECH MAGIC"
                frmTechMagic.ShowDialog()
            Case "FLEA MARKET"
                FrmFleaMarket.ShowDialog()
            Case "OFF-TERA LEGAL"
                frmLegal.ShowDialog()
            Case "GALACTIC TEAMSTERS"
                frmGalacticTeamsters.ShowDialog()
                ' Among the special ports, only this one refreshes the ship here.
                Await DisplayShip()
            Case "EECC"
                FrmEECC.ShowDialog()
            Case "STARBASE PRIME"
                ' Selecting the page raises pvMain_SelectedPageChanged, which loads the warship
                ' list.
                pvMain.SelectedPage = pvpStarbasePrime
        End Select
    End Sub

    Private Async Sub btnBridgeLandOnPlanet_Click(sender As Object, e As EventArgs) Handles btnBridgeLandOnPlanet.Click
        Dim result As sr = Await modPlanet.landOnPlanet()
        ' Planet is set only on success; the desc is logged either way.
        If result.success Then modPlanet.Planet = JsonConvert.DeserializeObject(Of sectorInfo.planet_)(result.data)
        UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
    End Sub

    Private Async Sub btnBridgeAttackSector_Click(sender As Object, e As EventArgs) Handles btnBridgeAttackSector.Click
        FrmAttackSector.ShowDialog()
        ' The sector is rescanned once the attack dialog has closed.
        Await RescanSector()
    End Sub

    Private Sub btnBridgeAttackShip_Click(sender As Object, e As EventArgs) Handles btnBridgeAttackShip.Click
        FrmAttackShip.ShowDialog()
        ' Disposed here, once ShowDialog has returned: see FrmAttackShip_Closing.
        FrmAttackShip.Dispose()
    End Sub

    Private Sub pvMain_SelectedPageChanged(sender As Object, e As EventArgs) Handles pvMain.SelectedPageChanged
        ' Nothing is requested before login.
        If account.isLoggedIn = False Then Exit Sub
        ' DisplayWarshipList is an Async Sub, so this handler does not wait for the list to load.
        If pvMain.SelectedPage Is pvpStarbasePrime Then DisplayWarshipList()
        ' The ship's computer opens on its selected page, which loads as a page change would.
        If pvMain.SelectedPage Is pvpShipsComputer Then pvShipComputer_SelectedPageChanged(pvShipComputer, e)
    End Sub

    Private Async Sub DisplayWarshipList()
        Dim result As sr = Await modStarbasePrime.ListWarships()
        ' The rows are cleared before success is checked, so a failed fetch leaves an empty grid
        ' rather than the old rows.
        gridWarshipList.Rows.Clear()
        If result.success = False Then Exit Sub
        For Each w In JsonConvert.DeserializeObject(Of List(Of modStarbasePrime.warshipRank_))(result.data)
            gridWarshipList.Rows.Add(w.Id, w.ShipName, FormatCredits(w.Networth))
        Next
    End Sub

    Private Sub DisplayShipLogs(logItems As List(Of modShipComputer.shipLogItem_))
        txtShipsLog.Text = ""
        If IsNothing(logItems) Then Exit Sub
        For Each item In logItems
            ' Each item becomes one line of the form date, two spaces, message.
            txtShipsLog.Text &= item.CreateDate & "  " & item.Message & vbCrLf
        Next
    End Sub

    Private Sub DisplayDeviceConfigurations()
        gridShipDevices.Rows.Clear()
        ' Exiting here also skips the refresh of the bay list and the bay grid below.
        If IsNothing(CurrentShip.Devices) Then Exit Sub
        For Each d In CurrentShip.Devices
            gridShipDevices.Rows.Add(d.ShipDeviceId, d.DeviceId, d.Name, d.DeviceType, If(d.Status, "Active", "Inactive"), d.Damage, d.BayId, d.Description)
        Next
        DisplayDeviceBays()
        PopulateDeviceBay()
    End Sub

    Private Sub DisplayDeviceBays()
        lvDeviceBays.Items.Clear()
        ' One item per bay, numbered from 1. With three bays and bay 2 active, the items are "Bay
        ' 1", "Bay 2 (active)" and "Bay 3"; zero bays gives an empty list.
        For bay As Integer = 1 To CurrentShip.MaxDevicebays
            Dim item As New ListViewDataItem
            item.Text = "Bay " & bay & If(bay = CurrentShip.ActiveDeviceBay, " (active)", "")
            item.Tag = bay
            lvDeviceBays.Items.Add(item)
        Next
    End Sub

    Private Sub PopulateDeviceBay()
        gridDeviceBay.Rows.Clear()
        If IsNothing(CurrentShip.Devices) Then Exit Sub
        ' Only devices whose BayId equals the active bay are listed.
        For Each d In CurrentShip.Devices.Where(Function(x) x.BayId = CurrentShip.ActiveDeviceBay)
            gridDeviceBay.Rows.Add(d.ShipDeviceId, d.Name, d.DeviceType, If(d.Status, "Active", "Inactive"), d.Description)
        Next
    End Sub

    Private Async Function SetActiveDeviceBay(bay As Integer) As Task(Of sr)
        ' The server's JSON reply is parsed into an sr. For bay 2 the path is
        ' /game/ship/devicebay/active/2.
        Return New sr(JObject.Parse(Await GetData("/game/ship/devicebay/active/" & bay)))
    End Function

    Private Async Function UpdateDeviceBayId(e As GridViewCellEventArgs) As Task(Of sr)
        ' The path joins the row's ShipDeviceId and the edited cell value. Device 15 moved to bay
        ' 2 gives /game/device/15/bay/2.
        Return New sr(JObject.Parse(Await GetData("/game/device/" & e.Row.Cells("ShipDeviceId").Value & "/bay/" & e.Value)))
    End Function

    Private Async Sub gridDevices_Click(sender As Object, e As EventArgs) Handles gridShipDevices.Click, gridDeviceBay.Click
        Dim grid As RadGridView = sender
        If grid.CurrentRow Is Nothing Then Exit Sub
        ' Convert.ToString turns a Nothing cell value into "".
        lblShipDevicesDeviceDesc.Text = Convert.ToString(grid.CurrentRow.Cells("Description").Value)
        ' Both grids show the description, but only the bay grid goes on to activate a device.
        If grid IsNot gridDeviceBay Then Exit Sub

        ' A device of the active bay that asks for input is activated with the dialog for its InputType.
        Dim device As shipDevice_ = CurrentShip.Devices.Find(Function(d) d.ShipDeviceId = grid.CurrentRow.Cells("ShipDeviceId").Value)
        Dim input As String
        Select Case device.InputType
            ' SECTOR sends only the sector. SECTOR_VALUE appends the amount, so sector 42 with
            ' amount 10 sends "42,10".
            Case "SECTOR_VALUE", "SECTOR"
                Dim f As New FrmActivateDevice With {.ShipDevice = device}
                f.ShowDialog()
                ' A cancelled dialog returns before any server call.
                If f.CanceledForm Then Exit Sub
                input = f.Sector & If(device.InputType = "SECTOR_VALUE", "," & f.Amount, "")
            Case "TEXT"
                Dim f As New frmActivateTextDevice
                f.lblHeaderText.Text = device.Name
                f.ShowDialog()
                If f.CanceledForm Then Exit Sub
                input = f.txtInput.Text
            ' Any other InputType activates nothing from here.
            Case Else
                Exit Sub
        End Select
        Dim result As sr = Await ActivateDevice(device.ShipDeviceId, input)
        UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
        ' DisplayShip fetches CurrentShip again, and DisplayDeviceConfigurations then reads its
        ' Devices, so this order is required.
        Await DisplayShip()
        DisplayDeviceConfigurations()
    End Sub

    Private Async Sub btnShipComputerJettisonDevice_Click(sender As Object, e As EventArgs) Handles btnShipComputerJettisonDevice.Click
        If gridShipDevices.CurrentRow Is Nothing Then Exit Sub
        ' The device is taken from the devices grid, not from the bay grid.
        Dim result As sr = Await JettisonDevice(gridShipDevices.CurrentRow.Cells("ShipDeviceId").Value)
        UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
        Await DisplayShip()
        DisplayDeviceConfigurations()
    End Sub

    Private Sub miFileOptions_Click(sender As Object, e As EventArgs) Handles miFileOptions.Click
        FrmOptions.ShowDialog()
    End Sub

    Private Sub miFileViewLogFiles_Click(sender As Object, e As EventArgs) Handles miFileViewLogFiles.Click
        ' Opens the log folder that Load creates.
        StartProcess(GetAppDataFolder() & "\TradeRealms\logs")
    End Sub

    Private Sub miAccount_Click(sender As Object, e As EventArgs) Handles miAccount.Click
        StartProcess(GetServerURL() & "/account")
    End Sub

    Private Sub rmiHelpTRWebsite_Click(sender As Object, e As EventArgs) Handles rmiHelpTRWebsite.Click
        StartProcess(GetServerURL() & "/")
    End Sub

    Private Sub rmiHelpSupport_Click(sender As Object, e As EventArgs) Handles rmiHelpSupport.Click
        StartProcess(GetServerURL() & "/support")
    End Sub

    Private Sub rmiHelpAbout_Click(sender As Object, e As EventArgs) Handles rmiHelpAbout.Click
        FrmAbout.ShowDialog()
    End Sub

    Private Sub txtButtonTest_Click(sender As Object, e As EventArgs) Handles txtButtonTest.Click
        ' Uses the same arguments as the other activity-log calls.
        UpdateActiveLog("Test", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
    End Sub

    ''' <summary>
    ''' Writes the activity log's messages to a file beside the client log, as a template to start from.
    ''' </summary>
    Private Async Sub btnCreateTemplate_Click(sender As Object, e As EventArgs) Handles btnCreateTemplate.Click
        For i As Integer = 0 To gridActivityLog.Rows.Count - 1
            ' Cells(2) holds the message. Each write is awaited before the next one, so the file
            ' keeps the grid's row order.
            Await WriteToLogFile(gridActivityLog.Rows(i).Cells(2).Value.ToString, "template")
        Next
    End Sub

    Private Sub rmiHelpEULA_Click(sender As Object, e As EventArgs) Handles rmiHelpEULA.Click
        ' Already agreed: closing the window again must not end the program.
        FrmEULA.chkAgree.Checked = My.Settings.AgreedEULA
        FrmEULA.ShowDialog()
    End Sub

End Class
