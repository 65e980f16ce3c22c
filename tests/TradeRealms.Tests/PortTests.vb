Imports System.Reflection

Public Class PortTests

    ' Moves as the helm does: move, refresh the ship, show the result.
    Private Shared Async Function Fly(ParamArray path As Integer()) As Task
        ' Each sector number is one move, flown in the order given, so a path like Fly(3, 4, 7)
        ' passes through 3 and 4 before it reaches 7.
        For Each n In path
            ' The move's result is held back until the ship has been redrawn, so that processing
            ' the result reads the new sector.
            Dim result = Await moveShip(n)
            Await Main.DisplayShip()
            Await Main.ProcessShipMoveResult(result)
        Next
    End Function

    ' Docks with the bridge's button; returns the port's form, left open.
    Private Shared Async Function Dock(Of T As Form)() As Task(Of T)
        ' This stays Nothing until the dialog answerer hands over the form, and WaitFor polls it.
        Dim shown As T = Nothing
        ' The answer is registered before the click because the answerer only handles forms that
        ' open after it is listed. The action only keeps the form and never closes it, so the test
        ' can drive it.
        Answer(Of T)(Sub(f) shown = f)
        ' Posted: when the dock reply is already in, the click opens the port at once, and its
        ' dialog loop would hold this method until the port closes.
        Main.BeginInvoke(New Action(AddressOf Main.btnBridgeDockAtPort.PerformClick))
        ' This resumes once the answerer's posted action has run, after its short delay.
        Await WaitFor(Function() shown IsNot Nothing)
        Return shown
    End Function

    ' A click on a grid row, as the mouse gives it.
    Private Shared Sub ClickRow(grid As Telerik.WinControls.UI.RadGridView, row As Integer)
        ' The row is made current first because the form's click handling works on the current
        ' row, such as filling in the device description.
        grid.CurrentRow = grid.Rows(row)
        ' OnClick is protected, so it is called through reflection to raise the grid's Click as a
        ' real mouse click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TradingPortTradesEachResourceByItsButtonsTag()
        Run(Async Function()
                Await Login()
                Main.rdoHelmWarp1.PerformClick() ' the helm's first warp of sector 1 is 2
                ' Both the sector and the helm's warp label are checked, so the port's dock button
                ' acts on sector 2.
                Await WaitFor(Function() CurrentSector.Sector.Id = 2 AndAlso Main.btnHelmWarpCurrent.Text = "2")
                Dim f = Await Dock(Of frmTradingPort)()
                Assert.Equal("[ Aurora Exchange's Resources ]", f.Text)
                ' Buys default to the free holds (100 - 35); sells to the cargo, or what the port still takes (carbon 5 of 10).
                Assert.Equal({65D, 20D, 65D, 5D, 65D, 5D}, {f.spnAmountWater.Value, f.spnAmountCrystal.Value, f.spnAmountMetal.Value, f.spnAmountCarbon.Value, f.spnAmountOxygen.Value, f.spnAmountPower.Value})
                ' Water is not in the cargo and crystal is not bought here, so those buttons are
                ' hidden.
                Assert.False(f.btnWaterSell.Visible Or f.btnCrystalBuy.Visible)
                ' Each tuple holds a button, its spinner, the amount and the credits expected
                ' afterwards. Carbon 5 raises credits by 100 (20 each), power 5 by 300 (60 each),
                ' water 10 lowers them by 120 (12 each), metal 10 by 300 and oxygen 10 by 150.
                Dim trades = {(f.btnCrystalSell, f.spnAmountCrystal, 20, "50,900"), (f.btnCarbonSell, f.spnAmountCarbon, 5, "51,000"),
                    (f.btnPowerSell, f.spnAmountPower, 5, "51,300"), (f.btnWaterBuy, f.spnAmountWater, 10, "51,180"),
                    (f.btnMetalBuy, f.spnAmountMetal, 10, "50,880"), (f.btnOxygenBuy, f.spnAmountOxygen, 10, "50,730")}
                For Each t In trades
                    t.Item2.Value = t.Item3
                    t.Item1.PerformClick()
                    ' Each trade waits for its credits, so the next trade starts from the updated
                    ' totals.
                    Await WaitFor(Function() f.lblAvailableCredits.Text = t.Item4)
                Next
                ' Crystal 20 and power 5 are sold out and carbon falls from 10 to 5, while 10 each
                ' of water, metal and oxygen come in.
                Assert.Equal({"10", "0", "10", "5", "10", "0"}, {f.lblWater.Text, f.lblCrystal.Text, f.lblMetal.Text, f.lblCarbon.Text, f.lblOxygen.Text, f.lblPower.Text})
                Assert.Equal({"490", "780", "390", "0", "290", "945"}, {f.lblAvailableWater.Text, f.lblAvailableCrystal.Text, f.lblAvailableMetal.Text, f.lblAvailableCarbon.Text, f.lblAvailableOxygen.Text, f.lblAvailablePower.Text})
                ' The holds stay at 35 of 100 because 30 units were sold and 30 were bought.
                Assert.Equal("35 / 100", f.pbCargoHolds.Text)
                ' A refused trade shows the port's reason.
                f.spnAmountPower.Value = 1
                f.btnPowerSell.PerformClick()
                ' The refusal arrives as a message box, which Ui records and closes.
                Await WaitFor(Function() Messages.Count > 0)
                Assert.Equal({"Unable to complete trade: You carry only 0 power."}, Messages)
                f.Close()
                ' The main window's credits only show the port's trades after the port closes.
                Await WaitFor(Function() Main.lblCredits.Text = "50,730")
                ' Docked again, a click trades once.
                f = Await Dock(Of frmTradingPort)()
                f.spnAmountWater.Value = 1
                f.btnWaterBuy.PerformClick()
                Await WaitFor(Function() f.lblAvailableCredits.Text = "50,718")
                f.Close()
                ' The test waits for any change and then checks the exact value, so 50,730 minus
                ' 12 proves the water was bought exactly once.
                Await WaitFor(Function() Main.lblCredits.Text <> "50,730")
                Assert.Equal("50,718", Main.lblCredits.Text)
            End Function)
    End Sub

    <Fact>
    Public Sub SolTotalsAndLogsAPurchaseItemByItem()
        Run(Async Function()
                Await Login()
                Await Fly(3)
                Dim f = Await Dock(Of frmSol)()
                ' The flash warp label leaving "--" is taken as the sign that the prices have
                ' loaded.
                Await WaitFor(Function() f.lblSolFlashWarpCost.Text <> "--")
                Assert.Equal({"500", "10", "25000"}, {f.lblSolHoldCost.Text, f.lblSolFuelCost.Text, f.lblSolGensisDeviceCost.Text})
                ' The total follows when a spinner loses focus.
                TypeInto(f.spnSolHolds, 3)
                TypeInto(f.spnSolFuelUnit, 300)
                TypeInto(f.spnSolAttackDrones, 10)
                ' Focus leaves the drones spinner here, which brings the total up to date: holds 3
                ' × 500 = 1,500, fuel 300 × 10 = 3,000, drones 10 × 75 = 750, for 5,250 in all.
                f.spnSolHolds.Focus()
                Await WaitFor(Function() f.lblSolTotalCost.Text = "5,250")
                f.btnSolPurchase.PerformClick()
                ' The drone label reaching 210, from 200, shows the purchase reply has been
                ' applied.
                Await WaitFor(Function() Main.lblShipAttackDrones.Text = "210")
                Assert.Contains("Purchase of 3 HOLDS, purchased for 1500 credits" & vbLf & "Purchase of 300 FUEL_UNIT, the fuel tanks are too small" & vbLf &
                                "Purchase of 10 ATTACK_DRONES, purchased for 750 credits" & vbLf & "Purchase of 0 HUNTER_DRONES, nothing bought", LogText())
                Assert.Equal(103, CurrentShip.holds)
                ' Only holds and drones were charged: 50,000 − 1,500 − 750 = 47,750, because the
                ' fuel was refused.
                Assert.Equal("47,750", Main.lblCredits.Text)
                Assert.Equal("0", f.lblSolTotalCost.Text)
                f.Close()
                ' Left before its prices arrive, a spinner counts the prices known so far.
                f = New frmSol()
                f.Show()
                ' Hold cost is the only price set, and because it is "--", the 3 holds count for
                ' nothing.
                f.lblSolHoldCost.Text = "--" ' as before its price arrives, should the reply already be in
                TypeInto(f.spnSolHolds, 3)
                f.spnSolFuelUnit.Focus()
                Assert.Equal("0", f.lblSolTotalCost.Text)
                ' Waiting until this form's prices arrive keeps its reply from landing after it
                ' closes.
                Await WaitFor(Function() f.lblSolFlashWarpCost.Text <> "--")
                f.Close()
            End Function)
    End Sub

    ' The Sell buttons of Tech Magic and the Flea Market are hidden in their designers: devices are only bought.
    <Fact>
    Public Sub TechMagicListsDescribesAndBuysWhileCreditsLast()
        Run(Async Function()
                Await Login()
                Await Fly(3, 4)
                Dim f = Await Dock(Of frmTechMagic)()
                ' Seven devices are listed, and the first row's description shows before any
                ' click.
                Await WaitFor(Function() f.gridTechMagic.Rows.Count = 7)
                Assert.Equal("Stops the ship before a hostile sector.", f.lblDeviceDesc.Text)
                ClickRow(f.gridTechMagic, 6)
                Assert.Equal({"Random Emergency Warp", "15,000"}, {"tmDeviceName", "tmDeviceCost"}.Select(Function(c) CStr(f.gridTechMagic.CurrentRow.Cells(c).Value)))
                Assert.Equal("Warps the ship away from a lost battle.", f.lblDeviceDesc.Text)
                For i = 1 To 4
                    f.btnTechMagicBuyDevice.PerformClick()
                    ' Each click adds one message. Credits go to 35,000, then 20,000, then 5,000;
                    ' the fourth click is refused and leaves 5,000.
                    Await WaitFor(Function() Messages.Count = i AndAlso Main.lblCredits.Text = FormatCredits(50000 - 15000 * Math.Min(i, 3)))
                Next
                Assert.Equal("Not enough credits.", Messages(3))
                ' Only the three paid purchases add a device to the ship.
                Assert.Equal(3, CurrentShip.Devices.Where(Function(d) d.Name = "Random Emergency Warp").Count)
                f.Close()
            End Function)
    End Sub

    <Fact>
    Public Sub FleaMarketListsDescribesAndBuysWhileInStock()
        Run(Async Function()
                Await Login()
                Await Fly(2, 5)
                Dim f = Await Dock(Of FrmFleaMarket)()
                ' The first row's description shows before any row is clicked.
                Await WaitFor(Function() f.gridFleaMarket.Rows.Count = 3)
                Assert.Equal("Adds 250 fuel once.", f.lblDeviceDesc.Text)
                ClickRow(f.gridFleaMarket, 2)
                Assert.Equal({"3", "22", "Infection Detector", "SCANNER", "1", "4,000", "2,500"}, {"id", "DeviceId", "tmDeviceName", "tmDeviceType", "inStock", "retailCost", "deviceCost"}.Select(Function(c) CStr(f.gridFleaMarket.CurrentRow.Cells(c).Value)))
                Assert.Equal("Detects cremlins.", f.lblDeviceDesc.Text)
                f.btnBuyDevice.PerformClick()
                ' The grid row's stock dropping to 0 marks the purchase as done. It was charged at
                ' deviceCost (2,500), not retailCost, leaving 47,500.
                Await WaitFor(Function() CStr(f.gridFleaMarket.Rows(2).Cells("inStock").Value) = "0")
                Assert.Equal("47,500", Main.lblCredits.Text)
                Assert.Contains(CurrentShip.Devices, Function(d) d.Name = "Infection Detector")
                ClickRow(f.gridFleaMarket, 2)
                f.btnBuyDevice.PerformClick()
                ' The first purchase gave the first message, so the sold-out reply is the second.
                Await WaitFor(Function() Messages.Count = 2)
                Assert.Equal("Infection Detector is sold out.", Messages(1))
                f.Close()
            End Function)
    End Sub

    <Fact>
    Public Sub LegalListsDebtsAndTakesClampedPayments()
        Run(Async Function()
                Await Login()
                Await Fly(3, 6)
                Dim f = Await Dock(Of frmLegal)()
                Await WaitFor(Function() f.gridDebts.Rows.Count = 2)
                Assert.Equal({"12,000", "1,500"}, {CStr(f.gridDebts.Rows(0).Cells("CurrentAmount").Value), CStr(f.gridDebts.Rows(1).Cells("CurrentAmount").Value)})
                ' More than the debt pays the debt.
                f.gridDebts.CurrentRow = f.gridDebts.Rows(0)
                f.txtOTLAmountToPay.Text = "20000"
                f.btnOTLPayDebt.PerformClick()
                ' The box is clamped to the debt before the payment is sent, so 20,000 becomes
                ' 12,000.
                Assert.Equal("12000", f.txtOTLAmountToPay.Text)
                Await WaitFor(Function() f.gridDebts.Rows.Count = 2 AndAlso CStr(f.gridDebts.Rows(0).Cells("CurrentAmount").Value) = "0")
                f.gridDebts.CurrentRow = f.gridDebts.Rows(1)
                f.txtOTLAmountToPay.Text = "500"
                f.btnOTLPayDebt.PerformClick()
                ' Paying 500 of the 1,500 debt leaves 1,000, and both rows stay listed.
                Await WaitFor(Function() f.gridDebts.Rows.Count = 2 AndAlso CStr(f.gridDebts.Rows(1).Cells("CurrentAmount").Value) = "1,000")
                ' A paid debt is refused.
                f.gridDebts.CurrentRow = f.gridDebts.Rows(0)
                f.txtOTLAmountToPay.Text = "100"
                f.btnOTLPayDebt.PerformClick()
                Assert.Equal({"Either you don't have enough credits to pay this amount, or this debt is already paid."}, Messages)
                ' Both argument pairs are expected to return False.
                Assert.False(f.CheckDebtPayAmount(100, 50) OrElse f.CheckDebtPayAmount(60000, 70000))
                f.Close()
                ' The credits fall by 12,000 and 500, from 50,000 to 37,500, once the window
                ' closes.
                Await WaitFor(Function() Main.lblCredits.Text = "37,500")
            End Function)
    End Sub

    <Fact>
    Public Sub TeamstersRemoveCremlinsOnlyFromAnInfectedShip()
        Run(Async Function()
                Await Login()
                Await Fly(3, 4, 7)
                Dim f = Await Dock(Of frmGalacticTeamsters)()
                f.btnGTRemoveCremlins.PerformClick()
                ' The first click brings the second message, and the next check reads it.
                Await WaitFor(Function() Messages.Count = 2)
                Assert.StartsWith("After what seems like eons", Messages(1))
                f.btnGTRemoveCremlins.PerformClick()
                Await WaitFor(Function() Messages.Count = 3)
                Assert.Equal("Your ship has no cremlins.", Messages(2))
                f.Close()
                ' The credits end at 45,000 after both clicks, so only the first removal was
                ' charged.
                Await WaitFor(Function() Main.lblCredits.Text = "45,000")
            End Function)
    End Sub

    <Fact>
    Public Sub EeccFilesCabalReportsAndLogsEachReply()
        Run(Async Function()
                Await Login()
                Await Fly(3, 4, 8)
                Dim f = Await Dock(Of FrmEECC)()
                ' Sector 11 is reported twice, so the second report gets the already-reported
                ' reply. Each reply is awaited in the log before the next report.
                For Each t In {("11", "The Federation thanks you"), ("11", "These forces have already been reported"), ("12", "There was a solar flair")}
                    f.txtReportCabalSector.Text = t.Item1
                    f.btnReportCabal.PerformClick()
                    Await WaitFor(Function() LogText().Contains(t.Item2))
                Next
                f.Close()
                ' Starbase Prime's dock is the main window's page.
                Await Fly(9)
                ' A page is selected here rather than a form opened, so the click is made directly
                ' and not through Dock.
                Main.btnBridgeDockAtPort.PerformClick()
                Await WaitFor(Function() Main.pvMain.SelectedPage Is Main.pvpStarbasePrime)
            End Function)
    End Sub

    <Fact>
    Public Sub LandingKeepsThePlanetAndLogsTheReply()
        Run(Async Function()
                Await Login()
                Await Fly(10)
                Main.btnBridgeLandOnPlanet.PerformClick()
                ' The planet's name arriving shows the landing reply has been applied to the
                ' module's planet.
                Await WaitFor(Function() modPlanet.Planet.Name = "Terra Nova")
                Assert.Equal(300, modPlanet.Planet.Water)
                Assert.Contains("You have landed on Terra Nova.", LogText())
            End Function)
    End Sub

End Class
