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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        ilButtons = New ImageList(components)
        ttSectorCombat = New ToolTip(components)
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        txtAttackSector = New Telerik.WinControls.UI.RadTextBox()
        RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        lblDefenseDrones = New Telerik.WinControls.UI.RadLabel()
        RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        lblDefenseMines = New Telerik.WinControls.UI.RadLabel()
        RadLabel18 = New Telerik.WinControls.UI.RadLabel()
        lblShipAttackDrones = New Telerik.WinControls.UI.RadLabel()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        spnAttackDrones = New Telerik.WinControls.UI.RadSpinEditor()
        btnMaxDrones = New Telerik.WinControls.UI.RadButton()
        btnLaunchAttackForces = New Telerik.WinControls.UI.RadButton()
        chkAutoClearCombatLog = New Telerik.WinControls.UI.RadCheckBox()
        wbCombatLog = New System.Windows.Forms.WebBrowser()
        CType(RadLabel2, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAttackSector, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel5, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblDefenseDrones, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblDefenseMines, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel18, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipAttackDrones, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnAttackDrones, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnMaxDrones, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnLaunchAttackForces, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkAutoClearCombatLog, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        'RadLabel2
        RadLabel2.Location = New Point(15, 17)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(110, 18)
        RadLabel2.TabIndex = 0
        RadLabel2.Text = "Sector"
        'txtAttackSector
        txtAttackSector.Location = New Point(130, 15)
        txtAttackSector.Name = "txtAttackSector"
        txtAttackSector.Size = New Size(100, 20)
        txtAttackSector.TabIndex = 1
        'RadLabel5
        RadLabel5.Location = New Point(250, 17)
        RadLabel5.Name = "RadLabel5"
        RadLabel5.Size = New Size(110, 18)
        RadLabel5.TabIndex = 2
        RadLabel5.Text = "Defending Drones"
        'lblDefenseDrones
        lblDefenseDrones.Location = New Point(365, 17)
        lblDefenseDrones.Name = "lblDefenseDrones"
        lblDefenseDrones.Size = New Size(100, 18)
        lblDefenseDrones.TabIndex = 3
        lblDefenseDrones.Text = "--"
        'RadLabel3
        RadLabel3.Location = New Point(250, 42)
        RadLabel3.Name = "RadLabel3"
        RadLabel3.Size = New Size(110, 18)
        RadLabel3.TabIndex = 4
        RadLabel3.Text = "Defending Mines"
        'lblDefenseMines
        lblDefenseMines.Location = New Point(365, 42)
        lblDefenseMines.Name = "lblDefenseMines"
        lblDefenseMines.Size = New Size(100, 18)
        lblDefenseMines.TabIndex = 5
        lblDefenseMines.Text = "--"
        'RadLabel18
        RadLabel18.Location = New Point(15, 42)
        RadLabel18.Name = "RadLabel18"
        RadLabel18.Size = New Size(110, 18)
        RadLabel18.TabIndex = 6
        RadLabel18.Text = "Drones on Board"
        'lblShipAttackDrones
        lblShipAttackDrones.Location = New Point(130, 42)
        lblShipAttackDrones.Name = "lblShipAttackDrones"
        lblShipAttackDrones.Size = New Size(100, 18)
        lblShipAttackDrones.TabIndex = 7
        lblShipAttackDrones.Text = "0"
        'RadLabel1
        RadLabel1.Location = New Point(15, 70)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(110, 18)
        RadLabel1.TabIndex = 8
        RadLabel1.Text = "Drones to Send"
        'spnAttackDrones
        spnAttackDrones.Location = New Point(130, 67)
        spnAttackDrones.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnAttackDrones.Name = "spnAttackDrones"
        spnAttackDrones.Size = New Size(100, 24)
        spnAttackDrones.TabIndex = 9
        'btnMaxDrones
        btnMaxDrones.Location = New Point(235, 67)
        btnMaxDrones.Name = "btnMaxDrones"
        btnMaxDrones.Size = New Size(50, 24)
        btnMaxDrones.TabIndex = 10
        btnMaxDrones.Text = "Max"
        'btnLaunchAttackForces
        btnLaunchAttackForces.Location = New Point(300, 67)
        btnLaunchAttackForces.Name = "btnLaunchAttackForces"
        btnLaunchAttackForces.Size = New Size(140, 24)
        btnLaunchAttackForces.TabIndex = 11
        btnLaunchAttackForces.Text = "Launch Attack"
        'chkAutoClearCombatLog
        chkAutoClearCombatLog.Location = New Point(15, 100)
        chkAutoClearCombatLog.Name = "chkAutoClearCombatLog"
        chkAutoClearCombatLog.Size = New Size(200, 18)
        chkAutoClearCombatLog.TabIndex = 12
        chkAutoClearCombatLog.Text = "Auto-clear combat log"
        'wbCombatLog
        wbCombatLog.Location = New Point(15, 125)
        wbCombatLog.Name = "wbCombatLog"
        wbCombatLog.Size = New Size(570, 300)
        wbCombatLog.TabIndex = 13
        'FrmAttackSector
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(600, 440)
        Controls.Add(RadLabel2)
        Controls.Add(txtAttackSector)
        Controls.Add(RadLabel5)
        Controls.Add(lblDefenseDrones)
        Controls.Add(RadLabel3)
        Controls.Add(lblDefenseMines)
        Controls.Add(RadLabel18)
        Controls.Add(lblShipAttackDrones)
        Controls.Add(RadLabel1)
        Controls.Add(spnAttackDrones)
        Controls.Add(btnMaxDrones)
        Controls.Add(btnLaunchAttackForces)
        Controls.Add(chkAutoClearCombatLog)
        Controls.Add(wbCombatLog)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmAttackSector"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Attack Sector"
        CType(RadLabel2, ComponentModel.ISupportInitialize).EndInit()
        CType(txtAttackSector, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel5, ComponentModel.ISupportInitialize).EndInit()
        CType(lblDefenseDrones, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).EndInit()
        CType(lblDefenseMines, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel18, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipAttackDrones, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(spnAttackDrones, ComponentModel.ISupportInitialize).EndInit()
        CType(btnMaxDrones, ComponentModel.ISupportInitialize).EndInit()
        CType(btnLaunchAttackForces, ComponentModel.ISupportInitialize).EndInit()
        CType(chkAutoClearCombatLog, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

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
