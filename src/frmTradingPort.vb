Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class frmTradingPort
    ''' <summary>
    ''' Stays True until the port values are on screen, so a spinner losing focus during load does
    ''' not compute totals from unset price labels.
    ''' </summary>
    Private isLoading As Boolean = True

    Private Sub FrmTradingPort_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(13, 28, 42)
        ' All twelve buttons share one handler, which tells the resource and direction apart by
        ' each button's Tag.
        AddHandler btnWaterBuy.Click, AddressOf TradeResource_Click
        AddHandler btnWaterSell.Click, AddressOf TradeResource_Click

        AddHandler btnCrystalBuy.Click, AddressOf TradeResource_Click
        AddHandler btnCrystalSell.Click, AddressOf TradeResource_Click

        AddHandler btnMetalBuy.Click, AddressOf TradeResource_Click
        AddHandler btnMetalSell.Click, AddressOf TradeResource_Click

        AddHandler btnCarbonBuy.Click, AddressOf TradeResource_Click
        AddHandler btnCarbonSell.Click, AddressOf TradeResource_Click

        AddHandler btnOxygenBuy.Click, AddressOf TradeResource_Click
        AddHandler btnOxygenSell.Click, AddressOf TradeResource_Click

        AddHandler btnPowerBuy.Click, AddressOf TradeResource_Click
        AddHandler btnPowerSell.Click, AddressOf TradeResource_Click

        ' Requires currentSector.Port to be set before this form loads.
        Me.Text = "[ " & currentSector.Port.Name & "'s Resources ]"

        DisplayPortInfo(currentSector)
        DisplayCurrentResources()
        ' Cleared only after prices and amounts are filled, then the totals are computed once for
        ' the opening view.
        isLoading = False
        GetTradeTotals()

    End Sub


    ''' <summary>
    ''' Totals update when a spinner loses focus, not on every value change.
    ''' </summary>
    Private Sub spnAmount_LostFocus(sender As System.Object, e As System.EventArgs) Handles spnAmountWater.LostFocus, spnAmountCrystal.LostFocus, spnAmountMetal.LostFocus, spnAmountCarbon.LostFocus, spnAmountOxygen.LostFocus, spnAmountPower.LostFocus
        If isLoading Then Exit Sub
        GetTradeTotals()
    End Sub

    Private Sub GetTradeTotals()

        ' Price labels are parsed back from text, so they must always hold a number;
        ' DisplayPortInfo sets them to 0 first for this reason. Example: price 12.5 and amount 40
        ' show 500.
        lblTotalCostWater.Text = CDbl(lblPortWaterValue.Text) * Convert.ToDouble(spnAmountWater.Value)
        lblTotalCostCrystal.Text = CDbl(lblPortCrystalValue.Text) * Convert.ToDouble(spnAmountCrystal.Value)
        lblTotalCostMetal.Text = CDbl(lblPortMetalValue.Text) * Convert.ToDouble(spnAmountMetal.Value)
        lblTotalCostCarbon.Text = CDbl(lblPortCarbonValue.Text) * Convert.ToDouble(spnAmountCarbon.Value)
        lblTotalCostOxygen.Text = CDbl(lblPortOxygenValue.Text) * Convert.ToDouble(spnAmountOxygen.Value)
        lblTotalCostPower.Text = CDbl(lblPortPowerValue.Text) * Convert.ToDouble(spnAmountPower.Value)

    End Sub


    Private Sub DisplayPortInfo(sectorInfo As sectorInfo.sectorInfo_)

        ' Exits before any reset, so every button, spinner and label keeps its current value.
        If IsNothing(sectorInfo.Resources) Then
            UpdateActiveLog("Error, sector has a port, but no resources.  Sector: " & sectorInfo.Sector.Id, "#F1F1F1", 11, "", "new", Date.MinValue, 0)
            Exit Sub
        End If

        ' Everything is hidden and zeroed first, so a resource this port does not list shows price
        ' 0 and no buttons, including on the refresh after a trade.
        btnWaterBuy.Visible = False
        btnWaterSell.Visible = False
        btnCrystalBuy.Visible = False
        btnCrystalSell.Visible = False
        btnMetalBuy.Visible = False
        btnMetalSell.Visible = False
        btnCarbonBuy.Visible = False
        btnCarbonSell.Visible = False
        btnOxygenBuy.Visible = False
        btnOxygenSell.Visible = False
        btnPowerBuy.Visible = False
        btnPowerSell.Visible = False

        spnAmountWater.Value = 0
        lblPortWaterValue.Text = 0
        spnAmountCrystal.Value = 0
        lblPortCrystalValue.Text = 0
        spnAmountMetal.Value = 0
        lblPortMetalValue.Text = 0
        spnAmountCarbon.Value = 0
        lblPortCarbonValue.Text = 0
        spnAmountOxygen.Value = 0
        lblPortOxygenValue.Text = 0
        spnAmountPower.Value = 0
        lblPortPowerValue.Text = 0

        Dim curHoldsUsed As Integer = HoldsInUse()
        ' Example: 100 holds with 70 in use leaves 30 free, which caps the default buy amount.
        Dim freeSpace As Integer = currentShip.Holds - curHoldsUsed

        pbCargoHolds.Text = curHoldsUsed & " / " & currentShip.Holds
        pbCargoHolds.Maximum = currentShip.Holds
        ' Value1 is the used space and Value2 the full capacity, on a scale whose maximum is the
        ' hold count.
        pbCargoHolds.Value1 = curHoldsUsed
        pbCargoHolds.Value2 = currentShip.Holds

        ' The indicator colour depends on how full the holds are.
        pbCargoHolds.ProgressBarElement.IndicatorElement1.BackColor = modUtils.GetBackGroundColor(curHoldsUsed, currentShip.Holds, True)

        For Each resource In sectorInfo.Resources

            Dim maxBuy As Double = currentShip.Credits / resource.Cost
            If maxBuy < 0 Then maxBuy = 0

            ' Names are matched case-insensitively; any other resource name is ignored.
            Select Case resource.Name.ToLower()
                Case "water"
                    lblPortWaterValue.Text = resource.Cost
                    ' BuySell is compared exactly, so any value other than "Buy" or "Sell" shows
                    ' the price but no trade button.
                    If resource.BuySell = "Buy" Then  'Port buys from the ship
                        ' The port's remaining capacity. Example: maximum 500 and amount 420 leave
                        ' 80, so a ship carrying 100 water defaults to selling 80.
                        lblAvailableWater.Text = resource.Maximum - resource.Amount
                        spnAmountWater.Value = If(currentShip.Water >= (resource.Maximum - resource.Amount), (resource.Maximum - resource.Amount), currentShip.Water)  'Default to ship's amount, unless the port doesn't have enough capacity
                        btnWaterSell.Visible = True
                    End If
                    If resource.BuySell = "Sell" Then  'Port sells to the ship
                        lblAvailableWater.Text = resource.Amount
                        spnAmountWater.Value = If(resource.Amount > freeSpace, freeSpace, resource.Amount)  'The ship doesn't have enough room to buy everything at once.  Have it buy max amount of available space.

                        btnWaterBuy.Visible = True
                    End If

                Case "crystal"

                    lblPortCrystalValue.Text = resource.Cost
                    If resource.BuySell = "Buy" Then  'Port buys from the ship
                        lblAvailableCrystal.Text = resource.Maximum - resource.Amount
                        spnAmountCrystal.Value = If(currentShip.Crystal >= (resource.Maximum - resource.Amount), (resource.Maximum - resource.Amount), currentShip.Crystal)  'Default to ship's amount, unless the port doesn't have enough capacity

                        btnCrystalSell.Visible = True
                    End If
                    If resource.BuySell = "Sell" Then  'Port sells to the ship

                        lblAvailableCrystal.Text = resource.Amount
                        ' Defaults to buying no more than the free hold space.
                        spnAmountCrystal.Value = If(resource.Amount > freeSpace, freeSpace, resource.Amount)

                        btnCrystalBuy.Visible = True
                    End If


                Case "metal"

                    lblPortMetalValue.Text = resource.Cost
                    If resource.BuySell = "Buy" Then  'Port buys from the ship
                        lblAvailableMetal.Text = resource.Maximum - resource.Amount
                        spnAmountMetal.Value = If(currentShip.Metal >= (resource.Maximum - resource.Amount), (resource.Maximum - resource.Amount), currentShip.Metal)  'Default to ship's amount, unless the port doesn't have enough capacity

                        btnMetalSell.Visible = True
                    End If
                    If resource.BuySell = "Sell" Then  'Port sells to the ship
                        lblAvailableMetal.Text = resource.Amount
                        spnAmountMetal.Value = If(resource.Amount > freeSpace, freeSpace, resource.Amount)  'The ship doesn't have enough room to buy everything at once.  Have it buy max amount of available space.

                        btnMetalBuy.Visible = True
                    End If


                Case "carbon"

                    lblPortCarbonValue.Text = resource.Cost
                    If resource.BuySell = "Buy" Then  'Port buys from the ship
                        lblAvailableCarbon.Text = resource.Maximum - resource.Amount
                        spnAmountCarbon.Value = If(currentShip.Carbon >= (resource.Maximum - resource.Amount), (resource.Maximum - resource.Amount), currentShip.Carbon)  'Default to ship's amount, unless the port doesn't have enough capacity

                        btnCarbonSell.Visible = True
                    End If
                    If resource.BuySell = "Sell" Then  'Port sells to the ship
                        lblAvailableCarbon.Text = resource.Amount
                        spnAmountCarbon.Value = If(resource.Amount > freeSpace, freeSpace, resource.Amount)  'The ship doesn't have enough room to buy everything at once.  Have it buy max amount of available space.

                        btnCarbonBuy.Visible = True
                    End If


                Case "oxygen"

                    lblPortOxygenValue.Text = resource.Cost
                    If resource.BuySell = "Buy" Then  'Port buys from the ship
                        lblAvailableOxygen.Text = resource.Maximum - resource.Amount
                        spnAmountOxygen.Value = If(currentShip.Oxygen >= (resource.Maximum - resource.Amount), (resource.Maximum - resource.Amount), currentShip.Oxygen)  'Default to ship's amount, unless the port doesn't have enough capacity

                        btnOxygenSell.Visible = True
                    End If
                    If resource.BuySell = "Sell" Then  'Port sells to the ship
                        lblAvailableOxygen.Text = resource.Amount
                        spnAmountOxygen.Value = If(resource.Amount > freeSpace, freeSpace, resource.Amount)  'The ship doesn't have enough room to buy everything at once.  Have it buy max amount of available space.

                        btnOxygenBuy.Visible = True
                    End If


                Case "power"

                    lblPortPowerValue.Text = resource.Cost
                    If resource.BuySell = "Buy" Then  'Port buys from the ship
                        lblAvailablePower.Text = resource.Maximum - resource.Amount
                        spnAmountPower.Value = If(currentShip.Power >= (resource.Maximum - resource.Amount), (resource.Maximum - resource.Amount), currentShip.Power)  'Default to ship's amount, unless the port doesn't have enough capacity

                        btnPowerSell.Visible = True
                    End If
                    If resource.BuySell = "Sell" Then  'Port sells to the ship
                        lblAvailablePower.Text = resource.Amount
                        spnAmountPower.Value = If(resource.Amount > freeSpace, freeSpace, resource.Amount)  'The ship doesn't have enough room to buy everything at once.  Have it buy max amount of available space.

                        btnPowerBuy.Visible = True
                    End If

            End Select

        Next

        ' Credits are converted to a whole number before formatting.
        lblAvailableCredits.Text = FormatCredits(CLng(currentShip.Credits))
    End Sub
    'Displays what is currently in your ship's cargo bays
    Private Sub DisplayCurrentResources()
        'Display existing cargo
        lblWater.Text = currentShip.Water
        lblCrystal.Text = currentShip.Crystal
        lblMetal.Text = currentShip.Metal
        lblCarbon.Text = currentShip.Carbon
        lblOxygen.Text = currentShip.Oxygen
        lblPower.Text = currentShip.Power

    End Sub

    ''' <summary>
    ''' Each button's Tag must be a name such as "WATER_BUY", and it is sent to the port unchanged.
    ''' A Tag that matches no case trades an amount of 0.
    ''' </summary>
    Private Async Sub TradeResource_Click(sender As Object, e As EventArgs)

        Dim selectedButton As RadButton = sender
        Dim amount As Integer = 0
        Select Case selectedButton.Tag.ToUpper
            Case "WATER_BUY", "WATER_SELL"
                ' The spinner value is converted to an Integer, so any fractional part is rounded.
                amount = spnAmountWater.Value
            Case "CRYSTAL_BUY", "CRYSTAL_SELL"
                amount = spnAmountCrystal.Value
            Case "METAL_BUY", "METAL_SELL"
                amount = spnAmountMetal.Value
            Case "CARBON_BUY", "CARBON_SELL"
                amount = spnAmountCarbon.Value
            Case "OXYGEN_BUY", "OXYGEN_SELL"
                amount = spnAmountOxygen.Value
            Case "POWER_BUY", "POWER_SELL"
                amount = spnAmountPower.Value
        End Select

        Dim tradeResult As sr = Await modPort.TradeResource(selectedButton.Tag, currentSector.Port.Id, amount)

        If tradeResult.success Then
            ' The ship is fetched before the sector because DisplayPortInfo reads the ship's holds
            ' and credits.
            Dim refreshShip As sr = Await modShip.RequestShipInfo 'Refresh the ship
            If refreshShip.success Then currentShip = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ship_)(refreshShip.data)
            DisplayCurrentResources()

            Dim sectorResult As sr = Await modSector.GetCurrentSector() 'Get the port info
            ' If this fetch fails, the port panel keeps its prices and stock from before the
            ' trade, while the cargo panel already shows the new amounts.
            If sectorResult.success Then
                currentSector = Newtonsoft.Json.JsonConvert.DeserializeObject(Of sectorInfo.sectorInfo_)(sectorResult.data)
                DisplayPortInfo(currentSector)
                GetTradeTotals()

            End If
        Else
            ' After a failed trade the screen is not refreshed, and the entered amounts stay as
            ' they are.
            RadMessageBox.Show(Me, "Unable to complete trade: " & tradeResult.desc, "Trading Port", MessageBoxButtons.OK, Telerik.WinControls.RadMessageIcon.Error)
        End If
    End Sub
End Class
