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
