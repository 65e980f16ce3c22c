<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSol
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSol))
        Me.lblSolTotalCost = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolHoldCost = New Telerik.WinControls.UI.RadLabel()
        Me.spnSolHolds = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel26 = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolFuelCost = New Telerik.WinControls.UI.RadLabel()
        Me.spnSolFuelUnit = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel70 = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolGateWarpCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolFlashWarpCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolPlasmaWarpCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolGensisDeviceCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolPlanetProbeCost = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel61 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel62 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel60 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel59 = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolCloakingCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolAntiCloakingCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolSectorMineCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolAttackDroneCost = New Telerik.WinControls.UI.RadLabel()
        Me.lblSolHunterDroneCost = New Telerik.WinControls.UI.RadLabel()
        Me.spnSolPlanetProbes = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolFlashWarps = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolGateWarps = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolPlasmaWarps = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolGenesisDevices = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolAntiCloaking = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolCloakingEnergy = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolSectorMines = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolHunterDrones = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spnSolAttackDrones = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel49 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel50 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel51 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel52 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel53 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel37 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel38 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel39 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel41 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel48 = New Telerik.WinControls.UI.RadLabel()
        Me.RadPictureBox2 = New Telerik.WinControls.UI.RadPictureBox()
        Me.btnSolResetItems = New Telerik.WinControls.UI.RadButton()
        Me.btnSolPurchase = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.lblSolTotalCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolHoldCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolHolds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolFuelCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolFuelUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolGateWarpCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolFlashWarpCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolPlasmaWarpCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolGensisDeviceCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolPlanetProbeCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolCloakingCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolAntiCloakingCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolSectorMineCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolAttackDroneCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSolHunterDroneCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolPlanetProbes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolFlashWarps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolGateWarps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolPlasmaWarps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolGenesisDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolAntiCloaking, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolCloakingEnergy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolSectorMines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolHunterDrones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnSolAttackDrones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSolResetItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSolPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadLabel1.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSolTotalCost
        '
        Me.lblSolTotalCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolTotalCost.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSolTotalCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolTotalCost.Location = New System.Drawing.Point(520, 295)
        Me.lblSolTotalCost.Name = "lblSolTotalCost"
        Me.lblSolTotalCost.Size = New System.Drawing.Size(18, 21)
        Me.lblSolTotalCost.TabIndex = 138
        Me.lblSolTotalCost.Text = "--"
        '
        'RadLabel8
        '
        Me.RadLabel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel8.Location = New System.Drawing.Point(439, 295)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(78, 21)
        Me.RadLabel8.TabIndex = 146
        Me.RadLabel8.Text = "Total Cost: "
        '
        'lblSolHoldCost
        '
        Me.lblSolHoldCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolHoldCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolHoldCost.Location = New System.Drawing.Point(179, 293)
        Me.lblSolHoldCost.Name = "lblSolHoldCost"
        Me.lblSolHoldCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolHoldCost.TabIndex = 145
        Me.lblSolHoldCost.Text = "--"
        '
        'spnSolHolds
        '
        Me.spnSolHolds.Location = New System.Drawing.Point(246, 292)
        Me.spnSolHolds.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnSolHolds.Name = "spnSolHolds"
        Me.spnSolHolds.Size = New System.Drawing.Size(79, 24)
        Me.spnSolHolds.TabIndex = 144
        Me.spnSolHolds.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadLabel26
        '
        Me.RadLabel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel26.Location = New System.Drawing.Point(138, 293)
        Me.RadLabel26.Name = "RadLabel26"
        Me.RadLabel26.Size = New System.Drawing.Size(35, 18)
        Me.RadLabel26.TabIndex = 143
        Me.RadLabel26.Text = "Holds"
        '
        'lblSolFuelCost
        '
        Me.lblSolFuelCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolFuelCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolFuelCost.Location = New System.Drawing.Point(179, 142)
        Me.lblSolFuelCost.Name = "lblSolFuelCost"
        Me.lblSolFuelCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolFuelCost.TabIndex = 141
        Me.lblSolFuelCost.Text = "--"
        '
        'spnSolFuelUnit
        '
        Me.spnSolFuelUnit.Location = New System.Drawing.Point(246, 141)
        Me.spnSolFuelUnit.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnSolFuelUnit.Name = "spnSolFuelUnit"
        Me.spnSolFuelUnit.Size = New System.Drawing.Size(79, 24)
        Me.spnSolFuelUnit.TabIndex = 140
        Me.spnSolFuelUnit.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadLabel70
        '
        Me.RadLabel70.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel70.Location = New System.Drawing.Point(122, 142)
        Me.RadLabel70.Name = "RadLabel70"
        Me.RadLabel70.Size = New System.Drawing.Size(51, 18)
        Me.RadLabel70.TabIndex = 139
        Me.RadLabel70.Text = "Fuel Unit"
        '
        'lblSolGateWarpCost
        '
        Me.lblSolGateWarpCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolGateWarpCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolGateWarpCost.Location = New System.Drawing.Point(520, 233)
        Me.lblSolGateWarpCost.Name = "lblSolGateWarpCost"
        Me.lblSolGateWarpCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolGateWarpCost.TabIndex = 136
        Me.lblSolGateWarpCost.Text = "--"
        '
        'lblSolFlashWarpCost
        '
        Me.lblSolFlashWarpCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolFlashWarpCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolFlashWarpCost.Location = New System.Drawing.Point(520, 263)
        Me.lblSolFlashWarpCost.Name = "lblSolFlashWarpCost"
        Me.lblSolFlashWarpCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolFlashWarpCost.TabIndex = 135
        Me.lblSolFlashWarpCost.Text = "--"
        '
        'lblSolPlasmaWarpCost
        '
        Me.lblSolPlasmaWarpCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolPlasmaWarpCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolPlasmaWarpCost.Location = New System.Drawing.Point(520, 202)
        Me.lblSolPlasmaWarpCost.Name = "lblSolPlasmaWarpCost"
        Me.lblSolPlasmaWarpCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolPlasmaWarpCost.TabIndex = 132
        Me.lblSolPlasmaWarpCost.Text = "--"
        '
        'lblSolGensisDeviceCost
        '
        Me.lblSolGensisDeviceCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolGensisDeviceCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolGensisDeviceCost.Location = New System.Drawing.Point(520, 142)
        Me.lblSolGensisDeviceCost.Name = "lblSolGensisDeviceCost"
        Me.lblSolGensisDeviceCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolGensisDeviceCost.TabIndex = 133
        Me.lblSolGensisDeviceCost.Text = "--"
        '
        'lblSolPlanetProbeCost
        '
        Me.lblSolPlanetProbeCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolPlanetProbeCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolPlanetProbeCost.Location = New System.Drawing.Point(520, 172)
        Me.lblSolPlanetProbeCost.Name = "lblSolPlanetProbeCost"
        Me.lblSolPlanetProbeCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolPlanetProbeCost.TabIndex = 134
        Me.lblSolPlanetProbeCost.Text = "--"
        '
        'RadLabel61
        '
        Me.RadLabel61.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.RadLabel61.Location = New System.Drawing.Point(578, 120)
        Me.RadLabel61.Name = "RadLabel61"
        Me.RadLabel61.Size = New System.Drawing.Size(74, 18)
        Me.RadLabel61.TabIndex = 131
        Me.RadLabel61.Text = "# to Purchase"
        '
        'RadLabel62
        '
        Me.RadLabel62.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.RadLabel62.Location = New System.Drawing.Point(520, 120)
        Me.RadLabel62.Name = "RadLabel62"
        Me.RadLabel62.Size = New System.Drawing.Size(28, 18)
        Me.RadLabel62.TabIndex = 130
        Me.RadLabel62.Text = "Cost"
        '
        'RadLabel60
        '
        Me.RadLabel60.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.RadLabel60.Location = New System.Drawing.Point(249, 120)
        Me.RadLabel60.Name = "RadLabel60"
        Me.RadLabel60.Size = New System.Drawing.Size(74, 18)
        Me.RadLabel60.TabIndex = 129
        Me.RadLabel60.Text = "# to Purchase"
        '
        'RadLabel59
        '
        Me.RadLabel59.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(189, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.RadLabel59.Location = New System.Drawing.Point(178, 120)
        Me.RadLabel59.Name = "RadLabel59"
        Me.RadLabel59.Size = New System.Drawing.Size(28, 18)
        Me.RadLabel59.TabIndex = 128
        Me.RadLabel59.Text = "Cost"
        '
        'lblSolCloakingCost
        '
        Me.lblSolCloakingCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolCloakingCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolCloakingCost.Location = New System.Drawing.Point(179, 232)
        Me.lblSolCloakingCost.Name = "lblSolCloakingCost"
        Me.lblSolCloakingCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolCloakingCost.TabIndex = 127
        Me.lblSolCloakingCost.Text = "--"
        '
        'lblSolAntiCloakingCost
        '
        Me.lblSolAntiCloakingCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolAntiCloakingCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolAntiCloakingCost.Location = New System.Drawing.Point(179, 262)
        Me.lblSolAntiCloakingCost.Name = "lblSolAntiCloakingCost"
        Me.lblSolAntiCloakingCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolAntiCloakingCost.TabIndex = 126
        Me.lblSolAntiCloakingCost.Text = "--"
        '
        'lblSolSectorMineCost
        '
        Me.lblSolSectorMineCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolSectorMineCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolSectorMineCost.Location = New System.Drawing.Point(179, 201)
        Me.lblSolSectorMineCost.Name = "lblSolSectorMineCost"
        Me.lblSolSectorMineCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolSectorMineCost.TabIndex = 123
        Me.lblSolSectorMineCost.Text = "--"
        '
        'lblSolAttackDroneCost
        '
        Me.lblSolAttackDroneCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.lblSolAttackDroneCost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.lblSolAttackDroneCost.Location = New System.Drawing.Point(179, 173)
        Me.lblSolAttackDroneCost.Name = "lblSolAttackDroneCost"
        Me.lblSolAttackDroneCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolAttackDroneCost.TabIndex = 124
        Me.lblSolAttackDroneCost.Text = "--"
        '
        'lblSolHunterDroneCost
        '
        Me.lblSolHunterDroneCost.Location = New System.Drawing.Point(539, 24)
        Me.lblSolHunterDroneCost.Name = "lblSolHunterDroneCost"
        Me.lblSolHunterDroneCost.Size = New System.Drawing.Size(15, 18)
        Me.lblSolHunterDroneCost.TabIndex = 125
        Me.lblSolHunterDroneCost.Text = "--"
        Me.lblSolHunterDroneCost.Visible = False
        '
        'spnSolPlanetProbes
        '
        Me.spnSolPlanetProbes.Location = New System.Drawing.Point(576, 169)
        Me.spnSolPlanetProbes.Name = "spnSolPlanetProbes"
        Me.spnSolPlanetProbes.Size = New System.Drawing.Size(79, 24)
        Me.spnSolPlanetProbes.TabIndex = 122
        Me.spnSolPlanetProbes.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolFlashWarps
        '
        Me.spnSolFlashWarps.Location = New System.Drawing.Point(576, 260)
        Me.spnSolFlashWarps.Name = "spnSolFlashWarps"
        Me.spnSolFlashWarps.Size = New System.Drawing.Size(79, 24)
        Me.spnSolFlashWarps.TabIndex = 121
        Me.spnSolFlashWarps.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolGateWarps
        '
        Me.spnSolGateWarps.Location = New System.Drawing.Point(576, 229)
        Me.spnSolGateWarps.Name = "spnSolGateWarps"
        Me.spnSolGateWarps.Size = New System.Drawing.Size(79, 24)
        Me.spnSolGateWarps.TabIndex = 120
        Me.spnSolGateWarps.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolPlasmaWarps
        '
        Me.spnSolPlasmaWarps.Location = New System.Drawing.Point(576, 199)
        Me.spnSolPlasmaWarps.Name = "spnSolPlasmaWarps"
        Me.spnSolPlasmaWarps.Size = New System.Drawing.Size(79, 24)
        Me.spnSolPlasmaWarps.TabIndex = 119
        Me.spnSolPlasmaWarps.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolGenesisDevices
        '
        Me.spnSolGenesisDevices.Location = New System.Drawing.Point(576, 139)
        Me.spnSolGenesisDevices.Name = "spnSolGenesisDevices"
        Me.spnSolGenesisDevices.Size = New System.Drawing.Size(79, 24)
        Me.spnSolGenesisDevices.TabIndex = 118
        Me.spnSolGenesisDevices.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolAntiCloaking
        '
        Me.spnSolAntiCloaking.Location = New System.Drawing.Point(246, 262)
        Me.spnSolAntiCloaking.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnSolAntiCloaking.Name = "spnSolAntiCloaking"
        Me.spnSolAntiCloaking.Size = New System.Drawing.Size(79, 24)
        Me.spnSolAntiCloaking.TabIndex = 117
        Me.spnSolAntiCloaking.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolCloakingEnergy
        '
        Me.spnSolCloakingEnergy.Location = New System.Drawing.Point(246, 232)
        Me.spnSolCloakingEnergy.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnSolCloakingEnergy.Name = "spnSolCloakingEnergy"
        Me.spnSolCloakingEnergy.Size = New System.Drawing.Size(79, 24)
        Me.spnSolCloakingEnergy.TabIndex = 116
        Me.spnSolCloakingEnergy.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolSectorMines
        '
        Me.spnSolSectorMines.Location = New System.Drawing.Point(246, 201)
        Me.spnSolSectorMines.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnSolSectorMines.Name = "spnSolSectorMines"
        Me.spnSolSectorMines.Size = New System.Drawing.Size(79, 24)
        Me.spnSolSectorMines.TabIndex = 115
        Me.spnSolSectorMines.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'spnSolHunterDrones
        '
        Me.spnSolHunterDrones.Location = New System.Drawing.Point(606, 24)
        Me.spnSolHunterDrones.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnSolHunterDrones.Name = "spnSolHunterDrones"
        Me.spnSolHunterDrones.Size = New System.Drawing.Size(79, 24)
        Me.spnSolHunterDrones.TabIndex = 114
        Me.spnSolHunterDrones.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.spnSolHunterDrones.Visible = False
        '
        'spnSolAttackDrones
        '
        Me.spnSolAttackDrones.Location = New System.Drawing.Point(246, 173)
        Me.spnSolAttackDrones.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.spnSolAttackDrones.Name = "spnSolAttackDrones"
        Me.spnSolAttackDrones.RootElement.Shape = Nothing
        Me.spnSolAttackDrones.Size = New System.Drawing.Size(79, 24)
        Me.spnSolAttackDrones.TabIndex = 113
        Me.spnSolAttackDrones.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadLabel49
        '
        Me.RadLabel49.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel49.Location = New System.Drawing.Point(428, 141)
        Me.RadLabel49.Name = "RadLabel49"
        Me.RadLabel49.Size = New System.Drawing.Size(86, 18)
        Me.RadLabel49.TabIndex = 111
        Me.RadLabel49.Text = "Genesis Devices"
        '
        'RadLabel50
        '
        Me.RadLabel50.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel50.Location = New System.Drawing.Point(439, 171)
        Me.RadLabel50.Name = "RadLabel50"
        Me.RadLabel50.Size = New System.Drawing.Size(75, 18)
        Me.RadLabel50.TabIndex = 112
        Me.RadLabel50.Text = "Planet Probes"
        '
        'RadLabel51
        '
        Me.RadLabel51.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel51.Location = New System.Drawing.Point(451, 262)
        Me.RadLabel51.Name = "RadLabel51"
        Me.RadLabel51.Size = New System.Drawing.Size(66, 18)
        Me.RadLabel51.TabIndex = 110
        Me.RadLabel51.Text = "Flash Warps"
        '
        'RadLabel52
        '
        Me.RadLabel52.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel52.Location = New System.Drawing.Point(450, 232)
        Me.RadLabel52.Name = "RadLabel52"
        Me.RadLabel52.Size = New System.Drawing.Size(64, 18)
        Me.RadLabel52.TabIndex = 109
        Me.RadLabel52.Text = "Gate Warps"
        '
        'RadLabel53
        '
        Me.RadLabel53.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel53.Location = New System.Drawing.Point(438, 201)
        Me.RadLabel53.Name = "RadLabel53"
        Me.RadLabel53.Size = New System.Drawing.Size(76, 18)
        Me.RadLabel53.TabIndex = 108
        Me.RadLabel53.Text = "Plasma Warps"
        '
        'RadLabel37
        '
        Me.RadLabel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel37.Location = New System.Drawing.Point(61, 262)
        Me.RadLabel37.Name = "RadLabel37"
        Me.RadLabel37.Size = New System.Drawing.Size(112, 18)
        Me.RadLabel37.TabIndex = 107
        Me.RadLabel37.Text = "Anti-Cloaking Energy"
        '
        'RadLabel38
        '
        Me.RadLabel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel38.Location = New System.Drawing.Point(86, 232)
        Me.RadLabel38.Name = "RadLabel38"
        Me.RadLabel38.Size = New System.Drawing.Size(87, 18)
        Me.RadLabel38.TabIndex = 106
        Me.RadLabel38.Text = "Cloaking Energy"
        '
        'RadLabel39
        '
        Me.RadLabel39.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel39.Location = New System.Drawing.Point(96, 173)
        Me.RadLabel39.Name = "RadLabel39"
        Me.RadLabel39.Size = New System.Drawing.Size(77, 18)
        Me.RadLabel39.TabIndex = 104
        Me.RadLabel39.Text = "Attack Drones"
        '
        'RadLabel41
        '
        Me.RadLabel41.BackColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.RadLabel41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RadLabel41.Location = New System.Drawing.Point(102, 201)
        Me.RadLabel41.Name = "RadLabel41"
        Me.RadLabel41.Size = New System.Drawing.Size(71, 18)
        Me.RadLabel41.TabIndex = 103
        Me.RadLabel41.Text = "Sector Mines"
        '
        'RadLabel48
        '
        Me.RadLabel48.Location = New System.Drawing.Point(453, 24)
        Me.RadLabel48.Name = "RadLabel48"
        Me.RadLabel48.Size = New System.Drawing.Size(80, 18)
        Me.RadLabel48.TabIndex = 105
        Me.RadLabel48.Text = "Hunter Drones"
        Me.RadLabel48.Visible = False
        '
        'RadPictureBox2
        '
        Me.RadPictureBox2.Image = My.Resources.Resources.sol_frame
        Me.RadPictureBox2.Location = New System.Drawing.Point(31, 92)
        Me.RadPictureBox2.Name = "RadPictureBox2"
        Me.RadPictureBox2.Size = New System.Drawing.Size(675, 300)
        Me.RadPictureBox2.TabIndex = 147
        '
        'btnSolResetItems
        '
        Me.btnSolResetItems.Location = New System.Drawing.Point(367, 341)
        Me.btnSolResetItems.Name = "btnSolResetItems"
        Me.btnSolResetItems.Size = New System.Drawing.Size(110, 24)
        Me.btnSolResetItems.TabIndex = 142
        Me.btnSolResetItems.Text = "&Reset Items"
        CType(Me.btnSolResetItems.GetChildAt(0), Telerik.WinControls.RadItem).Text = "&Reset Items"
        '
        'btnSolPurchase
        '
        Me.btnSolPurchase.Location = New System.Drawing.Point(249, 341)
        Me.btnSolPurchase.Name = "btnSolPurchase"
        Me.btnSolPurchase.Size = New System.Drawing.Size(110, 24)
        Me.btnSolPurchase.TabIndex = 137
        Me.btnSolPurchase.Text = "&Purchase Items"
        CType(Me.btnSolPurchase.GetChildAt(0), Telerik.WinControls.RadItem).Text = "&Purchase Items"
        '
        'RadLabel1
        '
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Controls.Add(Me.lblSolHunterDroneCost)
        Me.RadLabel1.Controls.Add(Me.RadLabel48)
        Me.RadLabel1.Controls.Add(Me.spnSolHunterDrones)
        Me.RadLabel1.Location = New System.Drawing.Point(61, 26)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(645, 42)
        Me.RadLabel1.TabIndex = 148
        Me.RadLabel1.Text = "Welcome to Port Sol, the Federation's premier sales hub!  Here you'll find items for" &
    " purchase that'll beat the competition and keep you alive!  Of course, there is n" &
    "o competition, but whatever."
        '
        'frmSol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 432)
        Me.Controls.Add(Me.RadLabel1)
        Me.Controls.Add(Me.lblSolTotalCost)
        Me.Controls.Add(Me.RadLabel8)
        Me.Controls.Add(Me.lblSolHoldCost)
        Me.Controls.Add(Me.spnSolHolds)
        Me.Controls.Add(Me.RadLabel26)
        Me.Controls.Add(Me.btnSolResetItems)
        Me.Controls.Add(Me.lblSolFuelCost)
        Me.Controls.Add(Me.spnSolFuelUnit)
        Me.Controls.Add(Me.RadLabel70)
        Me.Controls.Add(Me.btnSolPurchase)
        Me.Controls.Add(Me.lblSolGateWarpCost)
        Me.Controls.Add(Me.lblSolFlashWarpCost)
        Me.Controls.Add(Me.lblSolPlasmaWarpCost)
        Me.Controls.Add(Me.lblSolGensisDeviceCost)
        Me.Controls.Add(Me.lblSolPlanetProbeCost)
        Me.Controls.Add(Me.RadLabel61)
        Me.Controls.Add(Me.RadLabel62)
        Me.Controls.Add(Me.RadLabel60)
        Me.Controls.Add(Me.RadLabel59)
        Me.Controls.Add(Me.lblSolCloakingCost)
        Me.Controls.Add(Me.lblSolAntiCloakingCost)
        Me.Controls.Add(Me.lblSolSectorMineCost)
        Me.Controls.Add(Me.lblSolAttackDroneCost)
        Me.Controls.Add(Me.spnSolPlanetProbes)
        Me.Controls.Add(Me.spnSolFlashWarps)
        Me.Controls.Add(Me.spnSolGateWarps)
        Me.Controls.Add(Me.spnSolPlasmaWarps)
        Me.Controls.Add(Me.spnSolGenesisDevices)
        Me.Controls.Add(Me.spnSolAntiCloaking)
        Me.Controls.Add(Me.spnSolCloakingEnergy)
        Me.Controls.Add(Me.spnSolSectorMines)
        Me.Controls.Add(Me.spnSolAttackDrones)
        Me.Controls.Add(Me.RadLabel49)
        Me.Controls.Add(Me.RadLabel50)
        Me.Controls.Add(Me.RadLabel51)
        Me.Controls.Add(Me.RadLabel52)
        Me.Controls.Add(Me.RadLabel53)
        Me.Controls.Add(Me.RadLabel37)
        Me.Controls.Add(Me.RadLabel38)
        Me.Controls.Add(Me.RadLabel39)
        Me.Controls.Add(Me.RadLabel41)
        Me.Controls.Add(Me.RadPictureBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSol"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome to Port Sol"
        CType(Me.lblSolTotalCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolHoldCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolHolds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolFuelCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolFuelUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolGateWarpCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolFlashWarpCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolPlasmaWarpCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolGensisDeviceCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolPlanetProbeCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolCloakingCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolAntiCloakingCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolSectorMineCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolAttackDroneCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSolHunterDroneCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolPlanetProbes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolFlashWarps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolGateWarps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolPlasmaWarps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolGenesisDevices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolAntiCloaking, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolCloakingEnergy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolSectorMines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolHunterDrones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnSolAttackDrones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSolResetItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSolPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadLabel1.ResumeLayout(False)
        Me.RadLabel1.PerformLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSolTotalCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolHoldCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnSolHolds As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel26 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolFuelCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnSolFuelUnit As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel70 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolGateWarpCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolFlashWarpCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolPlasmaWarpCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolGensisDeviceCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolPlanetProbeCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel61 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel62 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel60 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel59 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolCloakingCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolAntiCloakingCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolSectorMineCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolAttackDroneCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblSolHunterDroneCost As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnSolPlanetProbes As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolFlashWarps As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolGateWarps As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolPlasmaWarps As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolGenesisDevices As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolAntiCloaking As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolCloakingEnergy As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolSectorMines As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolHunterDrones As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents spnSolAttackDrones As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel49 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel50 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel51 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel52 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel53 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel37 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel38 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel39 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel41 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel48 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadPictureBox2 As Telerik.WinControls.UI.RadPictureBox
    Friend WithEvents btnSolResetItems As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSolPurchase As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
