<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim RadListDataItem1 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem2 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem3 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem4 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem5 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem6 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn6 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim GridViewTextBoxColumn7 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn8 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn9 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn10 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn11 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn12 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewDataColumn13 As Telerik.WinControls.UI.GridViewDataColumn = New Telerik.WinControls.UI.GridViewDataColumn()
        Dim GridViewTextBoxColumn14 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim GridViewTextBoxColumn15 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn16 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn17 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn18 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn19 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim TableViewDefinition3 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim GridViewTextBoxColumn20 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn21 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn22 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim TableViewDefinition4 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        components = New System.ComponentModel.Container()
        ilHelmButtons = New ImageList(components)
        ilDeployButtons = New ImageList(components)
        ttMain = New ToolTip(components)
        tmrRescanCurrentSector = New System.Windows.Forms.Timer(components)
        mnuMain = New Telerik.WinControls.UI.RadMenu()
        miFile = New Telerik.WinControls.UI.RadMenuItem()
        miFileLogin = New Telerik.WinControls.UI.RadMenuItem()
        miFileLogout = New Telerik.WinControls.UI.RadMenuItem()
        miFileOptions = New Telerik.WinControls.UI.RadMenuItem()
        miFileViewLogFiles = New Telerik.WinControls.UI.RadMenuItem()
        miFileExit = New Telerik.WinControls.UI.RadMenuItem()
        miAccount = New Telerik.WinControls.UI.RadMenuItem()
        miHelp = New Telerik.WinControls.UI.RadMenuItem()
        rmiHelpAbout = New Telerik.WinControls.UI.RadMenuItem()
        rmiHelpEULA = New Telerik.WinControls.UI.RadMenuItem()
        rmiHelpTRWebsite = New Telerik.WinControls.UI.RadMenuItem()
        rmiHelpSupport = New Telerik.WinControls.UI.RadMenuItem()
        pvMain = New Telerik.WinControls.UI.RadPageView()
        pvpBridge = New Telerik.WinControls.UI.RadPageViewPage()
        pvpShipsComputer = New Telerik.WinControls.UI.RadPageViewPage()
        pvpStarbasePrime = New Telerik.WinControls.UI.RadPageViewPage()
        grpHelm = New Telerik.WinControls.UI.RadGroupBox()
        RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        rdoHelmWarp1 = New Telerik.WinControls.UI.RadRadioButton()
        btnHelmWarp1 = New Telerik.WinControls.UI.RadButton()
        rdoHelmWarp2 = New Telerik.WinControls.UI.RadRadioButton()
        btnHelmWarp2 = New Telerik.WinControls.UI.RadButton()
        rdoHelmWarp3 = New Telerik.WinControls.UI.RadRadioButton()
        btnHelmWarp3 = New Telerik.WinControls.UI.RadButton()
        rdoHelmWarp4 = New Telerik.WinControls.UI.RadRadioButton()
        btnHelmWarp4 = New Telerik.WinControls.UI.RadButton()
        rdoHelmWarp5 = New Telerik.WinControls.UI.RadRadioButton()
        btnHelmWarp5 = New Telerik.WinControls.UI.RadButton()
        rdoHelmWarp6 = New Telerik.WinControls.UI.RadRadioButton()
        btnHelmWarp6 = New Telerik.WinControls.UI.RadButton()
        RadLabel64 = New Telerik.WinControls.UI.RadLabel()
        rdoHelmWarpCurrent = New Telerik.WinControls.UI.RadRadioButton()
        btnHelmWarpCurrent = New Telerik.WinControls.UI.RadButton()
        RadLabel47 = New Telerik.WinControls.UI.RadLabel()
        RadSeparator6 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel63 = New Telerik.WinControls.UI.RadLabel()
        lblHelmPort = New Telerik.WinControls.UI.RadLabel()
        RadLabel58 = New Telerik.WinControls.UI.RadLabel()
        lblHelmPlanet = New Telerik.WinControls.UI.RadLabel()
        RadLabel57 = New Telerik.WinControls.UI.RadLabel()
        lblHelmDrones = New Telerik.WinControls.UI.RadLabel()
        RadLabel56 = New Telerik.WinControls.UI.RadLabel()
        lblHelmMines = New Telerik.WinControls.UI.RadLabel()
        RadLabel55 = New Telerik.WinControls.UI.RadLabel()
        lblHelmShips = New Telerik.WinControls.UI.RadLabel()
        RadSeparator4 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        btnOverSpaceUp = New Telerik.WinControls.UI.RadButton()
        btnOverSpaceDown = New Telerik.WinControls.UI.RadButton()
        RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        picHelmFrame = New Telerik.WinControls.UI.RadPictureBox()
        btnBridgeScanSectors = New Telerik.WinControls.UI.RadButton()
        btnBridgeRescanSector = New Telerik.WinControls.UI.RadButton()
        btnBridgeDockAtPort = New Telerik.WinControls.UI.RadButton()
        btnBridgeLandOnPlanet = New Telerik.WinControls.UI.RadButton()
        btnBridgeAttackSector = New Telerik.WinControls.UI.RadButton()
        btnBridgeAttackShip = New Telerik.WinControls.UI.RadButton()
        RadSeparator1 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel66 = New Telerik.WinControls.UI.RadLabel()
        ddDeployItem = New Telerik.WinControls.UI.RadDropDownList()
        spnDeployAmount = New Telerik.WinControls.UI.RadSpinEditor()
        btnDeployItem = New Telerik.WinControls.UI.RadButton()
        btnUndeployItem = New Telerik.WinControls.UI.RadButton()
        grpCargo = New Telerik.WinControls.UI.RadGroupBox()
        RadLabel25 = New Telerik.WinControls.UI.RadLabel()
        pbCargoHolds = New Telerik.WinControls.UI.RadProgressBar()
        RadLabel16 = New Telerik.WinControls.UI.RadLabel()
        pbShipFuelGauge = New Telerik.WinControls.UI.RadProgressBar()
        RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        lblCredits = New Telerik.WinControls.UI.RadLabel()
        RadSeparator2 = New Telerik.WinControls.UI.RadSeparator()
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
        RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        lblPower = New Telerik.WinControls.UI.RadLabel()
        RadSeparator3 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel34 = New Telerik.WinControls.UI.RadLabel()
        lblShipPlasmaWarps = New Telerik.WinControls.UI.RadLabel()
        RadLabel27 = New Telerik.WinControls.UI.RadLabel()
        lblShipFlashWarps = New Telerik.WinControls.UI.RadLabel()
        RadLabel30 = New Telerik.WinControls.UI.RadLabel()
        lblShipGateWarps = New Telerik.WinControls.UI.RadLabel()
        RadLabel36 = New Telerik.WinControls.UI.RadLabel()
        lblShipGenesisDevices = New Telerik.WinControls.UI.RadLabel()
        RadLabel45 = New Telerik.WinControls.UI.RadLabel()
        lblShipPlanetProbes = New Telerik.WinControls.UI.RadLabel()
        RadLabel29 = New Telerik.WinControls.UI.RadLabel()
        lblShipAttackDrones = New Telerik.WinControls.UI.RadLabel()
        RadLabel33 = New Telerik.WinControls.UI.RadLabel()
        lblShipHunterDrones = New Telerik.WinControls.UI.RadLabel()
        RadLabel18 = New Telerik.WinControls.UI.RadLabel()
        lblShipSectorMines = New Telerik.WinControls.UI.RadLabel()
        RadLabel46 = New Telerik.WinControls.UI.RadLabel()
        lblShipCloakingEnergy = New Telerik.WinControls.UI.RadLabel()
        RadLabel42 = New Telerik.WinControls.UI.RadLabel()
        lblShipAntiCloakingEnergy = New Telerik.WinControls.UI.RadLabel()
        grpPortResources = New Telerik.WinControls.UI.RadGroupBox()
        RadLabel43 = New Telerik.WinControls.UI.RadLabel()
        lblPortName = New Telerik.WinControls.UI.RadLabel()
        pbPortSmall = New Telerik.WinControls.UI.RadPictureBox()
        RadLabel24 = New Telerik.WinControls.UI.RadLabel()
        RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        RadLabel7 = New Telerik.WinControls.UI.RadLabel()
        RadSeparator5 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        lblPortWaterAmount = New Telerik.WinControls.UI.RadLabel()
        lblPortWaterValue = New Telerik.WinControls.UI.RadLabel()
        lblBridgePortBuySellWater = New System.Windows.Forms.Label()
        RadLabel22 = New Telerik.WinControls.UI.RadLabel()
        lblPortCrystalAmount = New Telerik.WinControls.UI.RadLabel()
        lblPortCrystalValue = New Telerik.WinControls.UI.RadLabel()
        lblBridgePortBuySellCrystal = New System.Windows.Forms.Label()
        RadLabel20 = New Telerik.WinControls.UI.RadLabel()
        lblPortMetalAmount = New Telerik.WinControls.UI.RadLabel()
        lblPortMetalValue = New Telerik.WinControls.UI.RadLabel()
        lblBridgePortBuySellMetal = New System.Windows.Forms.Label()
        RadLabel14 = New Telerik.WinControls.UI.RadLabel()
        lblPortCarbonAmount = New Telerik.WinControls.UI.RadLabel()
        lblPortCarbonValue = New Telerik.WinControls.UI.RadLabel()
        lblBridgePortBuySellCarbon = New System.Windows.Forms.Label()
        RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        lblPortOxygenAmount = New Telerik.WinControls.UI.RadLabel()
        lblPortOxygenValue = New Telerik.WinControls.UI.RadLabel()
        lblBridgePortBuySellOxygen = New System.Windows.Forms.Label()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        lblPortPowerAmount = New Telerik.WinControls.UI.RadLabel()
        lblPortPowerValue = New Telerik.WinControls.UI.RadLabel()
        lblBridgePortBuySellPower = New System.Windows.Forms.Label()
        pbForwardBayFrame = New Telerik.WinControls.UI.RadPictureBox()
        RadPictureBox1 = New Telerik.WinControls.UI.RadPictureBox()
        RadLabel65 = New Telerik.WinControls.UI.RadLabel()
        gridActivityLog = New Telerik.WinControls.UI.RadGridView()
        btnBridgeClearActivityLog = New Telerik.WinControls.UI.RadButton()
        pvShipComputer = New Telerik.WinControls.UI.RadPageView()
        pvpShipsLog = New Telerik.WinControls.UI.RadPageViewPage()
        pvpGalacticNewspaper = New Telerik.WinControls.UI.RadPageViewPage()
        pvpDeviceConfiguration = New Telerik.WinControls.UI.RadPageViewPage()
        pvpDeviceInformation = New Telerik.WinControls.UI.RadPageViewPage()
        pvpRemoteSectorScan = New Telerik.WinControls.UI.RadPageViewPage()
        pvpSubspaceRadio = New Telerik.WinControls.UI.RadPageViewPage()
        pvpRequestTow = New Telerik.WinControls.UI.RadPageViewPage()
        pvpMakeAmends = New Telerik.WinControls.UI.RadPageViewPage()
        pvpSelfDestruct = New Telerik.WinControls.UI.RadPageViewPage()
        txtShipsLog = New Telerik.WinControls.UI.RadTextBox()
        btnShipsLogRefresh = New Telerik.WinControls.UI.RadButton()
        txtNews = New Telerik.WinControls.UI.RadTextBox()
        btnNewsRefresh = New Telerik.WinControls.UI.RadButton()
        RadLabel68 = New Telerik.WinControls.UI.RadLabel()
        gridShipDevices = New Telerik.WinControls.UI.RadGridView()
        RadLabel74 = New Telerik.WinControls.UI.RadLabel()
        RadLabel72 = New Telerik.WinControls.UI.RadLabel()
        lvDeviceBays = New Telerik.WinControls.UI.RadListView()
        RadLabel73 = New Telerik.WinControls.UI.RadLabel()
        gridDeviceBay = New Telerik.WinControls.UI.RadGridView()
        grpShipDevicesDeviceDesc = New Telerik.WinControls.UI.RadGroupBox()
        lblShipDevicesDeviceDesc = New Telerik.WinControls.UI.RadLabel()
        btnShipComputerJettisonDevice = New Telerik.WinControls.UI.RadButton()
        btnRepairDevice = New Telerik.WinControls.UI.RadButton()
        txtButtonTest = New Telerik.WinControls.UI.RadButton()
        btnCreateTemplate = New Telerik.WinControls.UI.RadButton()
        RadLabel76 = New Telerik.WinControls.UI.RadLabel()
        chkRequestTowSignature = New Telerik.WinControls.UI.RadCheckBox()
        btnRequestTow = New Telerik.WinControls.UI.RadButton()
        RadButton6 = New Telerik.WinControls.UI.RadButton()
        RadButton4 = New Telerik.WinControls.UI.RadButton()
        RadButton3 = New Telerik.WinControls.UI.RadButton()
        RadLabel78 = New Telerik.WinControls.UI.RadLabel()
        btnSBPApplyForWarship = New Telerik.WinControls.UI.RadButton()
        RadSeparator7 = New Telerik.WinControls.UI.RadSeparator()
        RadLabel77 = New Telerik.WinControls.UI.RadLabel()
        gridWarshipList = New Telerik.WinControls.UI.RadGridView()
        CType(mnuMain, ComponentModel.ISupportInitialize).BeginInit()
        CType(pvMain, ComponentModel.ISupportInitialize).BeginInit()
        pvMain.SuspendLayout()
        pvpBridge.SuspendLayout()
        pvpShipsComputer.SuspendLayout()
        pvpStarbasePrime.SuspendLayout()
        CType(grpHelm, ComponentModel.ISupportInitialize).BeginInit()
        grpHelm.SuspendLayout()
        CType(RadLabel6, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdoHelmWarp1, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelmWarp1, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdoHelmWarp2, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelmWarp2, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdoHelmWarp3, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelmWarp3, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdoHelmWarp4, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelmWarp4, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdoHelmWarp5, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelmWarp5, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdoHelmWarp6, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelmWarp6, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel64, ComponentModel.ISupportInitialize).BeginInit()
        CType(rdoHelmWarpCurrent, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnHelmWarpCurrent, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel47, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator6, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel63, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblHelmPort, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel58, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblHelmPlanet, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel57, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblHelmDrones, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel56, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblHelmMines, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel55, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblHelmShips, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator4, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel8, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnOverSpaceUp, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnOverSpaceDown, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel9, ComponentModel.ISupportInitialize).BeginInit()
        CType(picHelmFrame, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBridgeScanSectors, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBridgeRescanSector, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBridgeDockAtPort, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBridgeLandOnPlanet, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBridgeAttackSector, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBridgeAttackShip, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator1, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel66, ComponentModel.ISupportInitialize).BeginInit()
        CType(ddDeployItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(spnDeployAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnDeployItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnUndeployItem, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpCargo, ComponentModel.ISupportInitialize).BeginInit()
        grpCargo.SuspendLayout()
        CType(RadLabel25, ComponentModel.ISupportInitialize).BeginInit()
        CType(pbCargoHolds, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel16, ComponentModel.ISupportInitialize).BeginInit()
        CType(pbShipFuelGauge, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel5, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblCredits, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator2, ComponentModel.ISupportInitialize).BeginInit()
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
        CType(RadLabel11, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPower, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator3, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel34, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipPlasmaWarps, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel27, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipFlashWarps, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel30, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipGateWarps, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel36, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipGenesisDevices, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel45, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipPlanetProbes, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel29, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipAttackDrones, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel33, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipHunterDrones, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel18, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipSectorMines, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel46, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipCloakingEnergy, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel42, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblShipAntiCloakingEnergy, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpPortResources, ComponentModel.ISupportInitialize).BeginInit()
        grpPortResources.SuspendLayout()
        CType(RadLabel43, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortName, ComponentModel.ISupportInitialize).BeginInit()
        CType(pbPortSmall, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel24, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel7, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator5, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel4, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortWaterAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortWaterValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel22, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortCrystalAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortCrystalValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel20, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortMetalAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortMetalValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel14, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortCarbonAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortCarbonValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel12, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortOxygenAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortOxygenValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortPowerAmount, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblPortPowerValue, ComponentModel.ISupportInitialize).BeginInit()
        CType(pbForwardBayFrame, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadPictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel65, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridActivityLog, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridActivityLog.MasterTemplate, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBridgeClearActivityLog, ComponentModel.ISupportInitialize).BeginInit()
        CType(pvShipComputer, ComponentModel.ISupportInitialize).BeginInit()
        pvShipComputer.SuspendLayout()
        pvpShipsLog.SuspendLayout()
        pvpGalacticNewspaper.SuspendLayout()
        pvpDeviceConfiguration.SuspendLayout()
        pvpDeviceInformation.SuspendLayout()
        pvpRemoteSectorScan.SuspendLayout()
        pvpSubspaceRadio.SuspendLayout()
        pvpRequestTow.SuspendLayout()
        pvpMakeAmends.SuspendLayout()
        pvpSelfDestruct.SuspendLayout()
        CType(txtShipsLog, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnShipsLogRefresh, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNews, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnNewsRefresh, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel68, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridShipDevices, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridShipDevices.MasterTemplate, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel74, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel72, ComponentModel.ISupportInitialize).BeginInit()
        CType(lvDeviceBays, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel73, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridDeviceBay, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridDeviceBay.MasterTemplate, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).BeginInit()
        grpShipDevicesDeviceDesc.SuspendLayout()
        CType(lblShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnShipComputerJettisonDevice, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnRepairDevice, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtButtonTest, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnCreateTemplate, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel76, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkRequestTowSignature, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnRequestTow, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadButton6, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadButton4, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadButton3, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel78, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnSBPApplyForWarship, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadSeparator7, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel77, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridWarshipList, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridWarshipList.MasterTemplate, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        'mnuMain
        mnuMain.Items.AddRange(New Telerik.WinControls.RadItem() {miFile, miAccount, miHelp})
        mnuMain.Location = New Point(0, 0)
        mnuMain.Name = "mnuMain"
        mnuMain.Size = New Size(1090, 20)
        'miFile
        miFile.Items.AddRange(New Telerik.WinControls.RadItem() {miFileLogin, miFileLogout, miFileOptions, miFileViewLogFiles, miFileExit})
        miFile.Name = "miFile"
        miFile.Text = "File"
        'miFileLogin
        miFileLogin.Name = "miFileLogin"
        miFileLogin.Text = "Login"
        'miFileLogout
        miFileLogout.Name = "miFileLogout"
        miFileLogout.Text = "Logout"
        'miFileOptions
        miFileOptions.Name = "miFileOptions"
        miFileOptions.Text = "Options"
        'miFileViewLogFiles
        miFileViewLogFiles.Name = "miFileViewLogFiles"
        miFileViewLogFiles.Text = "View Log Files"
        'miFileExit
        miFileExit.Name = "miFileExit"
        miFileExit.Text = "Exit"
        'miAccount
        miAccount.Name = "miAccount"
        miAccount.Text = "Account"
        'miHelp
        miHelp.Items.AddRange(New Telerik.WinControls.RadItem() {rmiHelpAbout, rmiHelpEULA, rmiHelpTRWebsite, rmiHelpSupport})
        miHelp.Name = "miHelp"
        miHelp.Text = "Help"
        'rmiHelpAbout
        rmiHelpAbout.Name = "rmiHelpAbout"
        rmiHelpAbout.Text = "About"
        'rmiHelpEULA
        rmiHelpEULA.Name = "rmiHelpEULA"
        rmiHelpEULA.Text = "EULA"
        'rmiHelpTRWebsite
        rmiHelpTRWebsite.Name = "rmiHelpTRWebsite"
        rmiHelpTRWebsite.Text = "Website"
        'rmiHelpSupport
        rmiHelpSupport.Name = "rmiHelpSupport"
        rmiHelpSupport.Text = "Support"
        'pvMain
        pvMain.Location = New Point(0, 22)
        pvMain.Name = "pvMain"
        pvMain.Pages.Add(pvpBridge)
        pvMain.Pages.Add(pvpShipsComputer)
        pvMain.Pages.Add(pvpStarbasePrime)
        pvMain.SelectedPage = pvpBridge
        pvMain.Size = New Size(1090, 640)
        'pvpBridge
        pvpBridge.Controls.Add(grpHelm)
        pvpBridge.Controls.Add(btnBridgeScanSectors)
        pvpBridge.Controls.Add(btnBridgeRescanSector)
        pvpBridge.Controls.Add(btnBridgeDockAtPort)
        pvpBridge.Controls.Add(btnBridgeLandOnPlanet)
        pvpBridge.Controls.Add(btnBridgeAttackSector)
        pvpBridge.Controls.Add(btnBridgeAttackShip)
        pvpBridge.Controls.Add(RadSeparator1)
        pvpBridge.Controls.Add(RadLabel66)
        pvpBridge.Controls.Add(ddDeployItem)
        pvpBridge.Controls.Add(spnDeployAmount)
        pvpBridge.Controls.Add(btnDeployItem)
        pvpBridge.Controls.Add(btnUndeployItem)
        pvpBridge.Controls.Add(grpCargo)
        pvpBridge.Controls.Add(grpPortResources)
        pvpBridge.Controls.Add(pbForwardBayFrame)
        pvpBridge.Controls.Add(RadPictureBox1)
        pvpBridge.Controls.Add(RadLabel65)
        pvpBridge.Controls.Add(gridActivityLog)
        pvpBridge.Controls.Add(btnBridgeClearActivityLog)
        pvpBridge.Name = "pvpBridge"
        pvpBridge.Text = "Bridge"
        'pvpShipsComputer
        pvpShipsComputer.Controls.Add(pvShipComputer)
        pvpShipsComputer.Name = "pvpShipsComputer"
        pvpShipsComputer.Text = "Ship's Computer"
        'pvpStarbasePrime
        pvpStarbasePrime.Controls.Add(RadLabel78)
        pvpStarbasePrime.Controls.Add(btnSBPApplyForWarship)
        pvpStarbasePrime.Controls.Add(RadSeparator7)
        pvpStarbasePrime.Controls.Add(RadLabel77)
        pvpStarbasePrime.Controls.Add(gridWarshipList)
        pvpStarbasePrime.Name = "pvpStarbasePrime"
        pvpStarbasePrime.Text = "Starbase Prime"
        'grpHelm
        grpHelm.Controls.Add(RadLabel6)
        grpHelm.Controls.Add(rdoHelmWarp1)
        grpHelm.Controls.Add(btnHelmWarp1)
        grpHelm.Controls.Add(rdoHelmWarp2)
        grpHelm.Controls.Add(btnHelmWarp2)
        grpHelm.Controls.Add(rdoHelmWarp3)
        grpHelm.Controls.Add(btnHelmWarp3)
        grpHelm.Controls.Add(rdoHelmWarp4)
        grpHelm.Controls.Add(btnHelmWarp4)
        grpHelm.Controls.Add(rdoHelmWarp5)
        grpHelm.Controls.Add(btnHelmWarp5)
        grpHelm.Controls.Add(rdoHelmWarp6)
        grpHelm.Controls.Add(btnHelmWarp6)
        grpHelm.Controls.Add(RadLabel64)
        grpHelm.Controls.Add(rdoHelmWarpCurrent)
        grpHelm.Controls.Add(btnHelmWarpCurrent)
        grpHelm.Controls.Add(RadLabel47)
        grpHelm.Controls.Add(RadSeparator6)
        grpHelm.Controls.Add(RadLabel63)
        grpHelm.Controls.Add(lblHelmPort)
        grpHelm.Controls.Add(RadLabel58)
        grpHelm.Controls.Add(lblHelmPlanet)
        grpHelm.Controls.Add(RadLabel57)
        grpHelm.Controls.Add(lblHelmDrones)
        grpHelm.Controls.Add(RadLabel56)
        grpHelm.Controls.Add(lblHelmMines)
        grpHelm.Controls.Add(RadLabel55)
        grpHelm.Controls.Add(lblHelmShips)
        grpHelm.Controls.Add(RadSeparator4)
        grpHelm.Controls.Add(RadLabel8)
        grpHelm.Controls.Add(btnOverSpaceUp)
        grpHelm.Controls.Add(btnOverSpaceDown)
        grpHelm.Controls.Add(RadLabel9)
        grpHelm.Controls.Add(picHelmFrame)
        grpHelm.HeaderText = "Helm"
        grpHelm.Location = New Point(10, 10)
        grpHelm.Name = "grpHelm"
        grpHelm.Size = New Size(400, 270)
        grpHelm.TabIndex = 0
        grpHelm.Text = "Helm"
        'RadLabel6
        RadLabel6.Location = New Point(10, 22)
        RadLabel6.Name = "RadLabel6"
        RadLabel6.Size = New Size(60, 18)
        RadLabel6.TabIndex = 0
        RadLabel6.Text = "Warps"
        'rdoHelmWarp1
        rdoHelmWarp1.Location = New Point(10, 44)
        rdoHelmWarp1.Name = "rdoHelmWarp1"
        rdoHelmWarp1.Size = New Size(70, 20)
        rdoHelmWarp1.TabIndex = 1
        rdoHelmWarp1.Text = "--"
        'btnHelmWarp1
        btnHelmWarp1.Location = New Point(85, 42)
        btnHelmWarp1.Name = "btnHelmWarp1"
        btnHelmWarp1.Size = New Size(70, 24)
        btnHelmWarp1.TabIndex = 2
        btnHelmWarp1.Text = "--"
        'rdoHelmWarp2
        rdoHelmWarp2.Location = New Point(10, 71)
        rdoHelmWarp2.Name = "rdoHelmWarp2"
        rdoHelmWarp2.Size = New Size(70, 20)
        rdoHelmWarp2.TabIndex = 3
        rdoHelmWarp2.Text = "--"
        'btnHelmWarp2
        btnHelmWarp2.Location = New Point(85, 69)
        btnHelmWarp2.Name = "btnHelmWarp2"
        btnHelmWarp2.Size = New Size(70, 24)
        btnHelmWarp2.TabIndex = 4
        btnHelmWarp2.Text = "--"
        'rdoHelmWarp3
        rdoHelmWarp3.Location = New Point(10, 98)
        rdoHelmWarp3.Name = "rdoHelmWarp3"
        rdoHelmWarp3.Size = New Size(70, 20)
        rdoHelmWarp3.TabIndex = 5
        rdoHelmWarp3.Text = "--"
        'btnHelmWarp3
        btnHelmWarp3.Location = New Point(85, 96)
        btnHelmWarp3.Name = "btnHelmWarp3"
        btnHelmWarp3.Size = New Size(70, 24)
        btnHelmWarp3.TabIndex = 6
        btnHelmWarp3.Text = "--"
        'rdoHelmWarp4
        rdoHelmWarp4.Location = New Point(10, 125)
        rdoHelmWarp4.Name = "rdoHelmWarp4"
        rdoHelmWarp4.Size = New Size(70, 20)
        rdoHelmWarp4.TabIndex = 7
        rdoHelmWarp4.Text = "--"
        'btnHelmWarp4
        btnHelmWarp4.Location = New Point(85, 123)
        btnHelmWarp4.Name = "btnHelmWarp4"
        btnHelmWarp4.Size = New Size(70, 24)
        btnHelmWarp4.TabIndex = 8
        btnHelmWarp4.Text = "--"
        'rdoHelmWarp5
        rdoHelmWarp5.Location = New Point(10, 152)
        rdoHelmWarp5.Name = "rdoHelmWarp5"
        rdoHelmWarp5.Size = New Size(70, 20)
        rdoHelmWarp5.TabIndex = 9
        rdoHelmWarp5.Text = "--"
        'btnHelmWarp5
        btnHelmWarp5.Location = New Point(85, 150)
        btnHelmWarp5.Name = "btnHelmWarp5"
        btnHelmWarp5.Size = New Size(70, 24)
        btnHelmWarp5.TabIndex = 10
        btnHelmWarp5.Text = "--"
        'rdoHelmWarp6
        rdoHelmWarp6.Location = New Point(10, 179)
        rdoHelmWarp6.Name = "rdoHelmWarp6"
        rdoHelmWarp6.Size = New Size(70, 20)
        rdoHelmWarp6.TabIndex = 11
        rdoHelmWarp6.Text = "--"
        'btnHelmWarp6
        btnHelmWarp6.Location = New Point(85, 177)
        btnHelmWarp6.Name = "btnHelmWarp6"
        btnHelmWarp6.Size = New Size(70, 24)
        btnHelmWarp6.TabIndex = 12
        btnHelmWarp6.Text = "--"
        'RadLabel64
        RadLabel64.Location = New Point(10, 208)
        RadLabel64.Name = "RadLabel64"
        RadLabel64.Size = New Size(100, 18)
        RadLabel64.TabIndex = 13
        RadLabel64.Text = "Current Sector"
        'rdoHelmWarpCurrent
        rdoHelmWarpCurrent.Location = New Point(10, 232)
        rdoHelmWarpCurrent.Name = "rdoHelmWarpCurrent"
        rdoHelmWarpCurrent.Size = New Size(70, 20)
        rdoHelmWarpCurrent.TabIndex = 14
        rdoHelmWarpCurrent.Text = "--"
        'btnHelmWarpCurrent
        btnHelmWarpCurrent.Location = New Point(85, 230)
        btnHelmWarpCurrent.Name = "btnHelmWarpCurrent"
        btnHelmWarpCurrent.Size = New Size(70, 24)
        btnHelmWarpCurrent.TabIndex = 15
        btnHelmWarpCurrent.Text = "--"
        'RadLabel47
        RadLabel47.Location = New Point(170, 22)
        RadLabel47.Name = "RadLabel47"
        RadLabel47.Size = New Size(120, 18)
        RadLabel47.TabIndex = 16
        RadLabel47.Text = "Sector Contents"
        'RadSeparator6
        RadSeparator6.Location = New Point(170, 42)
        RadSeparator6.Name = "RadSeparator6"
        RadSeparator6.Size = New Size(220, 10)
        RadSeparator6.TabIndex = 17
        'RadLabel63
        RadLabel63.Location = New Point(170, 55)
        RadLabel63.Name = "RadLabel63"
        RadLabel63.Size = New Size(50, 18)
        RadLabel63.TabIndex = 18
        RadLabel63.Text = "Port"
        'lblHelmPort
        lblHelmPort.AutoSize = False
        lblHelmPort.Location = New Point(222, 55)
        lblHelmPort.Name = "lblHelmPort"
        lblHelmPort.Size = New Size(170, 18)
        lblHelmPort.TabIndex = 19
        lblHelmPort.Text = "--"
        'RadLabel58
        RadLabel58.Location = New Point(170, 79)
        RadLabel58.Name = "RadLabel58"
        RadLabel58.Size = New Size(50, 18)
        RadLabel58.TabIndex = 20
        RadLabel58.Text = "Planet"
        'lblHelmPlanet
        lblHelmPlanet.AutoSize = False
        lblHelmPlanet.Location = New Point(222, 79)
        lblHelmPlanet.Name = "lblHelmPlanet"
        lblHelmPlanet.Size = New Size(170, 18)
        lblHelmPlanet.TabIndex = 21
        lblHelmPlanet.Text = "--"
        'RadLabel57
        RadLabel57.Location = New Point(170, 103)
        RadLabel57.Name = "RadLabel57"
        RadLabel57.Size = New Size(50, 18)
        RadLabel57.TabIndex = 22
        RadLabel57.Text = "Drones"
        'lblHelmDrones
        lblHelmDrones.AutoSize = False
        lblHelmDrones.Location = New Point(222, 103)
        lblHelmDrones.Name = "lblHelmDrones"
        lblHelmDrones.Size = New Size(170, 18)
        lblHelmDrones.TabIndex = 23
        lblHelmDrones.Text = "--"
        'RadLabel56
        RadLabel56.Location = New Point(170, 127)
        RadLabel56.Name = "RadLabel56"
        RadLabel56.Size = New Size(50, 18)
        RadLabel56.TabIndex = 24
        RadLabel56.Text = "Mines"
        'lblHelmMines
        lblHelmMines.AutoSize = False
        lblHelmMines.Location = New Point(222, 127)
        lblHelmMines.Name = "lblHelmMines"
        lblHelmMines.Size = New Size(170, 18)
        lblHelmMines.TabIndex = 25
        lblHelmMines.Text = "--"
        'RadLabel55
        RadLabel55.Location = New Point(170, 151)
        RadLabel55.Name = "RadLabel55"
        RadLabel55.Size = New Size(50, 18)
        RadLabel55.TabIndex = 26
        RadLabel55.Text = "Ships"
        'lblHelmShips
        lblHelmShips.AutoSize = False
        lblHelmShips.Location = New Point(222, 151)
        lblHelmShips.Name = "lblHelmShips"
        lblHelmShips.Size = New Size(170, 18)
        lblHelmShips.TabIndex = 27
        lblHelmShips.Text = "--"
        'RadSeparator4
        RadSeparator4.Location = New Point(170, 176)
        RadSeparator4.Name = "RadSeparator4"
        RadSeparator4.Size = New Size(220, 10)
        RadSeparator4.TabIndex = 28
        'RadLabel8
        RadLabel8.Location = New Point(170, 186)
        RadLabel8.Name = "RadLabel8"
        RadLabel8.Size = New Size(70, 18)
        RadLabel8.TabIndex = 29
        RadLabel8.Text = "Overspace"
        'btnOverSpaceUp
        btnOverSpaceUp.Location = New Point(170, 206)
        btnOverSpaceUp.Name = "btnOverSpaceUp"
        btnOverSpaceUp.Size = New Size(108, 24)
        btnOverSpaceUp.TabIndex = 30
        btnOverSpaceUp.Text = "Overspace Up"
        'btnOverSpaceDown
        btnOverSpaceDown.Location = New Point(282, 206)
        btnOverSpaceDown.Name = "btnOverSpaceDown"
        btnOverSpaceDown.Size = New Size(108, 24)
        btnOverSpaceDown.TabIndex = 31
        btnOverSpaceDown.Text = "Overspace Down"
        'RadLabel9
        RadLabel9.Location = New Point(170, 236)
        RadLabel9.Name = "RadLabel9"
        RadLabel9.Size = New Size(160, 18)
        RadLabel9.TabIndex = 32
        RadLabel9.Text = "Move one overspace level"
        'picHelmFrame
        picHelmFrame.Location = New Point(360, 232)
        picHelmFrame.Name = "picHelmFrame"
        picHelmFrame.Size = New Size(30, 30)
        picHelmFrame.TabIndex = 33
        'btnBridgeScanSectors
        btnBridgeScanSectors.Location = New Point(10, 288)
        btnBridgeScanSectors.Name = "btnBridgeScanSectors"
        btnBridgeScanSectors.Size = New Size(130, 24)
        btnBridgeScanSectors.TabIndex = 1
        btnBridgeScanSectors.Text = "Scan Sectors"
        'btnBridgeRescanSector
        btnBridgeRescanSector.Location = New Point(145, 288)
        btnBridgeRescanSector.Name = "btnBridgeRescanSector"
        btnBridgeRescanSector.Size = New Size(130, 24)
        btnBridgeRescanSector.TabIndex = 2
        btnBridgeRescanSector.Text = "Rescan Sector"
        'btnBridgeDockAtPort
        btnBridgeDockAtPort.Location = New Point(280, 288)
        btnBridgeDockAtPort.Name = "btnBridgeDockAtPort"
        btnBridgeDockAtPort.Size = New Size(130, 24)
        btnBridgeDockAtPort.TabIndex = 3
        btnBridgeDockAtPort.Text = "Dock at Port"
        'btnBridgeLandOnPlanet
        btnBridgeLandOnPlanet.Location = New Point(10, 316)
        btnBridgeLandOnPlanet.Name = "btnBridgeLandOnPlanet"
        btnBridgeLandOnPlanet.Size = New Size(130, 24)
        btnBridgeLandOnPlanet.TabIndex = 4
        btnBridgeLandOnPlanet.Text = "Land on Planet"
        'btnBridgeAttackSector
        btnBridgeAttackSector.Location = New Point(145, 316)
        btnBridgeAttackSector.Name = "btnBridgeAttackSector"
        btnBridgeAttackSector.Size = New Size(130, 24)
        btnBridgeAttackSector.TabIndex = 5
        btnBridgeAttackSector.Text = "Attack Sector"
        'btnBridgeAttackShip
        btnBridgeAttackShip.Location = New Point(280, 316)
        btnBridgeAttackShip.Name = "btnBridgeAttackShip"
        btnBridgeAttackShip.Size = New Size(130, 24)
        btnBridgeAttackShip.TabIndex = 6
        btnBridgeAttackShip.Text = "Attack Ship"
        'RadSeparator1
        RadSeparator1.Location = New Point(10, 342)
        RadSeparator1.Name = "RadSeparator1"
        RadSeparator1.Size = New Size(400, 10)
        RadSeparator1.TabIndex = 7
        'RadLabel66
        RadLabel66.Location = New Point(10, 355)
        RadLabel66.Name = "RadLabel66"
        RadLabel66.Size = New Size(45, 18)
        RadLabel66.TabIndex = 8
        RadLabel66.Text = "Deploy"
        'ddDeployItem
        RadListDataItem1.Text = "Plasma Warp"
        RadListDataItem2.Text = "Flash Warp"
        RadListDataItem3.Text = "Gate Warp"
        RadListDataItem4.Text = "Genesis Device"
        RadListDataItem5.Text = "Attack Drones"
        RadListDataItem6.Text = "Sector Mines"
        ddDeployItem.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        ddDeployItem.Items.Add(RadListDataItem1)
        ddDeployItem.Items.Add(RadListDataItem2)
        ddDeployItem.Items.Add(RadListDataItem3)
        ddDeployItem.Items.Add(RadListDataItem4)
        ddDeployItem.Items.Add(RadListDataItem5)
        ddDeployItem.Items.Add(RadListDataItem6)
        ddDeployItem.Location = New Point(55, 353)
        ddDeployItem.Name = "ddDeployItem"
        ddDeployItem.Size = New Size(110, 24)
        ddDeployItem.TabIndex = 9
        'spnDeployAmount
        spnDeployAmount.Location = New Point(170, 353)
        spnDeployAmount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        spnDeployAmount.Name = "spnDeployAmount"
        spnDeployAmount.Size = New Size(75, 24)
        spnDeployAmount.TabIndex = 10
        'btnDeployItem
        btnDeployItem.Location = New Point(250, 353)
        btnDeployItem.Name = "btnDeployItem"
        btnDeployItem.Size = New Size(75, 24)
        btnDeployItem.TabIndex = 11
        btnDeployItem.Text = "Deploy"
        'btnUndeployItem
        btnUndeployItem.Location = New Point(330, 353)
        btnUndeployItem.Name = "btnUndeployItem"
        btnUndeployItem.Size = New Size(80, 24)
        btnUndeployItem.TabIndex = 12
        btnUndeployItem.Text = "Undeploy"
        'grpCargo
        grpCargo.Controls.Add(RadLabel25)
        grpCargo.Controls.Add(pbCargoHolds)
        grpCargo.Controls.Add(RadLabel16)
        grpCargo.Controls.Add(pbShipFuelGauge)
        grpCargo.Controls.Add(RadLabel5)
        grpCargo.Controls.Add(lblCredits)
        grpCargo.Controls.Add(RadSeparator2)
        grpCargo.Controls.Add(RadLabel23)
        grpCargo.Controls.Add(lblWater)
        grpCargo.Controls.Add(RadLabel21)
        grpCargo.Controls.Add(lblCrystal)
        grpCargo.Controls.Add(RadLabel19)
        grpCargo.Controls.Add(lblMetal)
        grpCargo.Controls.Add(RadLabel17)
        grpCargo.Controls.Add(lblCarbon)
        grpCargo.Controls.Add(RadLabel15)
        grpCargo.Controls.Add(lblOxygen)
        grpCargo.Controls.Add(RadLabel11)
        grpCargo.Controls.Add(lblPower)
        grpCargo.Controls.Add(RadSeparator3)
        grpCargo.Controls.Add(RadLabel34)
        grpCargo.Controls.Add(lblShipPlasmaWarps)
        grpCargo.Controls.Add(RadLabel27)
        grpCargo.Controls.Add(lblShipFlashWarps)
        grpCargo.Controls.Add(RadLabel30)
        grpCargo.Controls.Add(lblShipGateWarps)
        grpCargo.Controls.Add(RadLabel36)
        grpCargo.Controls.Add(lblShipGenesisDevices)
        grpCargo.Controls.Add(RadLabel45)
        grpCargo.Controls.Add(lblShipPlanetProbes)
        grpCargo.Controls.Add(RadLabel29)
        grpCargo.Controls.Add(lblShipAttackDrones)
        grpCargo.Controls.Add(RadLabel33)
        grpCargo.Controls.Add(lblShipHunterDrones)
        grpCargo.Controls.Add(RadLabel18)
        grpCargo.Controls.Add(lblShipSectorMines)
        grpCargo.Controls.Add(RadLabel46)
        grpCargo.Controls.Add(lblShipCloakingEnergy)
        grpCargo.Controls.Add(RadLabel42)
        grpCargo.Controls.Add(lblShipAntiCloakingEnergy)
        grpCargo.HeaderText = "Cargo"
        grpCargo.Location = New Point(420, 10)
        grpCargo.Name = "grpCargo"
        grpCargo.Size = New Size(330, 335)
        grpCargo.TabIndex = 13
        grpCargo.Text = "Cargo"
        'RadLabel25
        RadLabel25.Location = New Point(10, 25)
        RadLabel25.Name = "RadLabel25"
        RadLabel25.Size = New Size(80, 18)
        RadLabel25.TabIndex = 0
        RadLabel25.Text = "Cargo Holds"
        'pbCargoHolds
        pbCargoHolds.Location = New Point(95, 22)
        pbCargoHolds.Name = "pbCargoHolds"
        pbCargoHolds.Size = New Size(225, 22)
        pbCargoHolds.TabIndex = 1
        pbCargoHolds.Text = "0 / 0"
        'RadLabel16
        RadLabel16.Location = New Point(10, 52)
        RadLabel16.Name = "RadLabel16"
        RadLabel16.Size = New Size(80, 18)
        RadLabel16.TabIndex = 2
        RadLabel16.Text = "Fuel"
        'pbShipFuelGauge
        pbShipFuelGauge.Location = New Point(95, 50)
        pbShipFuelGauge.Name = "pbShipFuelGauge"
        pbShipFuelGauge.Size = New Size(225, 22)
        pbShipFuelGauge.TabIndex = 3
        pbShipFuelGauge.Text = "0"
        'RadLabel5
        RadLabel5.Location = New Point(10, 80)
        RadLabel5.Name = "RadLabel5"
        RadLabel5.Size = New Size(80, 18)
        RadLabel5.TabIndex = 4
        RadLabel5.Text = "Credits"
        'lblCredits
        lblCredits.Location = New Point(95, 80)
        lblCredits.Name = "lblCredits"
        lblCredits.Size = New Size(150, 18)
        lblCredits.TabIndex = 5
        lblCredits.Text = "0"
        'RadSeparator2
        RadSeparator2.Location = New Point(10, 100)
        RadSeparator2.Name = "RadSeparator2"
        RadSeparator2.Size = New Size(310, 10)
        RadSeparator2.TabIndex = 6
        'RadLabel23
        RadLabel23.Location = New Point(10, 112)
        RadLabel23.Name = "RadLabel23"
        RadLabel23.Size = New Size(55, 18)
        RadLabel23.TabIndex = 7
        RadLabel23.Text = "Water"
        'lblWater
        lblWater.Location = New Point(70, 112)
        lblWater.Name = "lblWater"
        lblWater.Size = New Size(90, 18)
        lblWater.TabIndex = 8
        lblWater.Text = "0"
        'RadLabel21
        RadLabel21.Location = New Point(10, 134)
        RadLabel21.Name = "RadLabel21"
        RadLabel21.Size = New Size(55, 18)
        RadLabel21.TabIndex = 9
        RadLabel21.Text = "Crystal"
        'lblCrystal
        lblCrystal.Location = New Point(70, 134)
        lblCrystal.Name = "lblCrystal"
        lblCrystal.Size = New Size(90, 18)
        lblCrystal.TabIndex = 10
        lblCrystal.Text = "0"
        'RadLabel19
        RadLabel19.Location = New Point(10, 156)
        RadLabel19.Name = "RadLabel19"
        RadLabel19.Size = New Size(55, 18)
        RadLabel19.TabIndex = 11
        RadLabel19.Text = "Metal"
        'lblMetal
        lblMetal.Location = New Point(70, 156)
        lblMetal.Name = "lblMetal"
        lblMetal.Size = New Size(90, 18)
        lblMetal.TabIndex = 12
        lblMetal.Text = "0"
        'RadLabel17
        RadLabel17.Location = New Point(170, 112)
        RadLabel17.Name = "RadLabel17"
        RadLabel17.Size = New Size(55, 18)
        RadLabel17.TabIndex = 13
        RadLabel17.Text = "Carbon"
        'lblCarbon
        lblCarbon.Location = New Point(230, 112)
        lblCarbon.Name = "lblCarbon"
        lblCarbon.Size = New Size(90, 18)
        lblCarbon.TabIndex = 14
        lblCarbon.Text = "0"
        'RadLabel15
        RadLabel15.Location = New Point(170, 134)
        RadLabel15.Name = "RadLabel15"
        RadLabel15.Size = New Size(55, 18)
        RadLabel15.TabIndex = 15
        RadLabel15.Text = "Oxygen"
        'lblOxygen
        lblOxygen.Location = New Point(230, 134)
        lblOxygen.Name = "lblOxygen"
        lblOxygen.Size = New Size(90, 18)
        lblOxygen.TabIndex = 16
        lblOxygen.Text = "0"
        'RadLabel11
        RadLabel11.Location = New Point(170, 156)
        RadLabel11.Name = "RadLabel11"
        RadLabel11.Size = New Size(55, 18)
        RadLabel11.TabIndex = 17
        RadLabel11.Text = "Power"
        'lblPower
        lblPower.Location = New Point(230, 156)
        lblPower.Name = "lblPower"
        lblPower.Size = New Size(90, 18)
        lblPower.TabIndex = 18
        lblPower.Text = "0"
        'RadSeparator3
        RadSeparator3.Location = New Point(10, 178)
        RadSeparator3.Name = "RadSeparator3"
        RadSeparator3.Size = New Size(310, 10)
        RadSeparator3.TabIndex = 19
        'RadLabel34
        RadLabel34.Location = New Point(10, 190)
        RadLabel34.Name = "RadLabel34"
        RadLabel34.Size = New Size(90, 18)
        RadLabel34.TabIndex = 20
        RadLabel34.Text = "Plasma Warps"
        'lblShipPlasmaWarps
        lblShipPlasmaWarps.Location = New Point(105, 190)
        lblShipPlasmaWarps.Name = "lblShipPlasmaWarps"
        lblShipPlasmaWarps.Size = New Size(60, 18)
        lblShipPlasmaWarps.TabIndex = 21
        lblShipPlasmaWarps.Text = "0"
        'RadLabel27
        RadLabel27.Location = New Point(10, 214)
        RadLabel27.Name = "RadLabel27"
        RadLabel27.Size = New Size(90, 18)
        RadLabel27.TabIndex = 22
        RadLabel27.Text = "Flash Warps"
        'lblShipFlashWarps
        lblShipFlashWarps.Location = New Point(105, 214)
        lblShipFlashWarps.Name = "lblShipFlashWarps"
        lblShipFlashWarps.Size = New Size(60, 18)
        lblShipFlashWarps.TabIndex = 23
        lblShipFlashWarps.Text = "0"
        'RadLabel30
        RadLabel30.Location = New Point(10, 238)
        RadLabel30.Name = "RadLabel30"
        RadLabel30.Size = New Size(90, 18)
        RadLabel30.TabIndex = 24
        RadLabel30.Text = "Gate Warps"
        'lblShipGateWarps
        lblShipGateWarps.Location = New Point(105, 238)
        lblShipGateWarps.Name = "lblShipGateWarps"
        lblShipGateWarps.Size = New Size(60, 18)
        lblShipGateWarps.TabIndex = 25
        lblShipGateWarps.Text = "0"
        'RadLabel36
        RadLabel36.Location = New Point(10, 262)
        RadLabel36.Name = "RadLabel36"
        RadLabel36.Size = New Size(90, 18)
        RadLabel36.TabIndex = 26
        RadLabel36.Text = "Genesis Devices"
        'lblShipGenesisDevices
        lblShipGenesisDevices.Location = New Point(105, 262)
        lblShipGenesisDevices.Name = "lblShipGenesisDevices"
        lblShipGenesisDevices.Size = New Size(60, 18)
        lblShipGenesisDevices.TabIndex = 27
        lblShipGenesisDevices.Text = "0"
        'RadLabel45
        RadLabel45.Location = New Point(10, 286)
        RadLabel45.Name = "RadLabel45"
        RadLabel45.Size = New Size(90, 18)
        RadLabel45.TabIndex = 28
        RadLabel45.Text = "Planet Probes"
        'lblShipPlanetProbes
        lblShipPlanetProbes.Location = New Point(105, 286)
        lblShipPlanetProbes.Name = "lblShipPlanetProbes"
        lblShipPlanetProbes.Size = New Size(60, 18)
        lblShipPlanetProbes.TabIndex = 29
        lblShipPlanetProbes.Text = "0"
        'RadLabel29
        RadLabel29.Location = New Point(170, 190)
        RadLabel29.Name = "RadLabel29"
        RadLabel29.Size = New Size(90, 18)
        RadLabel29.TabIndex = 30
        RadLabel29.Text = "Attack Drones"
        'lblShipAttackDrones
        lblShipAttackDrones.Location = New Point(265, 190)
        lblShipAttackDrones.Name = "lblShipAttackDrones"
        lblShipAttackDrones.Size = New Size(60, 18)
        lblShipAttackDrones.TabIndex = 31
        lblShipAttackDrones.Text = "0"
        'RadLabel33
        RadLabel33.Location = New Point(170, 214)
        RadLabel33.Name = "RadLabel33"
        RadLabel33.Size = New Size(90, 18)
        RadLabel33.TabIndex = 32
        RadLabel33.Text = "Hunter Drones"
        'lblShipHunterDrones
        lblShipHunterDrones.Location = New Point(265, 214)
        lblShipHunterDrones.Name = "lblShipHunterDrones"
        lblShipHunterDrones.Size = New Size(60, 18)
        lblShipHunterDrones.TabIndex = 33
        lblShipHunterDrones.Text = "0"
        'RadLabel18
        RadLabel18.Location = New Point(170, 238)
        RadLabel18.Name = "RadLabel18"
        RadLabel18.Size = New Size(90, 18)
        RadLabel18.TabIndex = 34
        RadLabel18.Text = "Sector Mines"
        'lblShipSectorMines
        lblShipSectorMines.Location = New Point(265, 238)
        lblShipSectorMines.Name = "lblShipSectorMines"
        lblShipSectorMines.Size = New Size(60, 18)
        lblShipSectorMines.TabIndex = 35
        lblShipSectorMines.Text = "0"
        'RadLabel46
        RadLabel46.Location = New Point(170, 262)
        RadLabel46.Name = "RadLabel46"
        RadLabel46.Size = New Size(90, 18)
        RadLabel46.TabIndex = 36
        RadLabel46.Text = "Cloaking"
        'lblShipCloakingEnergy
        lblShipCloakingEnergy.Location = New Point(265, 262)
        lblShipCloakingEnergy.Name = "lblShipCloakingEnergy"
        lblShipCloakingEnergy.Size = New Size(60, 18)
        lblShipCloakingEnergy.TabIndex = 37
        lblShipCloakingEnergy.Text = "0"
        'RadLabel42
        RadLabel42.Location = New Point(170, 286)
        RadLabel42.Name = "RadLabel42"
        RadLabel42.Size = New Size(90, 18)
        RadLabel42.TabIndex = 38
        RadLabel42.Text = "Anti-Cloaking"
        'lblShipAntiCloakingEnergy
        lblShipAntiCloakingEnergy.Location = New Point(265, 286)
        lblShipAntiCloakingEnergy.Name = "lblShipAntiCloakingEnergy"
        lblShipAntiCloakingEnergy.Size = New Size(60, 18)
        lblShipAntiCloakingEnergy.TabIndex = 39
        lblShipAntiCloakingEnergy.Text = "0"
        'grpPortResources
        grpPortResources.Controls.Add(RadLabel43)
        grpPortResources.Controls.Add(lblPortName)
        grpPortResources.Controls.Add(pbPortSmall)
        grpPortResources.Controls.Add(RadLabel24)
        grpPortResources.Controls.Add(RadLabel3)
        grpPortResources.Controls.Add(RadLabel2)
        grpPortResources.Controls.Add(RadLabel7)
        grpPortResources.Controls.Add(RadSeparator5)
        grpPortResources.Controls.Add(RadLabel4)
        grpPortResources.Controls.Add(lblPortWaterAmount)
        grpPortResources.Controls.Add(lblPortWaterValue)
        grpPortResources.Controls.Add(lblBridgePortBuySellWater)
        grpPortResources.Controls.Add(RadLabel22)
        grpPortResources.Controls.Add(lblPortCrystalAmount)
        grpPortResources.Controls.Add(lblPortCrystalValue)
        grpPortResources.Controls.Add(lblBridgePortBuySellCrystal)
        grpPortResources.Controls.Add(RadLabel20)
        grpPortResources.Controls.Add(lblPortMetalAmount)
        grpPortResources.Controls.Add(lblPortMetalValue)
        grpPortResources.Controls.Add(lblBridgePortBuySellMetal)
        grpPortResources.Controls.Add(RadLabel14)
        grpPortResources.Controls.Add(lblPortCarbonAmount)
        grpPortResources.Controls.Add(lblPortCarbonValue)
        grpPortResources.Controls.Add(lblBridgePortBuySellCarbon)
        grpPortResources.Controls.Add(RadLabel12)
        grpPortResources.Controls.Add(lblPortOxygenAmount)
        grpPortResources.Controls.Add(lblPortOxygenValue)
        grpPortResources.Controls.Add(lblBridgePortBuySellOxygen)
        grpPortResources.Controls.Add(RadLabel1)
        grpPortResources.Controls.Add(lblPortPowerAmount)
        grpPortResources.Controls.Add(lblPortPowerValue)
        grpPortResources.Controls.Add(lblBridgePortBuySellPower)
        grpPortResources.HeaderText = "Port Resources"
        grpPortResources.Location = New Point(760, 10)
        grpPortResources.Name = "grpPortResources"
        grpPortResources.Size = New Size(320, 250)
        grpPortResources.TabIndex = 14
        grpPortResources.Text = "Port Resources"
        'RadLabel43
        RadLabel43.Location = New Point(10, 25)
        RadLabel43.Name = "RadLabel43"
        RadLabel43.Size = New Size(35, 18)
        RadLabel43.TabIndex = 0
        RadLabel43.Text = "Port"
        'lblPortName
        lblPortName.AutoSize = False
        lblPortName.Location = New Point(50, 25)
        lblPortName.Name = "lblPortName"
        lblPortName.Size = New Size(225, 18)
        lblPortName.TabIndex = 1
        lblPortName.Text = "--"
        'pbPortSmall
        pbPortSmall.Location = New Point(280, 20)
        pbPortSmall.Name = "pbPortSmall"
        pbPortSmall.Size = New Size(30, 30)
        pbPortSmall.TabIndex = 2
        'RadLabel24
        RadLabel24.Location = New Point(10, 55)
        RadLabel24.Name = "RadLabel24"
        RadLabel24.Size = New Size(65, 18)
        RadLabel24.TabIndex = 3
        RadLabel24.Text = "Resource"
        'RadLabel3
        RadLabel3.Location = New Point(80, 55)
        RadLabel3.Name = "RadLabel3"
        RadLabel3.Size = New Size(65, 18)
        RadLabel3.TabIndex = 4
        RadLabel3.Text = "Amount"
        'RadLabel2
        RadLabel2.Location = New Point(160, 55)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(65, 18)
        RadLabel2.TabIndex = 5
        RadLabel2.Text = "Price"
        'RadLabel7
        RadLabel7.Location = New Point(230, 55)
        RadLabel7.Name = "RadLabel7"
        RadLabel7.Size = New Size(65, 18)
        RadLabel7.TabIndex = 6
        RadLabel7.Text = "Buy/Sell"
        'RadSeparator5
        RadSeparator5.Location = New Point(10, 75)
        RadSeparator5.Name = "RadSeparator5"
        RadSeparator5.Size = New Size(300, 10)
        RadSeparator5.TabIndex = 7
        'RadLabel4
        RadLabel4.Location = New Point(10, 88)
        RadLabel4.Name = "RadLabel4"
        RadLabel4.Size = New Size(65, 18)
        RadLabel4.TabIndex = 8
        RadLabel4.Text = "Water"
        'lblPortWaterAmount
        lblPortWaterAmount.Location = New Point(80, 88)
        lblPortWaterAmount.Name = "lblPortWaterAmount"
        lblPortWaterAmount.Size = New Size(75, 18)
        lblPortWaterAmount.TabIndex = 9
        lblPortWaterAmount.Text = "0"
        'lblPortWaterValue
        lblPortWaterValue.Location = New Point(160, 88)
        lblPortWaterValue.Name = "lblPortWaterValue"
        lblPortWaterValue.Size = New Size(65, 18)
        lblPortWaterValue.TabIndex = 10
        lblPortWaterValue.Text = "0"
        'lblBridgePortBuySellWater
        lblBridgePortBuySellWater.Location = New Point(230, 88)
        lblBridgePortBuySellWater.Name = "lblBridgePortBuySellWater"
        lblBridgePortBuySellWater.Size = New Size(75, 18)
        lblBridgePortBuySellWater.TabIndex = 11
        lblBridgePortBuySellWater.Text = "--"
        'RadLabel22
        RadLabel22.Location = New Point(10, 112)
        RadLabel22.Name = "RadLabel22"
        RadLabel22.Size = New Size(65, 18)
        RadLabel22.TabIndex = 12
        RadLabel22.Text = "Crystal"
        'lblPortCrystalAmount
        lblPortCrystalAmount.Location = New Point(80, 112)
        lblPortCrystalAmount.Name = "lblPortCrystalAmount"
        lblPortCrystalAmount.Size = New Size(75, 18)
        lblPortCrystalAmount.TabIndex = 13
        lblPortCrystalAmount.Text = "0"
        'lblPortCrystalValue
        lblPortCrystalValue.Location = New Point(160, 112)
        lblPortCrystalValue.Name = "lblPortCrystalValue"
        lblPortCrystalValue.Size = New Size(65, 18)
        lblPortCrystalValue.TabIndex = 14
        lblPortCrystalValue.Text = "0"
        'lblBridgePortBuySellCrystal
        lblBridgePortBuySellCrystal.Location = New Point(230, 112)
        lblBridgePortBuySellCrystal.Name = "lblBridgePortBuySellCrystal"
        lblBridgePortBuySellCrystal.Size = New Size(75, 18)
        lblBridgePortBuySellCrystal.TabIndex = 15
        lblBridgePortBuySellCrystal.Text = "--"
        'RadLabel20
        RadLabel20.Location = New Point(10, 136)
        RadLabel20.Name = "RadLabel20"
        RadLabel20.Size = New Size(65, 18)
        RadLabel20.TabIndex = 16
        RadLabel20.Text = "Metal"
        'lblPortMetalAmount
        lblPortMetalAmount.Location = New Point(80, 136)
        lblPortMetalAmount.Name = "lblPortMetalAmount"
        lblPortMetalAmount.Size = New Size(75, 18)
        lblPortMetalAmount.TabIndex = 17
        lblPortMetalAmount.Text = "0"
        'lblPortMetalValue
        lblPortMetalValue.Location = New Point(160, 136)
        lblPortMetalValue.Name = "lblPortMetalValue"
        lblPortMetalValue.Size = New Size(65, 18)
        lblPortMetalValue.TabIndex = 18
        lblPortMetalValue.Text = "0"
        'lblBridgePortBuySellMetal
        lblBridgePortBuySellMetal.Location = New Point(230, 136)
        lblBridgePortBuySellMetal.Name = "lblBridgePortBuySellMetal"
        lblBridgePortBuySellMetal.Size = New Size(75, 18)
        lblBridgePortBuySellMetal.TabIndex = 19
        lblBridgePortBuySellMetal.Text = "--"
        'RadLabel14
        RadLabel14.Location = New Point(10, 160)
        RadLabel14.Name = "RadLabel14"
        RadLabel14.Size = New Size(65, 18)
        RadLabel14.TabIndex = 20
        RadLabel14.Text = "Carbon"
        'lblPortCarbonAmount
        lblPortCarbonAmount.Location = New Point(80, 160)
        lblPortCarbonAmount.Name = "lblPortCarbonAmount"
        lblPortCarbonAmount.Size = New Size(75, 18)
        lblPortCarbonAmount.TabIndex = 21
        lblPortCarbonAmount.Text = "0"
        'lblPortCarbonValue
        lblPortCarbonValue.Location = New Point(160, 160)
        lblPortCarbonValue.Name = "lblPortCarbonValue"
        lblPortCarbonValue.Size = New Size(65, 18)
        lblPortCarbonValue.TabIndex = 22
        lblPortCarbonValue.Text = "0"
        'lblBridgePortBuySellCarbon
        lblBridgePortBuySellCarbon.Location = New Point(230, 160)
        lblBridgePortBuySellCarbon.Name = "lblBridgePortBuySellCarbon"
        lblBridgePortBuySellCarbon.Size = New Size(75, 18)
        lblBridgePortBuySellCarbon.TabIndex = 23
        lblBridgePortBuySellCarbon.Text = "--"
        'RadLabel12
        RadLabel12.Location = New Point(10, 184)
        RadLabel12.Name = "RadLabel12"
        RadLabel12.Size = New Size(65, 18)
        RadLabel12.TabIndex = 24
        RadLabel12.Text = "Oxygen"
        'lblPortOxygenAmount
        lblPortOxygenAmount.Location = New Point(80, 184)
        lblPortOxygenAmount.Name = "lblPortOxygenAmount"
        lblPortOxygenAmount.Size = New Size(75, 18)
        lblPortOxygenAmount.TabIndex = 25
        lblPortOxygenAmount.Text = "0"
        'lblPortOxygenValue
        lblPortOxygenValue.Location = New Point(160, 184)
        lblPortOxygenValue.Name = "lblPortOxygenValue"
        lblPortOxygenValue.Size = New Size(65, 18)
        lblPortOxygenValue.TabIndex = 26
        lblPortOxygenValue.Text = "0"
        'lblBridgePortBuySellOxygen
        lblBridgePortBuySellOxygen.Location = New Point(230, 184)
        lblBridgePortBuySellOxygen.Name = "lblBridgePortBuySellOxygen"
        lblBridgePortBuySellOxygen.Size = New Size(75, 18)
        lblBridgePortBuySellOxygen.TabIndex = 27
        lblBridgePortBuySellOxygen.Text = "--"
        'RadLabel1
        RadLabel1.Location = New Point(10, 208)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(65, 18)
        RadLabel1.TabIndex = 28
        RadLabel1.Text = "Power"
        'lblPortPowerAmount
        lblPortPowerAmount.Location = New Point(80, 208)
        lblPortPowerAmount.Name = "lblPortPowerAmount"
        lblPortPowerAmount.Size = New Size(75, 18)
        lblPortPowerAmount.TabIndex = 29
        lblPortPowerAmount.Text = "0"
        'lblPortPowerValue
        lblPortPowerValue.Location = New Point(160, 208)
        lblPortPowerValue.Name = "lblPortPowerValue"
        lblPortPowerValue.Size = New Size(65, 18)
        lblPortPowerValue.TabIndex = 30
        lblPortPowerValue.Text = "0"
        'lblBridgePortBuySellPower
        lblBridgePortBuySellPower.Location = New Point(230, 208)
        lblBridgePortBuySellPower.Name = "lblBridgePortBuySellPower"
        lblBridgePortBuySellPower.Size = New Size(75, 18)
        lblBridgePortBuySellPower.TabIndex = 31
        lblBridgePortBuySellPower.Text = "--"
        'pbForwardBayFrame
        pbForwardBayFrame.Location = New Point(760, 270)
        pbForwardBayFrame.Name = "pbForwardBayFrame"
        pbForwardBayFrame.Size = New Size(40, 40)
        pbForwardBayFrame.TabIndex = 15
        'RadPictureBox1
        RadPictureBox1.Location = New Point(810, 270)
        RadPictureBox1.Name = "RadPictureBox1"
        RadPictureBox1.Size = New Size(40, 40)
        RadPictureBox1.TabIndex = 16
        'RadLabel65
        RadLabel65.Location = New Point(10, 385)
        RadLabel65.Name = "RadLabel65"
        RadLabel65.Size = New Size(100, 18)
        RadLabel65.TabIndex = 17
        RadLabel65.Text = "Activity Log"
        'gridActivityLog
        GridViewTextBoxColumn1.HeaderText = "Id"
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "id"
        GridViewTextBoxColumn2.HeaderText = "Log Type"
        GridViewTextBoxColumn2.IsVisible = False
        GridViewTextBoxColumn2.Name = "logType"
        GridViewTextBoxColumn3.HeaderText = "Message"
        GridViewTextBoxColumn3.IsVisible = False
        GridViewTextBoxColumn3.Name = "Message"
        GridViewTextBoxColumn4.HeaderText = "Date"
        GridViewTextBoxColumn4.Name = "date"
        GridViewTextBoxColumn4.Width = 150
        GridViewTextBoxColumn5.HeaderText = "Status"
        GridViewTextBoxColumn5.IsVisible = False
        GridViewTextBoxColumn5.Name = "Status"
        GridViewTextBoxColumn6.HeaderText = "Message"
        GridViewTextBoxColumn6.Name = "markup"
        GridViewTextBoxColumn6.Width = 800
        gridActivityLog.BackColor = Color.FromArgb(13, 28, 42)
        gridActivityLog.ForeColor = Color.FromArgb(241, 241, 241)
        gridActivityLog.Location = New Point(10, 405)
        gridActivityLog.MasterTemplate.AllowAddNewRow = False
        gridActivityLog.MasterTemplate.AllowDeleteRow = False
        gridActivityLog.MasterTemplate.AllowEditRow = False
        gridActivityLog.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        gridActivityLog.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4, GridViewTextBoxColumn5, GridViewTextBoxColumn6})
        gridActivityLog.MasterTemplate.EnableGrouping = False
        gridActivityLog.MasterTemplate.ShowRowHeaderColumn = False
        gridActivityLog.MasterTemplate.ViewDefinition = TableViewDefinition1
        gridActivityLog.Name = "gridActivityLog"
        gridActivityLog.ReadOnly = True
        gridActivityLog.Size = New Size(1000, 175)
        gridActivityLog.TabIndex = 18
        'btnBridgeClearActivityLog
        btnBridgeClearActivityLog.Location = New Point(1015, 405)
        btnBridgeClearActivityLog.Name = "btnBridgeClearActivityLog"
        btnBridgeClearActivityLog.Size = New Size(65, 24)
        btnBridgeClearActivityLog.TabIndex = 19
        btnBridgeClearActivityLog.Text = "Clear"
        'pvShipComputer
        pvShipComputer.Location = New Point(5, 5)
        pvShipComputer.Name = "pvShipComputer"
        pvShipComputer.Pages.Add(pvpShipsLog)
        pvShipComputer.Pages.Add(pvpGalacticNewspaper)
        pvShipComputer.Pages.Add(pvpDeviceConfiguration)
        pvShipComputer.Pages.Add(pvpDeviceInformation)
        pvShipComputer.Pages.Add(pvpRemoteSectorScan)
        pvShipComputer.Pages.Add(pvpSubspaceRadio)
        pvShipComputer.Pages.Add(pvpRequestTow)
        pvShipComputer.Pages.Add(pvpMakeAmends)
        pvShipComputer.Pages.Add(pvpSelfDestruct)
        pvShipComputer.SelectedPage = pvpShipsLog
        pvShipComputer.Size = New Size(1070, 580)
        pvShipComputer.TabIndex = 0
        'pvpShipsLog
        pvpShipsLog.Controls.Add(txtShipsLog)
        pvpShipsLog.Controls.Add(btnShipsLogRefresh)
        pvpShipsLog.Name = "pvpShipsLog"
        pvpShipsLog.Text = "Ship's Log"
        'pvpGalacticNewspaper
        pvpGalacticNewspaper.Controls.Add(txtNews)
        pvpGalacticNewspaper.Controls.Add(btnNewsRefresh)
        pvpGalacticNewspaper.Name = "pvpGalacticNewspaper"
        pvpGalacticNewspaper.Text = "Galactic Newspaper"
        'pvpDeviceConfiguration
        pvpDeviceConfiguration.Controls.Add(RadLabel68)
        pvpDeviceConfiguration.Controls.Add(gridShipDevices)
        pvpDeviceConfiguration.Controls.Add(RadLabel74)
        pvpDeviceConfiguration.Controls.Add(RadLabel72)
        pvpDeviceConfiguration.Controls.Add(lvDeviceBays)
        pvpDeviceConfiguration.Controls.Add(RadLabel73)
        pvpDeviceConfiguration.Controls.Add(gridDeviceBay)
        pvpDeviceConfiguration.Controls.Add(grpShipDevicesDeviceDesc)
        pvpDeviceConfiguration.Controls.Add(btnShipComputerJettisonDevice)
        pvpDeviceConfiguration.Controls.Add(btnRepairDevice)
        pvpDeviceConfiguration.Name = "pvpDeviceConfiguration"
        pvpDeviceConfiguration.Text = "Device Configuration"
        'pvpDeviceInformation
        pvpDeviceInformation.Controls.Add(txtButtonTest)
        pvpDeviceInformation.Controls.Add(btnCreateTemplate)
        pvpDeviceInformation.Name = "pvpDeviceInformation"
        pvpDeviceInformation.Text = "Device Information"
        'pvpRemoteSectorScan
        pvpRemoteSectorScan.Name = "pvpRemoteSectorScan"
        pvpRemoteSectorScan.Text = "Remote Sector Scan"
        'pvpSubspaceRadio
        pvpSubspaceRadio.Controls.Add(RadButton4)
        pvpSubspaceRadio.Name = "pvpSubspaceRadio"
        pvpSubspaceRadio.Text = "Subspace Radio"
        'pvpRequestTow
        pvpRequestTow.Controls.Add(RadLabel76)
        pvpRequestTow.Controls.Add(chkRequestTowSignature)
        pvpRequestTow.Controls.Add(btnRequestTow)
        pvpRequestTow.Name = "pvpRequestTow"
        pvpRequestTow.Text = "Request Tow"
        'pvpMakeAmends
        pvpMakeAmends.Controls.Add(RadButton6)
        pvpMakeAmends.Name = "pvpMakeAmends"
        pvpMakeAmends.Text = "Make Amends"
        'pvpSelfDestruct
        pvpSelfDestruct.Controls.Add(RadButton3)
        pvpSelfDestruct.Name = "pvpSelfDestruct"
        pvpSelfDestruct.Text = "Self Destruct"
        'txtShipsLog
        txtShipsLog.AutoSize = False
        txtShipsLog.Location = New Point(10, 10)
        txtShipsLog.Multiline = True
        txtShipsLog.Name = "txtShipsLog"
        txtShipsLog.ReadOnly = True
        txtShipsLog.Size = New Size(950, 500)
        txtShipsLog.TabIndex = 0
        'btnShipsLogRefresh
        btnShipsLogRefresh.Location = New Point(970, 10)
        btnShipsLogRefresh.Name = "btnShipsLogRefresh"
        btnShipsLogRefresh.Size = New Size(80, 24)
        btnShipsLogRefresh.TabIndex = 1
        btnShipsLogRefresh.Text = "Refresh"
        'txtNews
        txtNews.AutoSize = False
        txtNews.Location = New Point(10, 10)
        txtNews.Multiline = True
        txtNews.Name = "txtNews"
        txtNews.ReadOnly = True
        txtNews.Size = New Size(950, 500)
        txtNews.TabIndex = 0
        'btnNewsRefresh
        btnNewsRefresh.Location = New Point(970, 10)
        btnNewsRefresh.Name = "btnNewsRefresh"
        btnNewsRefresh.Size = New Size(80, 24)
        btnNewsRefresh.TabIndex = 1
        btnNewsRefresh.Text = "Refresh"
        'RadLabel68
        RadLabel68.Location = New Point(10, 8)
        RadLabel68.Name = "RadLabel68"
        RadLabel68.Size = New Size(100, 18)
        RadLabel68.TabIndex = 0
        RadLabel68.Text = "Ship Devices"
        'gridShipDevices
        GridViewTextBoxColumn7.HeaderText = "Ship Device Id"
        GridViewTextBoxColumn7.IsVisible = False
        GridViewTextBoxColumn7.Name = "ShipDeviceId"
        GridViewTextBoxColumn7.ReadOnly = True
        GridViewTextBoxColumn8.HeaderText = "Device Id"
        GridViewTextBoxColumn8.IsVisible = False
        GridViewTextBoxColumn8.Name = "DeviceId"
        GridViewTextBoxColumn8.ReadOnly = True
        GridViewTextBoxColumn9.HeaderText = "Name"
        GridViewTextBoxColumn9.Name = "Name"
        GridViewTextBoxColumn9.ReadOnly = True
        GridViewTextBoxColumn9.Width = 220
        GridViewTextBoxColumn10.HeaderText = "Type"
        GridViewTextBoxColumn10.Name = "DeviceType"
        GridViewTextBoxColumn10.ReadOnly = True
        GridViewTextBoxColumn10.Width = 140
        GridViewTextBoxColumn11.HeaderText = "Status"
        GridViewTextBoxColumn11.Name = "Status"
        GridViewTextBoxColumn11.ReadOnly = True
        GridViewTextBoxColumn11.Width = 120
        GridViewTextBoxColumn12.HeaderText = "Damage"
        GridViewTextBoxColumn12.Name = "Damage"
        GridViewTextBoxColumn12.ReadOnly = True
        GridViewTextBoxColumn12.Width = 80
        GridViewDataColumn13.HeaderText = "Bay"
        GridViewDataColumn13.Name = "BayId"
        GridViewDataColumn13.Width = 60
        GridViewTextBoxColumn14.HeaderText = "Description"
        GridViewTextBoxColumn14.IsVisible = False
        GridViewTextBoxColumn14.Name = "Description"
        GridViewTextBoxColumn14.ReadOnly = True
        gridShipDevices.Location = New Point(10, 28)
        gridShipDevices.MasterTemplate.AllowAddNewRow = False
        gridShipDevices.MasterTemplate.AllowDeleteRow = False
        gridShipDevices.MasterTemplate.AllowEditRow = True
        gridShipDevices.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        gridShipDevices.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn7, GridViewTextBoxColumn8, GridViewTextBoxColumn9, GridViewTextBoxColumn10, GridViewTextBoxColumn11, GridViewTextBoxColumn12, GridViewDataColumn13, GridViewTextBoxColumn14})
        gridShipDevices.MasterTemplate.EnableGrouping = False
        gridShipDevices.MasterTemplate.ShowRowHeaderColumn = False
        gridShipDevices.MasterTemplate.ViewDefinition = TableViewDefinition2
        gridShipDevices.Name = "gridShipDevices"
        gridShipDevices.Size = New Size(700, 250)
        gridShipDevices.TabIndex = 1
        'RadLabel74
        RadLabel74.Location = New Point(10, 283)
        RadLabel74.Name = "RadLabel74"
        RadLabel74.Size = New Size(400, 18)
        RadLabel74.TabIndex = 2
        RadLabel74.Text = "Type a bay number in the Bay column to move a device to that bay."
        'RadLabel72
        RadLabel72.Location = New Point(10, 308)
        RadLabel72.Name = "RadLabel72"
        RadLabel72.Size = New Size(100, 18)
        RadLabel72.TabIndex = 3
        RadLabel72.Text = "Device Bays"
        'lvDeviceBays
        lvDeviceBays.Location = New Point(10, 328)
        lvDeviceBays.Name = "lvDeviceBays"
        lvDeviceBays.Size = New Size(160, 180)
        lvDeviceBays.TabIndex = 4
        'RadLabel73
        RadLabel73.Location = New Point(180, 308)
        RadLabel73.Name = "RadLabel73"
        RadLabel73.Size = New Size(150, 18)
        RadLabel73.TabIndex = 5
        RadLabel73.Text = "Devices in Active Bay"
        'gridDeviceBay
        GridViewTextBoxColumn15.HeaderText = "Ship Device Id"
        GridViewTextBoxColumn15.IsVisible = False
        GridViewTextBoxColumn15.Name = "ShipDeviceId"
        GridViewTextBoxColumn16.HeaderText = "Name"
        GridViewTextBoxColumn16.Name = "Name"
        GridViewTextBoxColumn16.Width = 220
        GridViewTextBoxColumn17.HeaderText = "Type"
        GridViewTextBoxColumn17.Name = "DeviceType"
        GridViewTextBoxColumn17.Width = 140
        GridViewTextBoxColumn18.HeaderText = "Status"
        GridViewTextBoxColumn18.Name = "Status"
        GridViewTextBoxColumn18.Width = 120
        GridViewTextBoxColumn19.HeaderText = "Description"
        GridViewTextBoxColumn19.IsVisible = False
        GridViewTextBoxColumn19.Name = "Description"
        gridDeviceBay.Location = New Point(180, 328)
        gridDeviceBay.MasterTemplate.AllowAddNewRow = False
        gridDeviceBay.MasterTemplate.AllowDeleteRow = False
        gridDeviceBay.MasterTemplate.AllowEditRow = False
        gridDeviceBay.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        gridDeviceBay.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn15, GridViewTextBoxColumn16, GridViewTextBoxColumn17, GridViewTextBoxColumn18, GridViewTextBoxColumn19})
        gridDeviceBay.MasterTemplate.EnableGrouping = False
        gridDeviceBay.MasterTemplate.ShowRowHeaderColumn = False
        gridDeviceBay.MasterTemplate.ViewDefinition = TableViewDefinition3
        gridDeviceBay.Name = "gridDeviceBay"
        gridDeviceBay.ReadOnly = True
        gridDeviceBay.Size = New Size(530, 180)
        gridDeviceBay.TabIndex = 6
        'grpShipDevicesDeviceDesc
        grpShipDevicesDeviceDesc.Controls.Add(lblShipDevicesDeviceDesc)
        grpShipDevicesDeviceDesc.HeaderText = "Device Description"
        grpShipDevicesDeviceDesc.Location = New Point(720, 28)
        grpShipDevicesDeviceDesc.Name = "grpShipDevicesDeviceDesc"
        grpShipDevicesDeviceDesc.Size = New Size(330, 220)
        grpShipDevicesDeviceDesc.TabIndex = 7
        grpShipDevicesDeviceDesc.Text = "Device Description"
        'lblShipDevicesDeviceDesc
        lblShipDevicesDeviceDesc.AutoSize = False
        lblShipDevicesDeviceDesc.Location = New Point(10, 25)
        lblShipDevicesDeviceDesc.Name = "lblShipDevicesDeviceDesc"
        lblShipDevicesDeviceDesc.Size = New Size(310, 185)
        lblShipDevicesDeviceDesc.TabIndex = 0
        lblShipDevicesDeviceDesc.Text = ""
        'btnShipComputerJettisonDevice
        btnShipComputerJettisonDevice.Location = New Point(720, 258)
        btnShipComputerJettisonDevice.Name = "btnShipComputerJettisonDevice"
        btnShipComputerJettisonDevice.Size = New Size(130, 24)
        btnShipComputerJettisonDevice.TabIndex = 8
        btnShipComputerJettisonDevice.Text = "Jettison Device"
        'btnRepairDevice
        btnRepairDevice.Location = New Point(860, 258)
        btnRepairDevice.Name = "btnRepairDevice"
        btnRepairDevice.Size = New Size(130, 24)
        btnRepairDevice.TabIndex = 9
        btnRepairDevice.Text = "Repair Device"
        'txtButtonTest
        txtButtonTest.Location = New Point(10, 10)
        txtButtonTest.Name = "txtButtonTest"
        txtButtonTest.Size = New Size(120, 24)
        txtButtonTest.TabIndex = 0
        txtButtonTest.Text = "Test"
        'btnCreateTemplate
        btnCreateTemplate.Location = New Point(140, 10)
        btnCreateTemplate.Name = "btnCreateTemplate"
        btnCreateTemplate.Size = New Size(120, 24)
        btnCreateTemplate.TabIndex = 1
        btnCreateTemplate.Text = "Create Template"
        'RadLabel76
        RadLabel76.AutoSize = False
        RadLabel76.Location = New Point(10, 10)
        RadLabel76.Name = "RadLabel76"
        RadLabel76.Size = New Size(600, 40)
        RadLabel76.TabIndex = 0
        RadLabel76.Text = "Stranded? A tow ship will take your ship to the nearest port. The towing fee is taken from your credits."
        'chkRequestTowSignature
        chkRequestTowSignature.Location = New Point(10, 60)
        chkRequestTowSignature.Name = "chkRequestTowSignature"
        chkRequestTowSignature.Size = New Size(300, 18)
        chkRequestTowSignature.TabIndex = 1
        chkRequestTowSignature.Text = "I agree to pay the towing fee"
        'btnRequestTow
        btnRequestTow.Location = New Point(10, 90)
        btnRequestTow.Name = "btnRequestTow"
        btnRequestTow.Size = New Size(120, 24)
        btnRequestTow.TabIndex = 2
        btnRequestTow.Text = "Request Tow"
        'RadButton6
        RadButton6.Enabled = False
        RadButton6.Location = New Point(10, 10)
        RadButton6.Name = "RadButton6"
        RadButton6.Size = New Size(120, 24)
        RadButton6.TabIndex = 0
        RadButton6.Text = "Make Amends"
        'RadButton4
        RadButton4.Enabled = False
        RadButton4.Location = New Point(10, 10)
        RadButton4.Name = "RadButton4"
        RadButton4.Size = New Size(120, 24)
        RadButton4.TabIndex = 0
        RadButton4.Text = "Send"
        'RadButton3
        RadButton3.Enabled = False
        RadButton3.Location = New Point(10, 10)
        RadButton3.Name = "RadButton3"
        RadButton3.Size = New Size(120, 24)
        RadButton3.TabIndex = 0
        RadButton3.Text = "Self Destruct"
        'RadLabel78
        RadLabel78.AutoSize = False
        RadLabel78.Location = New Point(10, 10)
        RadLabel78.Name = "RadLabel78"
        RadLabel78.Size = New Size(700, 40)
        RadLabel78.TabIndex = 0
        RadLabel78.Text = "Welcome to Starbase Prime. Captains without a ship may apply here for a warship loan."
        'btnSBPApplyForWarship
        btnSBPApplyForWarship.Location = New Point(10, 55)
        btnSBPApplyForWarship.Name = "btnSBPApplyForWarship"
        btnSBPApplyForWarship.Size = New Size(150, 24)
        btnSBPApplyForWarship.TabIndex = 1
        btnSBPApplyForWarship.Text = "Apply for Warship"
        'RadSeparator7
        RadSeparator7.Location = New Point(10, 88)
        RadSeparator7.Name = "RadSeparator7"
        RadSeparator7.Size = New Size(700, 10)
        RadSeparator7.TabIndex = 2
        'RadLabel77
        RadLabel77.Location = New Point(10, 100)
        RadLabel77.Name = "RadLabel77"
        RadLabel77.Size = New Size(150, 18)
        RadLabel77.TabIndex = 3
        RadLabel77.Text = "Warship Rankings"
        'gridWarshipList
        GridViewTextBoxColumn20.HeaderText = "Id"
        GridViewTextBoxColumn20.IsVisible = False
        GridViewTextBoxColumn20.Name = "Id"
        GridViewTextBoxColumn21.HeaderText = "Ship Name"
        GridViewTextBoxColumn21.Name = "ShipName"
        GridViewTextBoxColumn21.Width = 400
        GridViewTextBoxColumn22.HeaderText = "Networth"
        GridViewTextBoxColumn22.Name = "Networth"
        GridViewTextBoxColumn22.Width = 200
        gridWarshipList.Location = New Point(10, 120)
        gridWarshipList.MasterTemplate.AllowAddNewRow = False
        gridWarshipList.MasterTemplate.AllowDeleteRow = False
        gridWarshipList.MasterTemplate.AllowEditRow = False
        gridWarshipList.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        gridWarshipList.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn20, GridViewTextBoxColumn21, GridViewTextBoxColumn22})
        gridWarshipList.MasterTemplate.EnableGrouping = False
        gridWarshipList.MasterTemplate.ShowRowHeaderColumn = False
        gridWarshipList.MasterTemplate.ViewDefinition = TableViewDefinition4
        gridWarshipList.Name = "gridWarshipList"
        gridWarshipList.ReadOnly = True
        gridWarshipList.Size = New Size(700, 450)
        gridWarshipList.TabIndex = 4
        'frmMain
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1090, 662)
        Controls.Add(pvMain)
        Controls.Add(mnuMain)
        Name = "frmMain"
        StartPosition = FormStartPosition.CenterScreen
        Text = "TradeRealms"
        CType(mnuMain, ComponentModel.ISupportInitialize).EndInit()
        CType(pvMain, ComponentModel.ISupportInitialize).EndInit()
        pvMain.ResumeLayout(False)
        pvpBridge.ResumeLayout(False)
        pvpBridge.PerformLayout()
        pvpShipsComputer.ResumeLayout(False)
        pvpShipsComputer.PerformLayout()
        pvpStarbasePrime.ResumeLayout(False)
        pvpStarbasePrime.PerformLayout()
        CType(grpHelm, ComponentModel.ISupportInitialize).EndInit()
        grpHelm.ResumeLayout(False)
        grpHelm.PerformLayout()
        CType(RadLabel6, ComponentModel.ISupportInitialize).EndInit()
        CType(rdoHelmWarp1, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelmWarp1, ComponentModel.ISupportInitialize).EndInit()
        CType(rdoHelmWarp2, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelmWarp2, ComponentModel.ISupportInitialize).EndInit()
        CType(rdoHelmWarp3, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelmWarp3, ComponentModel.ISupportInitialize).EndInit()
        CType(rdoHelmWarp4, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelmWarp4, ComponentModel.ISupportInitialize).EndInit()
        CType(rdoHelmWarp5, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelmWarp5, ComponentModel.ISupportInitialize).EndInit()
        CType(rdoHelmWarp6, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelmWarp6, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel64, ComponentModel.ISupportInitialize).EndInit()
        CType(rdoHelmWarpCurrent, ComponentModel.ISupportInitialize).EndInit()
        CType(btnHelmWarpCurrent, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel47, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator6, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel63, ComponentModel.ISupportInitialize).EndInit()
        CType(lblHelmPort, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel58, ComponentModel.ISupportInitialize).EndInit()
        CType(lblHelmPlanet, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel57, ComponentModel.ISupportInitialize).EndInit()
        CType(lblHelmDrones, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel56, ComponentModel.ISupportInitialize).EndInit()
        CType(lblHelmMines, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel55, ComponentModel.ISupportInitialize).EndInit()
        CType(lblHelmShips, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator4, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel8, ComponentModel.ISupportInitialize).EndInit()
        CType(btnOverSpaceUp, ComponentModel.ISupportInitialize).EndInit()
        CType(btnOverSpaceDown, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel9, ComponentModel.ISupportInitialize).EndInit()
        CType(picHelmFrame, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBridgeScanSectors, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBridgeRescanSector, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBridgeDockAtPort, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBridgeLandOnPlanet, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBridgeAttackSector, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBridgeAttackShip, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator1, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel66, ComponentModel.ISupportInitialize).EndInit()
        CType(ddDeployItem, ComponentModel.ISupportInitialize).EndInit()
        CType(spnDeployAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(btnDeployItem, ComponentModel.ISupportInitialize).EndInit()
        CType(btnUndeployItem, ComponentModel.ISupportInitialize).EndInit()
        CType(grpCargo, ComponentModel.ISupportInitialize).EndInit()
        grpCargo.ResumeLayout(False)
        grpCargo.PerformLayout()
        CType(RadLabel25, ComponentModel.ISupportInitialize).EndInit()
        CType(pbCargoHolds, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel16, ComponentModel.ISupportInitialize).EndInit()
        CType(pbShipFuelGauge, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel5, ComponentModel.ISupportInitialize).EndInit()
        CType(lblCredits, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator2, ComponentModel.ISupportInitialize).EndInit()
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
        CType(RadLabel11, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPower, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator3, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel34, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipPlasmaWarps, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel27, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipFlashWarps, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel30, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipGateWarps, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel36, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipGenesisDevices, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel45, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipPlanetProbes, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel29, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipAttackDrones, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel33, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipHunterDrones, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel18, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipSectorMines, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel46, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipCloakingEnergy, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel42, ComponentModel.ISupportInitialize).EndInit()
        CType(lblShipAntiCloakingEnergy, ComponentModel.ISupportInitialize).EndInit()
        CType(grpPortResources, ComponentModel.ISupportInitialize).EndInit()
        grpPortResources.ResumeLayout(False)
        grpPortResources.PerformLayout()
        CType(RadLabel43, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortName, ComponentModel.ISupportInitialize).EndInit()
        CType(pbPortSmall, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel24, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel7, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator5, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel4, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortWaterAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortWaterValue, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel22, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortCrystalAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortCrystalValue, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel20, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortMetalAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortMetalValue, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel14, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortCarbonAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortCarbonValue, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel12, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortOxygenAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortOxygenValue, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortPowerAmount, ComponentModel.ISupportInitialize).EndInit()
        CType(lblPortPowerValue, ComponentModel.ISupportInitialize).EndInit()
        CType(pbForwardBayFrame, ComponentModel.ISupportInitialize).EndInit()
        CType(RadPictureBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel65, ComponentModel.ISupportInitialize).EndInit()
        CType(gridActivityLog.MasterTemplate, ComponentModel.ISupportInitialize).EndInit()
        CType(gridActivityLog, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBridgeClearActivityLog, ComponentModel.ISupportInitialize).EndInit()
        CType(pvShipComputer, ComponentModel.ISupportInitialize).EndInit()
        pvShipComputer.ResumeLayout(False)
        pvpShipsLog.ResumeLayout(False)
        pvpShipsLog.PerformLayout()
        pvpGalacticNewspaper.ResumeLayout(False)
        pvpGalacticNewspaper.PerformLayout()
        pvpDeviceConfiguration.ResumeLayout(False)
        pvpDeviceConfiguration.PerformLayout()
        pvpDeviceInformation.ResumeLayout(False)
        pvpDeviceInformation.PerformLayout()
        pvpRemoteSectorScan.ResumeLayout(False)
        pvpRemoteSectorScan.PerformLayout()
        pvpSubspaceRadio.ResumeLayout(False)
        pvpSubspaceRadio.PerformLayout()
        pvpRequestTow.ResumeLayout(False)
        pvpRequestTow.PerformLayout()
        pvpMakeAmends.ResumeLayout(False)
        pvpMakeAmends.PerformLayout()
        pvpSelfDestruct.ResumeLayout(False)
        pvpSelfDestruct.PerformLayout()
        CType(txtShipsLog, ComponentModel.ISupportInitialize).EndInit()
        CType(btnShipsLogRefresh, ComponentModel.ISupportInitialize).EndInit()
        CType(txtNews, ComponentModel.ISupportInitialize).EndInit()
        CType(btnNewsRefresh, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel68, ComponentModel.ISupportInitialize).EndInit()
        CType(gridShipDevices.MasterTemplate, ComponentModel.ISupportInitialize).EndInit()
        CType(gridShipDevices, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel74, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel72, ComponentModel.ISupportInitialize).EndInit()
        CType(lvDeviceBays, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel73, ComponentModel.ISupportInitialize).EndInit()
        CType(gridDeviceBay.MasterTemplate, ComponentModel.ISupportInitialize).EndInit()
        CType(gridDeviceBay, ComponentModel.ISupportInitialize).EndInit()
        CType(grpShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).EndInit()
        grpShipDevicesDeviceDesc.ResumeLayout(False)
        grpShipDevicesDeviceDesc.PerformLayout()
        CType(lblShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).EndInit()
        CType(btnShipComputerJettisonDevice, ComponentModel.ISupportInitialize).EndInit()
        CType(btnRepairDevice, ComponentModel.ISupportInitialize).EndInit()
        CType(txtButtonTest, ComponentModel.ISupportInitialize).EndInit()
        CType(btnCreateTemplate, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel76, ComponentModel.ISupportInitialize).EndInit()
        CType(chkRequestTowSignature, ComponentModel.ISupportInitialize).EndInit()
        CType(btnRequestTow, ComponentModel.ISupportInitialize).EndInit()
        CType(RadButton6, ComponentModel.ISupportInitialize).EndInit()
        CType(RadButton4, ComponentModel.ISupportInitialize).EndInit()
        CType(RadButton3, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel78, ComponentModel.ISupportInitialize).EndInit()
        CType(btnSBPApplyForWarship, ComponentModel.ISupportInitialize).EndInit()
        CType(RadSeparator7, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel77, ComponentModel.ISupportInitialize).EndInit()
        CType(gridWarshipList.MasterTemplate, ComponentModel.ISupportInitialize).EndInit()
        CType(gridWarshipList, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtButtonTest As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPower As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblOxygen As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel17 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCarbon As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel19 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblMetal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel21 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCrystal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel23 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblWater As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel25 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents miFile As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents miFileLogin As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents miFileLogout As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents miFileOptions As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents miFileExit As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents miHelp As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents rmiHelpAbout As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents mnuMain As Telerik.WinControls.UI.RadMenu
    Friend WithEvents miAccount As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents grpPortResources As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortPowerAmount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortOxygenAmount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortWaterAmount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortCarbonAmount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortCrystalAmount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel20 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel22 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortMetalAmount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortPowerValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortOxygenValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortCarbonValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortMetalValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortCrystalValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortWaterValue As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCredits As Telerik.WinControls.UI.RadLabel
    Friend WithEvents miFileViewLogFiles As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents grpCargo As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel36 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipGenesisDevices As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel42 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipAntiCloakingEnergy As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipPlanetProbes As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel45 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel46 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipCloakingEnergy As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel18 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipSectorMines As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipFlashWarps As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel27 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipAttackDrones As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel29 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel30 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipGateWarps As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipHunterDrones As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel33 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel34 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblShipPlasmaWarps As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel16 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pvMain As Telerik.WinControls.UI.RadPageView
    Friend WithEvents pvpStarbasePrime As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpShipsComputer As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpBridge As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadSeparator4 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents RadSeparator3 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents RadSeparator2 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel24 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSeparator5 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents lblBridgePortBuySellWater As Label
    Friend WithEvents lblBridgePortBuySellCarbon As Label
    Friend WithEvents lblBridgePortBuySellPower As Label
    Friend WithEvents lblBridgePortBuySellOxygen As Label
    Friend WithEvents lblBridgePortBuySellMetal As Label
    Friend WithEvents lblBridgePortBuySellCrystal As Label
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnHelmWarp6 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelmWarp5 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelmWarp4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelmWarp3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelmWarp2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelmWarp1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents rdoHelmWarpCurrent As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHelmWarp6 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHelmWarp5 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHelmWarp4 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHelmWarp3 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHelmWarp2 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents rdoHelmWarp1 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadButton6 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSBPApplyForWarship As Telerik.WinControls.UI.RadButton
    Friend WithEvents pvShipComputer As Telerik.WinControls.UI.RadPageView
    Friend WithEvents pvpShipsLog As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents btnShipsLogRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtShipsLog As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents pvpGalacticNewspaper As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpRemoteSectorScan As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpSelfDestruct As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpSubspaceRadio As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpDeviceInformation As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pvpMakeAmends As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents gridActivityLog As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnCreateTemplate As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNewsRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtNews As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents spnDeployAmount As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents ttMain As ToolTip
    Friend WithEvents ddDeployItem As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnHelmWarpCurrent As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel63 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel58 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel57 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel56 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel55 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel47 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHelmMines As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHelmDrones As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHelmShips As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHelmPlanet As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblHelmPort As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel64 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSeparator6 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents RadLabel65 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel66 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents pvpDeviceConfiguration As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadLabel68 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gridShipDevices As Telerik.WinControls.UI.RadGridView
    Friend WithEvents gridDeviceBay As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnBridgeClearActivityLog As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel72 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lvDeviceBays As Telerik.WinControls.UI.RadListView
    Friend WithEvents RadLabel73 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents grpShipDevicesDeviceDesc As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents lblShipDevicesDeviceDesc As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel74 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnShipComputerJettisonDevice As Telerik.WinControls.UI.RadButton
    Friend WithEvents pbShipFuelGauge As Telerik.WinControls.UI.RadProgressBar
    Friend WithEvents pbCargoHolds As Telerik.WinControls.UI.RadProgressBar
    Friend WithEvents picHelmFrame As Telerik.WinControls.UI.RadPictureBox
    Friend WithEvents grpHelm As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents pbForwardBayFrame As Telerik.WinControls.UI.RadPictureBox
    Friend WithEvents RadPictureBox1 As Telerik.WinControls.UI.RadPictureBox
    Friend WithEvents pbPortSmall As Telerik.WinControls.UI.RadPictureBox
    Friend WithEvents rmiHelpTRWebsite As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents rmiHelpSupport As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnBridgeScanSectors As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBridgeAttackShip As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBridgeAttackSector As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBridgeLandOnPlanet As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBridgeDockAtPort As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBridgeRescanSector As Telerik.WinControls.UI.RadButton
    Friend WithEvents ilHelmButtons As ImageList
    Friend WithEvents ilDeployButtons As ImageList
    Friend WithEvents btnUndeployItem As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnDeployItem As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadSeparator1 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents tmrRescanCurrentSector As System.Windows.Forms.Timer
    Friend WithEvents pvpRequestTow As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents btnRequestTow As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkRequestTowSignature As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel76 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel43 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblPortName As Telerik.WinControls.UI.RadLabel
    Friend WithEvents rmiHelpEULA As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents RadLabel77 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gridWarshipList As Telerik.WinControls.UI.RadGridView
    Friend WithEvents RadLabel78 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSeparator7 As Telerik.WinControls.UI.RadSeparator
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnOverSpaceUp As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOverSpaceDown As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnRepairDevice As Telerik.WinControls.UI.RadButton
End Class
