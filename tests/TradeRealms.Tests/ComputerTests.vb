Imports System.Reflection

''' <summary>
''' Drives the ship's computer and warship screens of the running Main form as a user would, and
''' checks the grids, labels and messages left behind by the server's replies. Row finds a device
''' row by its ShipDeviceId cell. ClickRow and TypeBay build on Row: they select a cell and then
''' either raise the grid's Click or commit an edit, so each reaches the same handlers a mouse or
''' keyboard would. OpenDevices logs in and brings up the device configuration page, and every
''' device test starts from it. Dialog answers are registered with Answer before the click that
''' opens the dialog.
''' </summary>
Public Class ComputerTests

    ''' <summary>
    ''' Returns the first row whose ShipDeviceId cell equals the id, or Nothing when no row matches.
    ''' The jettison test relies on that Nothing, while ClickRow and TypeBay would throw on it.
    ''' </summary>
    Private Shared Function Row(grid As DataGridView, shipDeviceId As Integer) As DataGridViewRow
        Return grid.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) CInt(r.Cells("ShipDeviceId").Value) = shipDeviceId)
    End Function

    ' A grid row clicked as the user clicks it: made current, then the grid's Click.
    Private Shared Sub ClickRow(grid As DataGridView, shipDeviceId As Integer)
        grid.CurrentCell = Row(grid, shipDeviceId).Cells("Name")
        ' Control.OnClick is protected, so it is looked up by reflection on the Control type and
        ' invoked on the grid with empty event arguments. This raises the grid's Click with the
        ' chosen cell already current.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
    End Sub

    ' A bay typed into the Bay column of gridShipDevices and committed, as the user edits it.
    Private Shared Sub TypeBay(shipDeviceId As Integer, bay As String)
        Dim grid = Main.gridShipDevices
        grid.CurrentCell = Row(grid, shipDeviceId).Cells("BayId")
        ' BeginEdit(True) opens the editing control with its text selected, so the assigned text
        ' replaces the old bay instead of being added to it.
        grid.BeginEdit(True)
        grid.EditingControl.Text = bay
        ' EndEdit commits the typed value to the cell, and the tests then wait on its outcome: a
        ' move into bay 2, or a refusal for bay 4.
        grid.EndEdit()
    End Sub

    Private Shared Async Function OpenDevices() As Task
        Await Login()
        ' The Ships Computer page is selected first, because the inner page view lives on it.
        Main.pvMain.SelectedPage = Main.pvpShipsComputer
        ' Another page first, as the page shown by an earlier test raises no page change.
        Main.pvShipComputer.SelectedPage = Main.pvpDeviceInformation
        Main.pvShipComputer.SelectedPage = Main.pvpDeviceConfiguration
        ' Six rows is the ship's full device list; the jettison test counts down from this number.
        Await WaitFor(Function() Main.gridShipDevices.Rows.Count = 6)
    End Function

    <Fact>
    Public Sub RookieSeesTheRankingAppliesForAWarshipAndReachesTheBridge()
        Run(Async Function()
                Await Login("rookie@localhost", "rookie1")
                ' Two warships are offered, and the first row's net worth is checked as text
                ' formatted with a thousands separator.
                Await WaitFor(Function() Main.gridWarshipList.Rows.Count = 2)
                Assert.Equal({"Starfarer", "Corsair"}, Enumerable.Range(0, 2).Select(Function(i) CStr(Main.gridWarshipList.Rows(i).Cells("ShipName").Value)))
                Assert.Equal("115,000", Main.gridWarshipList.Rows(0).Cells("Networth").Value)

                ' The answer is registered before the click below, because that click opens the
                ' dialog it fills in.
                Answer(Of FrmApplyForWarship)(Sub(f)
                                                  Assert.StartsWith("I Rookie Orion agree", f.lblSignature.Text)
                                                  f.txtShipName.Text = "Orion's Lance"
                                                  f.btnPurchaseShip.PerformClick()
                                              End Sub)
                Main.btnSBPApplyForWarship.PerformClick()
                ' Success shows as the bridge page selected and the sector now 9. After that the
                ' apply button is disabled, so a second application cannot be started from it.
                Await WaitFor(Function() Main.pvMain.SelectedPage Is Main.pvpBridge AndAlso CurrentSector.Sector.Id = 9)
                Assert.Equal("Orion's Lance", CurrentShip.name)
                Assert.False(Main.btnSBPApplyForWarship.Enabled)
                Assert.Contains(Messages, Function(m) m.EndsWith("proud owner (well, once you pay off your debt) of Orion's Lance!"))
                Assert.Equal("10,000", Main.lblCredits.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub ShipNamesNeed5To25Characters()
        Run(Async Function()
                ' The captain already has a ship: a name the form lets through is refused by the server instead.
                Await Login()
                Dim f As New FrmApplyForWarship
                f.Show()
                ' Lengths 4 and 26 fall outside 5 to 25, so the form refuses them itself. Lengths
                ' 5 and 25 are the edge values it accepts and sends on. The result is two rule
                ' messages followed by two server messages, in that order.
                For Each name In {"Nova", New String("x"c, 26), "Novas", New String("y"c, 25)}
                    f.txtShipName.Text = name
                    f.btnPurchaseShip.PerformClick()
                Next
                ' A single wait covers all four clicks, because the server's two replies arrive
                ' after the form's own refusals.
                Await WaitFor(Function() Messages.Count = 4)
                f.Close()
                Dim rule = "Please enter a valid ship name. Ship names must be between 5 and 25 characters in length."
                Dim server = "You already command the warship Starfarer."
                Assert.Equal({rule, rule, server, server}, Messages)
            End Function)
    End Sub

    <Fact>
    Public Sub ShipsLogAndNewsShowOnPageChangeAndRefresh()
        Run(Async Function()
                Await Login()
                Main.pvMain.SelectedPage = Main.pvpShipsComputer
                Main.pvShipComputer.SelectedPage = Main.pvpDeviceInformation
                ' Each page loads when shown, and again with its Refresh (a button is clicked on its shown page).
                Main.pvShipComputer.SelectedPage = Main.pvpGalacticNewspaper
                Await WaitFor(Function() Main.txtNews.Text.Contains("Starbase Prime opens its shipyard to new captains."))
                ' The box is emptied before Refresh so that the next wait can only succeed on text
                ' that Refresh itself loaded.
                Main.txtNews.Text = ""
                Main.btnNewsRefresh.PerformClick()
                Await WaitFor(Function() Main.txtNews.Text.Contains("The EECC warns of Cabal forces in sector 11."))
                ' Only the last day is asked for.
                Assert.DoesNotContain("The Cabal retreats from sector 11.", Main.txtNews.Text)

                Main.pvShipComputer.SelectedPage = Main.pvpShipsLog
                Await WaitFor(Function() Main.txtShipsLog.Text.Contains("Sold 40 crystal at Aurora Exchange."))
                Main.txtShipsLog.Text = ""
                Main.btnShipsLogRefresh.PerformClick()
                Await WaitFor(Function() Main.txtShipsLog.Text.Contains("Cabal forces sighted in sector 11."))
                ' The ship's log is checked the same way as the news: an entry outside what is
                ' asked for must not be loaded.
                Assert.DoesNotContain("Bought 10 water at Aurora Exchange.", Main.txtShipsLog.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub DevicesListBaysMoveShowTheirDescriptionAndJettison()
        Run(Async Function()
                Await OpenDevices()
                ' Reads the bay list as one comma-joined string. It is evaluated again on each
                ' call, so the waits below see the current text.
                Dim bays = Function() String.Join(", ", Main.lvDeviceBays.Items.Cast(Of Object))
                Assert.Equal("Bay 1 (active), Bay 2, Bay 3", bays())
                ' The four rows in gridDeviceBay are the devices of bay 1, the active bay.
                Assert.Equal(4, Main.gridDeviceBay.Rows.Count)

                ClickRow(Main.gridShipDevices, 106)
                ' The description label must match the Description of the same device in the
                ' ship's device list.
                Assert.Equal(CurrentShip.Devices.Find(Function(d) d.ShipDeviceId = 106).Description, Main.lblShipDevicesDeviceDesc.Text)

                ' Bay 2 made active lists its two devices; then Safety Stop moves in.
                Main.lvDeviceBays.SelectedIndex = 1
                Await WaitFor(Function() CurrentShip.ActiveDeviceBay = 2 AndAlso Main.gridDeviceBay.Rows.Count = 2)
                ' The bay list is rebuilt after the change, and the (active) mark moves from bay 1
                ' to bay 2.
                Await WaitFor(Function() bays() = "Bay 1, Bay 2 (active), Bay 3")
                TypeBay(101, "2")
                Await WaitFor(Function() Main.gridDeviceBay.Rows.Count = 3)
                ' Besides the grid, the ship's own device record must now carry bay 2.
                Assert.Equal(2, CurrentShip.Devices.Find(Function(d) d.ShipDeviceId = 101).BayId)

                ClickRow(Main.gridShipDevices, 106)
                Main.btnShipComputerJettisonDevice.PerformClick()
                ' Jettisoning device 106 takes the device list from six rows to five, after which
                ' Row finds nothing for it.
                Await WaitFor(Function() Main.gridShipDevices.Rows.Count = 5)
                Assert.Null(Row(Main.gridShipDevices, 106))
                Assert.Contains("Warp Shield Detector was jettisoned.", LogText())
            End Function)
    End Sub

    <Fact>
    Public Sub RefusedBayMoveShowsTheServersMessage()
        Run(Async Function()
                Await OpenDevices()
                ' Bay 4 is one past the highest of the ship's three bays.
                TypeBay(101, "4")
                Await WaitFor(Function() Messages.Count = 1)
                Assert.Equal("Your ship has device bays 1 to 3.", Messages(0))
                ' After the refusal the cell goes back to the device's bay 1, compared as text.
                Await WaitFor(Function() CStr(Row(Main.gridShipDevices, 101).Cells("BayId").Value) = "1")
            End Function)
    End Sub

    <Fact>
    Public Sub DevicesAskingForInputAreActivatedWithTheirDialogs()
        Run(Async Function()
                Await OpenDevices()
                ' Attack Drone Coordinator: sector and amount.
                Answer(Of FrmActivateDevice)(Sub(f)
                                                 ' Each dialog first checks that the panel for its
                                                 ' kind of device is the one shown, then fills in
                                                 ' that panel's fields.
                                                 Assert.True(f.pnl1.Visible)
                                                 f.txtP1Sector.Text = "2" : f.txtP1Amount.Text = "30"
                                                 f.btnConfirm.PerformClick()
                                             End Sub)
                ClickRow(Main.gridDeviceBay, 103)
                ' The drone count label reading 170 is the sign that the coordinator's activation,
                ' with an amount of 30, reached the ship.
                Await WaitFor(Function() Main.lblShipAttackDrones.Text = "170")

                ' Remote Port Scanner: a sector only.
                Answer(Of FrmActivateDevice)(Sub(f)
                                                 Assert.True(f.pnl2.Visible)
                                                 f.txtP2Sector.Text = "2"
                                                 f.btnConfirm.PerformClick()
                                             End Sub)
                ' The first bay item is held by reference, so the wait can tell when the list has
                ' been rebuilt with new items.
                Dim bays = Main.lvDeviceBays.Items(0)
                ClickRow(Main.gridDeviceBay, 102)
                ' The bay list is made anew once the ship is shown after the scan.
                Await WaitFor(Function() LogText().Contains("Sector 2: Aurora Exchange.") AndAlso Main.lvDeviceBays.Items(0) IsNot bays)

                ' Message Beacon in bay 2: free text, left in the sector.
                Main.lvDeviceBays.SelectedIndex = 1
                Await WaitFor(Function() Main.gridDeviceBay.Rows.Count = 2)
                Answer(Of frmActivateTextDevice)(Sub(f)
                                                     ' The text carries a slash and a percent sign, both
                                                     ' of which have meaning in a URL path.
                                                     f.txtInput.Text = "Hello, Vega / 100%"
                                                     f.btnConfirm.PerformClick()
                                                 End Sub)
                ClickRow(Main.gridDeviceBay, 105)
                ' The bay's rows drop from two to one after activation, so the beacon leaves the
                ' bay once it is used.
                Await WaitFor(Function() Main.gridDeviceBay.Rows.Count = 1)
                Assert.Contains("Beacon left in this sector.", LogText())
            End Function)
    End Sub

End Class
