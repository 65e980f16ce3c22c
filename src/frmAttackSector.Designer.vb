<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAttackSector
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

    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel18 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipAttackDrones As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnAttackDrones As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents btnLaunchAttackForces As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtAttackSector As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnMaxDrones As Telerik.WinControls.UI.RadButton
    Friend WithEvents ilButtons As ImageList
    Friend WithEvents wbCombatLog As WebBrowser
    Friend WithEvents chkAutoClearCombatLog As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents ttSectorCombat As ToolTip
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblDefenseMines As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblDefenseDrones As Telerik.WinControls.UI.RadLabel
End Class
