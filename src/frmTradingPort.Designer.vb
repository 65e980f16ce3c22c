<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTradingPort
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        RoundRectShape1 = New Telerik.WinControls.RoundRectShape()
        RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        lblTotalCostText = New Telerik.WinControls.UI.RadLabel()
        RadSeparator5 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        lblPortWaterValue = New Telerik.WinControls.UI.RadLabel()
        lblAvailableWater = New Telerik.WinControls.UI.RadLabel()
        spnAmountWater = New Telerik.WinControls.UI.RadSpinEditor()
        lblTotalCostWater = New Telerik.WinControls.UI.RadLabel()
        btnWaterBuy = New Telerik.WinControls.UI.RadButton()
        btnWaterSell = New Telerik.WinControls.UI.RadButton()
        RadLabel22 = New Telerik.WinControls.UI.RadLabel()
        lblPortCrystalValue = New Telerik.WinControls.UI.RadLabel()
        lblAvailableCrystal = New Telerik.WinControls.UI.RadLabel()
        spnAmountCrystal = New Telerik.WinControls.UI.RadSpinEditor()
        lblTotalCostCrystal = New Telerik.WinControls.UI.RadLabel()
        btnCrystalBuy = New Telerik.WinControls.UI.RadButton()
        btnCrystalSell = New Telerik.WinControls.UI.RadButton()
        RadLabel20 = New Telerik.WinControls.UI.RadLabel()
        lblPortMetalValue = New Telerik.WinControls.UI.RadLabel()
        lblAvailableMetal = New Telerik.WinControls.UI.RadLabel()
        spnAmountMetal = New Telerik.WinControls.UI.RadSpinEditor()
        lblTotalCostMetal = New Telerik.WinControls.UI.RadLabel()
        btnMetalBuy = New Telerik.WinControls.UI.RadButton()
        btnMetalSell = New Telerik.WinControls.UI.RadButton()
        RadLabel14 = New Telerik.WinControls.UI.RadLabel()
        lblPortCarbonValue = New Telerik.WinControls.UI.RadLabel()
        lblAvailableCarbon = New Telerik.WinControls.UI.RadLabel()
        spnAmountCarbon = New Telerik.WinControls.UI.RadSpinEditor()
        lblTotalCostCarbon = New Telerik.WinControls.UI.RadLabel()
        btnCarbonBuy = New Telerik.WinControls.UI.RadButton()
        btnCarbonSell = New Telerik.WinControls.UI.RadButton()
        RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        lblPortOxygenValue = New Telerik.WinControls.UI.RadLabel()
        lblAvailableOxygen = New Telerik.WinControls.UI.RadLabel()
        spnAmountOxygen = New Telerik.WinControls.UI.RadSpinEditor()
        lblTotalCostOxygen = New Telerik.WinControls.UI.RadLabel()
        btnOxygenBuy = New Telerik.WinControls.UI.RadButton()
        btnOxygenSell = New Telerik.WinControls.UI.RadButton()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        lblPortPowerValue = New Telerik.WinControls.UI.RadLabel()
        lblAvailablePower = New Telerik.WinControls.UI.RadLabel()
        spnAmountPower = New Telerik.WinControls.UI.RadSpinEditor()
        lblTotalCostPower = New Telerik.WinControls.UI.RadLabel()
        btnPowerBuy = New Telerik.WinControls.UI.RadButton()
        btnPowerSell = New Telerik.WinControls.UI.RadButton()
        RadSeparator1 = New Telerik.WinControls.UI.RadSeparator()
        lblAvailableCreditsText = New Telerik.WinControls.UI.RadLabel()
        lblAvailableCredits = New Telerik.WinControls.UI.RadLabel()
        RadSeparator3 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel24 = New Telerik.WinControls.UI.RadLabel()
        pbCargoHolds = New Telerik.WinControls.UI.RadProgressBar()
        RadLabel23 = New Telerik.WinControls.UI.RadLabel()
        lblWater = New Telerik.WinControls.UI.RadLabel()
        RadLabel21 = New Telerik.WinControls.UI.RadLabel()
        lblCrystal = New Telerik.WinControls.UI.RadLabel()
        RadLabel19 = New Telerik.WinControls.UI.RadLabel()
        lblMetal = New Telerik.WinControls.UI.RadLabel()
        RadLabel17 = New Telerik.WinControls.UI.RadLabel()
        lblCarbon = New Telerik.WinControls.UI.RadLabel()
        RadLabel15 = New Telerik.WinControls.UI.RadLabel()
        lblOxygen = New Telerik.WinControls.UI.RadLabel()
        RadLabel25 = New Telerik.WinControls.UI.RadLabel()
        lblPower = New Telerik.WinControls.UI.RadLabel()
        CType(RadLabel7, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel6, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblTotalCostText, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator5, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel4, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortWaterValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailableWater, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnAmountWater, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblTotalCostWater, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnWaterBuy, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnWaterSell, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel22, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortCrystalValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailableCrystal, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnAmountCrystal, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblTotalCostCrystal, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnCrystalBuy, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnCrystalSell, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel20, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortMetalValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailableMetal, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnAmountMetal, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblTotalCostMetal, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnMetalBuy, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnMetalSell, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel14, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortCarbonValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailableCarbon, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnAmountCarbon, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblTotalCostCarbon, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnCarbonBuy, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnCarbonSell, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel12, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortOxygenValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailableOxygen, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnAmountOxygen, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblTotalCostOxygen, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnOxygenBuy, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnOxygenSell, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortPowerValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailablePower, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnAmountPower, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblTotalCostPower, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnPowerBuy, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnPowerSell, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailableCreditsText, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblAvailableCredits, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator3, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel24, ComponentModel.ISupportInitialize).BeginInit()
        CType(pbCargoHolds, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel23, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblWater, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel21, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblCrystal, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel19, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblMetal, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel17, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblCarbon, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel15, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblOxygen, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel25, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPower, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        'RadLabel7
        RadLabel7.Location = New Point(15, 15)
        RadLabel7.Name = "RadLabel7"
        RadLabel7.Size = New Size(70, 18)
        RadLabel7.TabIndex = 0
        RadLabel7.Text = "Resource"
        'RadLabel2
        RadLabel2.Location = New Point(95, 15)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(60, 18)
        RadLabel2.TabIndex = 1
        RadLabel2.Text = "Price"
        'RadLabel3
        RadLabel3.Location = New Point(165, 15)
        RadLabel3.Name = "RadLabel3"
        RadLabel3.Size = New Size(80, 18)
        RadLabel3.TabIndex = 2
        RadLabel3.Text = "Available"
        'RadLabel6
        RadLabel6.Location = New Point(255, 15)
        RadLabel6.Name = "RadLabel6"
        RadLabel6.Size = New Size(100, 18)
        RadLabel6.TabIndex = 3
        RadLabel6.Text = "Amount"
        'lblTotalCostText
        lblTotalCostText.Location = New Point(365, 15)
        lblTotalCostText.Name = "lblTotalCostText"
        lblTotalCostText.Size = New Size(90, 18)
        lblTotalCostText.TabIndex = 4
        lblTotalCostText.Text = "Total Cost"
        'RadSeparator5
        RadSeparator5.Location = New Point(15, 35)
        RadSeparator5.Name = "RadSeparator5"
        RadSeparator5.Size = New Size(575, 10)
        RadSeparator5.TabIndex = 5
        'RadLabel4
        RadLabel4.Location = New Point(15, 50)
        RadLabel4.Name = "RadLabel4"
        RadLabel4.Size = New Size(70, 18)
        RadLabel4.TabIndex = 6
        RadLabel4.Text = "Water"
        'lblPortWaterValue
        lblPortWaterValue.Location = New Point(95, 50)
        lblPortWaterValue.Name = "lblPortWaterValue"
        lblPortWaterValue.Size = New Size(60, 18)
        lblPortWaterValue.TabIndex = 7
        lblPortWaterValue.Text = "0"
        'lblAvailableWater
        lblAvailableWater.Location = New Point(165, 50)
        lblAvailableWater.Name = "lblAvailableWater"
        lblAvailableWater.Size = New Size(80, 18)
        lblAvailableWater.TabIndex = 8
        lblAvailableWater.Text = "0"
        'spnAmountWater
        spnAmountWater.Location = New Point(255, 47)
        spnAmountWater.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnAmountWater.Name = "spnAmountWater"
        spnAmountWater.Size = New Size(100, 24)
        spnAmountWater.TabIndex = 9
        'lblTotalCostWater
        lblTotalCostWater.Location = New Point(365, 50)
        lblTotalCostWater.Name = "lblTotalCostWater"
        lblTotalCostWater.Size = New Size(90, 18)
        lblTotalCostWater.TabIndex = 10
        lblTotalCostWater.Text = "0"
        'btnWaterBuy
        btnWaterBuy.Location = New Point(465, 47)
        btnWaterBuy.Name = "btnWaterBuy"
        btnWaterBuy.Size = New Size(60, 24)
        btnWaterBuy.TabIndex = 11
        btnWaterBuy.Tag = "WATER_BUY"
        btnWaterBuy.Text = "Buy"
        'btnWaterSell
        btnWaterSell.Location = New Point(530, 47)
        btnWaterSell.Name = "btnWaterSell"
        btnWaterSell.Size = New Size(60, 24)
        btnWaterSell.TabIndex = 12
        btnWaterSell.Tag = "WATER_SELL"
        btnWaterSell.Text = "Sell"
        'RadLabel22
        RadLabel22.Location = New Point(15, 80)
        RadLabel22.Name = "RadLabel22"
        RadLabel22.Size = New Size(70, 18)
        RadLabel22.TabIndex = 13
        RadLabel22.Text = "Crystal"
        'lblPortCrystalValue
        lblPortCrystalValue.Location = New Point(95, 80)
        lblPortCrystalValue.Name = "lblPortCrystalValue"
        lblPortCrystalValue.Size = New Size(60, 18)
        lblPortCrystalValue.TabIndex = 14
        lblPortCrystalValue.Text = "0"
        'lblAvailableCrystal
        lblAvailableCrystal.Location = New Point(165, 80)
        lblAvailableCrystal.Name = "lblAvailableCrystal"
        lblAvailableCrystal.Size = New Size(80, 18)
        lblAvailableCrystal.TabIndex = 15
        lblAvailableCrystal.Text = "0"
        'spnAmountCrystal
        spnAmountCrystal.Location = New Point(255, 77)
        spnAmountCrystal.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnAmountCrystal.Name = "spnAmountCrystal"
        spnAmountCrystal.Size = New Size(100, 24)
        spnAmountCrystal.TabIndex = 16
        'lblTotalCostCrystal
        lblTotalCostCrystal.Location = New Point(365, 80)
        lblTotalCostCrystal.Name = "lblTotalCostCrystal"
        lblTotalCostCrystal.Size = New Size(90, 18)
        lblTotalCostCrystal.TabIndex = 17
        lblTotalCostCrystal.Text = "0"
        'btnCrystalBuy
        btnCrystalBuy.Location = New Point(465, 77)
        btnCrystalBuy.Name = "btnCrystalBuy"
        btnCrystalBuy.Size = New Size(60, 24)
        btnCrystalBuy.TabIndex = 18
        btnCrystalBuy.Tag = "CRYSTAL_BUY"
        btnCrystalBuy.Text = "Buy"
        'btnCrystalSell
        btnCrystalSell.Location = New Point(530, 77)
        btnCrystalSell.Name = "btnCrystalSell"
        btnCrystalSell.Size = New Size(60, 24)
        btnCrystalSell.TabIndex = 19
        btnCrystalSell.Tag = "CRYSTAL_SELL"
        btnCrystalSell.Text = "Sell"
        'RadLabel20
        RadLabel20.Location = New Point(15, 110)
        RadLabel20.Name = "RadLabel20"
        RadLabel20.Size = New Size(70, 18)
        RadLabel20.TabIndex = 20
        RadLabel20.Text = "Metal"
        'lblPortMetalValue
        lblPortMetalValue.Location = New Point(95, 110)
        lblPortMetalValue.Name = "lblPortMetalValue"
        lblPortMetalValue.Size = New Size(60, 18)
        lblPortMetalValue.TabIndex = 21
        lblPortMetalValue.Text = "0"
        'lblAvailableMetal
        lblAvailableMetal.Location = New Point(165, 110)
        lblAvailableMetal.Name = "lblAvailableMetal"
        lblAvailableMetal.Size = New Size(80, 18)
        lblAvailableMetal.TabIndex = 22
        lblAvailableMetal.Text = "0"
        'spnAmountMetal
        spnAmountMetal.Location = New Point(255, 107)
        spnAmountMetal.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnAmountMetal.Name = "spnAmountMetal"
        spnAmountMetal.Size = New Size(100, 24)
        spnAmountMetal.TabIndex = 23
        'lblTotalCostMetal
        lblTotalCostMetal.Location = New Point(365, 110)
        lblTotalCostMetal.Name = "lblTotalCostMetal"
        lblTotalCostMetal.Size = New Size(90, 18)
        lblTotalCostMetal.TabIndex = 24
        lblTotalCostMetal.Text = "0"
        'btnMetalBuy
        btnMetalBuy.Location = New Point(465, 107)
        btnMetalBuy.Name = "btnMetalBuy"
        btnMetalBuy.Size = New Size(60, 24)
        btnMetalBuy.TabIndex = 25
        btnMetalBuy.Tag = "METAL_BUY"
        btnMetalBuy.Text = "Buy"
        'btnMetalSell
        btnMetalSell.Location = New Point(530, 107)
        btnMetalSell.Name = "btnMetalSell"
        btnMetalSell.Size = New Size(60, 24)
        btnMetalSell.TabIndex = 26
        btnMetalSell.Tag = "METAL_SELL"
        btnMetalSell.Text = "Sell"
        'RadLabel14
        RadLabel14.Location = New Point(15, 140)
        RadLabel14.Name = "RadLabel14"
        RadLabel14.Size = New Size(70, 18)
        RadLabel14.TabIndex = 27
        RadLabel14.Text = "Carbon"
        'lblPortCarbonValue
        lblPortCarbonValue.Location = New Point(95, 140)
        lblPortCarbonValue.Name = "lblPortCarbonValue"
        lblPortCarbonValue.Size = New Size(60, 18)
        lblPortCarbonValue.TabIndex = 28
        lblPortCarbonValue.Text = "0"
        'lblAvailableCarbon
        lblAvailableCarbon.Location = New Point(165, 140)
        lblAvailableCarbon.Name = "lblAvailableCarbon"
        lblAvailableCarbon.Size = New Size(80, 18)
        lblAvailableCarbon.TabIndex = 29
        lblAvailableCarbon.Text = "0"
        'spnAmountCarbon
        spnAmountCarbon.Location = New Point(255, 137)
        spnAmountCarbon.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnAmountCarbon.Name = "spnAmountCarbon"
        spnAmountCarbon.Size = New Size(100, 24)
        spnAmountCarbon.TabIndex = 30
        'lblTotalCostCarbon
        lblTotalCostCarbon.Location = New Point(365, 140)
        lblTotalCostCarbon.Name = "lblTotalCostCarbon"
        lblTotalCostCarbon.Size = New Size(90, 18)
        lblTotalCostCarbon.TabIndex = 31
        lblTotalCostCarbon.Text = "0"
        'btnCarbonBuy
        btnCarbonBuy.Location = New Point(465, 137)
        btnCarbonBuy.Name = "btnCarbonBuy"
        btnCarbonBuy.Size = New Size(60, 24)
        btnCarbonBuy.TabIndex = 32
        btnCarbonBuy.Tag = "CARBON_BUY"
        btnCarbonBuy.Text = "Buy"
        'btnCarbonSell
        btnCarbonSell.Location = New Point(530, 137)
        btnCarbonSell.Name = "btnCarbonSell"
        btnCarbonSell.Size = New Size(60, 24)
        btnCarbonSell.TabIndex = 33
        btnCarbonSell.Tag = "CARBON_SELL"
        btnCarbonSell.Text = "Sell"
        'RadLabel12
        RadLabel12.Location = New Point(15, 170)
        RadLabel12.Name = "RadLabel12"
        RadLabel12.Size = New Size(70, 18)
        RadLabel12.TabIndex = 34
        RadLabel12.Text = "Oxygen"
        'lblPortOxygenValue
        lblPortOxygenValue.Location = New Point(95, 170)
        lblPortOxygenValue.Name = "lblPortOxygenValue"
        lblPortOxygenValue.Size = New Size(60, 18)
        lblPortOxygenValue.TabIndex = 35
        lblPortOxygenValue.Text = "0"
        'lblAvailableOxygen
        lblAvailableOxygen.Location = New Point(165, 170)
        lblAvailableOxygen.Name = "lblAvailableOxygen"
        lblAvailableOxygen.Size = New Size(80, 18)
        lblAvailableOxygen.TabIndex = 36
        lblAvailableOxygen.Text = "0"
        'spnAmountOxygen
        spnAmountOxygen.Location = New Point(255, 167)
        spnAmountOxygen.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnAmountOxygen.Name = "spnAmountOxygen"
        spnAmountOxygen.Size = New Size(100, 24)
        spnAmountOxygen.TabIndex = 37
        'lblTotalCostOxygen
        lblTotalCostOxygen.Location = New Point(365, 170)
        lblTotalCostOxygen.Name = "lblTotalCostOxygen"
        lblTotalCostOxygen.Size = New Size(90, 18)
        lblTotalCostOxygen.TabIndex = 38
        lblTotalCostOxygen.Text = "0"
        'btnOxygenBuy
        btnOxygenBuy.Location = New Point(465, 167)
        btnOxygenBuy.Name = "btnOxygenBuy"
        btnOxygenBuy.Size = New Size(60, 24)
        btnOxygenBuy.TabIndex = 39
        btnOxygenBuy.Tag = "OXYGEN_BUY"
        btnOxygenBuy.Text = "Buy"
        'btnOxygenSell
        btnOxygenSell.Location = New Point(530, 167)
        btnOxygenSell.Name = "btnOxygenSell"
        btnOxygenSell.Size = New Size(60, 24)
        btnOxygenSell.TabIndex = 40
        btnOxygenSell.Tag = "OXYGEN_SELL"
        btnOxygenSell.Text = "Sell"
        'RadLabel1
        RadLabel1.Location = New Point(15, 200)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(70, 18)
        RadLabel1.TabIndex = 41
        RadLabel1.Text = "Power"
        'lblPortPowerValue
        lblPortPowerValue.Location = New Point(95, 200)
        lblPortPowerValue.Name = "lblPortPowerValue"
        lblPortPowerValue.Size = New Size(60, 18)
        lblPortPowerValue.TabIndex = 42
        lblPortPowerValue.Text = "0"
        'lblAvailablePower
        lblAvailablePower.Location = New Point(165, 200)
        lblAvailablePower.Name = "lblAvailablePower"
        lblAvailablePower.Size = New Size(80, 18)
        lblAvailablePower.TabIndex = 43
        lblAvailablePower.Text = "0"
        'spnAmountPower
        spnAmountPower.Location = New Point(255, 197)
        spnAmountPower.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnAmountPower.Name = "spnAmountPower"
        spnAmountPower.Size = New Size(100, 24)
        spnAmountPower.TabIndex = 44
        'lblTotalCostPower
        lblTotalCostPower.Location = New Point(365, 200)
        lblTotalCostPower.Name = "lblTotalCostPower"
        lblTotalCostPower.Size = New Size(90, 18)
        lblTotalCostPower.TabIndex = 45
        lblTotalCostPower.Text = "0"
        'btnPowerBuy
        btnPowerBuy.Location = New Point(465, 197)
        btnPowerBuy.Name = "btnPowerBuy"
        btnPowerBuy.Size = New Size(60, 24)
        btnPowerBuy.TabIndex = 46
        btnPowerBuy.Tag = "POWER_BUY"
        btnPowerBuy.Text = "Buy"
        'btnPowerSell
        btnPowerSell.Location = New Point(530, 197)
        btnPowerSell.Name = "btnPowerSell"
        btnPowerSell.Size = New Size(60, 24)
        btnPowerSell.TabIndex = 47
        btnPowerSell.Tag = "POWER_SELL"
        btnPowerSell.Text = "Sell"
        'RadSeparator1
        RadSeparator1.Location = New Point(15, 230)
        RadSeparator1.Name = "RadSeparator1"
        RadSeparator1.Size = New Size(575, 10)
        RadSeparator1.TabIndex = 48
        'lblAvailableCreditsText
        lblAvailableCreditsText.Location = New Point(15, 243)
        lblAvailableCreditsText.Name = "lblAvailableCreditsText"
        lblAvailableCreditsText.Size = New Size(110, 18)
        lblAvailableCreditsText.TabIndex = 49
        lblAvailableCreditsText.Text = "Available Credits"
        'lblAvailableCredits
        lblAvailableCredits.Location = New Point(130, 243)
        lblAvailableCredits.Name = "lblAvailableCredits"
        lblAvailableCredits.Size = New Size(150, 18)
        lblAvailableCredits.TabIndex = 50
        lblAvailableCredits.Text = "0"
        'RadSeparator3
        RadSeparator3.Location = New Point(15, 266)
        RadSeparator3.Name = "RadSeparator3"
        RadSeparator3.Size = New Size(575, 10)
        RadSeparator3.TabIndex = 51
        'RadLabel24
        RadLabel24.Location = New Point(15, 281)
        RadLabel24.Name = "RadLabel24"
        RadLabel24.Size = New Size(110, 18)
        RadLabel24.TabIndex = 52
        RadLabel24.Text = "Cargo Holds"
        'pbCargoHolds
        pbCargoHolds.Location = New Point(130, 278)
        pbCargoHolds.Name = "pbCargoHolds"
        pbCargoHolds.Size = New Size(250, 22)
        pbCargoHolds.TabIndex = 53
        pbCargoHolds.Text = "0 / 0"
        'RadLabel23
        RadLabel23.Location = New Point(15, 310)
        RadLabel23.Name = "RadLabel23"
        RadLabel23.Size = New Size(60, 18)
        RadLabel23.TabIndex = 54
        RadLabel23.Text = "Water"
        'lblWater
        lblWater.Location = New Point(80, 310)
        lblWater.Name = "lblWater"
        lblWater.Size = New Size(100, 18)
        lblWater.TabIndex = 55
        lblWater.Text = "0"
        'RadLabel21
        RadLabel21.Location = New Point(215, 310)
        RadLabel21.Name = "RadLabel21"
        RadLabel21.Size = New Size(60, 18)
        RadLabel21.TabIndex = 56
        RadLabel21.Text = "Crystal"
        'lblCrystal
        lblCrystal.Location = New Point(280, 310)
        lblCrystal.Name = "lblCrystal"
        lblCrystal.Size = New Size(100, 18)
        lblCrystal.TabIndex = 57
        lblCrystal.Text = "0"
        'RadLabel19
        RadLabel19.Location = New Point(415, 310)
        RadLabel19.Name = "RadLabel19"
        RadLabel19.Size = New Size(60, 18)
        RadLabel19.TabIndex = 58
        RadLabel19.Text = "Metal"
        'lblMetal
        lblMetal.Location = New Point(480, 310)
        lblMetal.Name = "lblMetal"
        lblMetal.Size = New Size(100, 18)
        lblMetal.TabIndex = 59
        lblMetal.Text = "0"
        'RadLabel17
        RadLabel17.Location = New Point(15, 334)
        RadLabel17.Name = "RadLabel17"
        RadLabel17.Size = New Size(60, 18)
        RadLabel17.TabIndex = 60
        RadLabel17.Text = "Carbon"
        'lblCarbon
        lblCarbon.Location = New Point(80, 334)
        lblCarbon.Name = "lblCarbon"
        lblCarbon.Size = New Size(100, 18)
        lblCarbon.TabIndex = 61
        lblCarbon.Text = "0"
        'RadLabel15
        RadLabel15.Location = New Point(215, 334)
        RadLabel15.Name = "RadLabel15"
        RadLabel15.Size = New Size(60, 18)
        RadLabel15.TabIndex = 62
        RadLabel15.Text = "Oxygen"
        'lblOxygen
        lblOxygen.Location = New Point(280, 334)
        lblOxygen.Name = "lblOxygen"
        lblOxygen.Size = New Size(100, 18)
        lblOxygen.TabIndex = 63
        lblOxygen.Text = "0"
        'RadLabel25
        RadLabel25.Location = New Point(415, 334)
        RadLabel25.Name = "RadLabel25"
        RadLabel25.Size = New Size(60, 18)
        RadLabel25.TabIndex = 64
        RadLabel25.Text = "Power"
        'lblPower
        lblPower.Location = New Point(480, 334)
        lblPower.Name = "lblPower"
        lblPower.Size = New Size(100, 18)
        lblPower.TabIndex = 65
        lblPower.Text = "0"
        'frmTradingPort
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(605, 365)
        Controls.Add(RadLabel7)
        Controls.Add(RadLabel2)
        Controls.Add(RadLabel3)
        Controls.Add(RadLabel6)
        Controls.Add(lblTotalCostText)
        Controls.Add(RadSeparator5)
        Controls.Add(RadLabel4)
        Controls.Add(lblPortWaterValue)
        Controls.Add(lblAvailableWater)
        Controls.Add(spnAmountWater)
        Controls.Add(lblTotalCostWater)
        Controls.Add(btnWaterBuy)
        Controls.Add(btnWaterSell)
        Controls.Add(RadLabel22)
        Controls.Add(lblPortCrystalValue)
        Controls.Add(lblAvailableCrystal)
        Controls.Add(spnAmountCrystal)
        Controls.Add(lblTotalCostCrystal)
        Controls.Add(btnCrystalBuy)
        Controls.Add(btnCrystalSell)
        Controls.Add(RadLabel20)
        Controls.Add(lblPortMetalValue)
        Controls.Add(lblAvailableMetal)
        Controls.Add(spnAmountMetal)
        Controls.Add(lblTotalCostMetal)
        Controls.Add(btnMetalBuy)
        Controls.Add(btnMetalSell)
        Controls.Add(RadLabel14)
        Controls.Add(lblPortCarbonValue)
        Controls.Add(lblAvailableCarbon)
        Controls.Add(spnAmountCarbon)
        Controls.Add(lblTotalCostCarbon)
        Controls.Add(btnCarbonBuy)
        Controls.Add(btnCarbonSell)
        Controls.Add(RadLabel12)
        Controls.Add(lblPortOxygenValue)
        Controls.Add(lblAvailableOxygen)
        Controls.Add(spnAmountOxygen)
        Controls.Add(lblTotalCostOxygen)
        Controls.Add(btnOxygenBuy)
        Controls.Add(btnOxygenSell)
        Controls.Add(RadLabel1)
        Controls.Add(lblPortPowerValue)
        Controls.Add(lblAvailablePower)
        Controls.Add(spnAmountPower)
        Controls.Add(lblTotalCostPower)
        Controls.Add(btnPowerBuy)
        Controls.Add(btnPowerSell)
        Controls.Add(RadSeparator1)
        Controls.Add(lblAvailableCreditsText)
        Controls.Add(lblAvailableCredits)
        Controls.Add(RadSeparator3)
        Controls.Add(RadLabel24)
        Controls.Add(pbCargoHolds)
        Controls.Add(RadLabel23)
        Controls.Add(lblWater)
        Controls.Add(RadLabel21)
        Controls.Add(lblCrystal)
        Controls.Add(RadLabel19)
        Controls.Add(lblMetal)
        Controls.Add(RadLabel17)
        Controls.Add(lblCarbon)
        Controls.Add(RadLabel15)
        Controls.Add(lblOxygen)
        Controls.Add(RadLabel25)
        Controls.Add(lblPower)
        ForeColor = Color.FromArgb(241, 241, 241)
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmTradingPort"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Trading Port"
        CType(RadLabel7, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel6, ComponentModel.ISupportInitialize).EndInit()
        CType(lblTotalCostText, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator5, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel4, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortWaterValue, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailableWater, ComponentModel.ISupportInitialize).EndInit()
        CType(spnAmountWater, ComponentModel.ISupportInitialize).EndInit()
        CType(lblTotalCostWater, ComponentModel.ISupportInitialize).EndInit()
        CType(btnWaterBuy, ComponentModel.ISupportInitialize).EndInit()
        CType(btnWaterSell, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel22, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortCrystalValue, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailableCrystal, ComponentModel.ISupportInitialize).EndInit()
        CType(spnAmountCrystal, ComponentModel.ISupportInitialize).EndInit()
        CType(lblTotalCostCrystal, ComponentModel.ISupportInitialize).EndInit()
        CType(btnCrystalBuy, ComponentModel.ISupportInitialize).EndInit()
        CType(btnCrystalSell, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel20, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortMetalValue, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailableMetal, ComponentModel.ISupportInitialize).EndInit()
        CType(spnAmountMetal, ComponentModel.ISupportInitialize).EndInit()
        CType(lblTotalCostMetal, ComponentModel.ISupportInitialize).EndInit()
        CType(btnMetalBuy, ComponentModel.ISupportInitialize).EndInit()
        CType(btnMetalSell, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel14, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortCarbonValue, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailableCarbon, ComponentModel.ISupportInitialize).EndInit()
        CType(spnAmountCarbon, ComponentModel.ISupportInitialize).EndInit()
        CType(lblTotalCostCarbon, ComponentModel.ISupportInitialize).EndInit()
        CType(btnCarbonBuy, ComponentModel.ISupportInitialize).EndInit()
        CType(btnCarbonSell, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel12, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortOxygenValue, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailableOxygen, ComponentModel.ISupportInitialize).EndInit()
        CType(spnAmountOxygen, ComponentModel.ISupportInitialize).EndInit()
        CType(lblTotalCostOxygen, ComponentModel.ISupportInitialize).EndInit()
        CType(btnOxygenBuy, ComponentModel.ISupportInitialize).EndInit()
        CType(btnOxygenSell, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortPowerValue, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailablePower, ComponentModel.ISupportInitialize).EndInit()
        CType(spnAmountPower, ComponentModel.ISupportInitialize).EndInit()
        CType(lblTotalCostPower, ComponentModel.ISupportInitialize).EndInit()
        CType(btnPowerBuy, ComponentModel.ISupportInitialize).EndInit()
        CType(btnPowerSell, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator1, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailableCreditsText, ComponentModel.ISupportInitialize).EndInit()
        CType(lblAvailableCredits, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator3, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel24, ComponentModel.ISupportInitialize).EndInit()
        CType(pbCargoHolds, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel23, ComponentModel.ISupportInitialize).EndInit()
        CType(lblWater, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel21, ComponentModel.ISupportInitialize).EndInit()
        CType(lblCrystal, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel19, ComponentModel.ISupportInitialize).EndInit()
        CType(lblMetal, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel17, ComponentModel.ISupportInitialize).EndInit()
        CType(lblCarbon, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel15, ComponentModel.ISupportInitialize).EndInit()
        CType(lblOxygen, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel25, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPower, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents RadSeparator5 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents lblPortPowerValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortOxygenValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortCarbonValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortMetalValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortCrystalValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortWaterValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnPowerSell As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPowerBuy As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOxygenSell As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOxygenBuy As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCarbonSell As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCarbonBuy As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnMetalSell As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnMetalBuy As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCrystalSell As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCrystalBuy As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnWaterSell As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnWaterBuy As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel20 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel22 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnAmountCarbon As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnAmountWater As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnAmountCrystal As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnAmountMetal As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnAmountOxygen As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnAmountPower As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents lblAvailableWater As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAvailableCrystal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAvailableMetal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAvailableCarbon As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAvailableOxygen As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAvailablePower As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAvailableCreditsText As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotalCostText As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotalCostWater As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblAvailableCredits As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotalCostCrystal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotalCostMetal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotalCostCarbon As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotalCostOxygen As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblTotalCostPower As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSeparator3 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents RadLabel24 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel25 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPower As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblOxygen As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblWater As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel17 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel23 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCarbon As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCrystal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel19 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel21 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblMetal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSeparator1 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
    Friend WithEvents pbCargoHolds As Telerik.WinControls.UI.RadProgressBar
End Class
