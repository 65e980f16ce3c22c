<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFleaMarket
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
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim ExpressionFormattingObject1 As Telerik.WinControls.UI.ExpressionFormattingObject = New Telerik.WinControls.UI.ExpressionFormattingObject()
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn6 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn7 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim ExpressionFormattingObject2 As Telerik.WinControls.UI.ExpressionFormattingObject = New Telerik.WinControls.UI.ExpressionFormattingObject()
        Dim GridViewTextBoxColumn8 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim ExpressionFormattingObject3 As Telerik.WinControls.UI.ExpressionFormattingObject = New Telerik.WinControls.UI.ExpressionFormattingObject()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFleaMarket))
        btnSellDevice = New Telerik.WinControls.UI.RadButton()
        btnBuyDevice = New Telerik.WinControls.UI.RadButton()
        gridFleaMarket = New Telerik.WinControls.UI.RadGridView()
        grpShipDevicesDeviceDesc = New Telerik.WinControls.UI.RadGroupBox()
        lblDeviceDesc = New Telerik.WinControls.UI.RadLabel()
        CType(btnSellDevice, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnBuyDevice, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridFleaMarket, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridFleaMarket.MasterTemplate, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).BeginInit()
        grpShipDevicesDeviceDesc.SuspendLayout()
        CType(lblDeviceDesc, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' btnSellDevice
        ' 
        btnSellDevice.Location = New Point(904, 242)
        btnSellDevice.Name = "btnSellDevice"
        btnSellDevice.Size = New Size(110, 24)
        btnSellDevice.TabIndex = 8
        btnSellDevice.Text = "Sell"
        btnSellDevice.Visible = False
        ' 
        ' btnBuyDevice
        ' 
        btnBuyDevice.Location = New Point(777, 242)
        btnBuyDevice.Name = "btnBuyDevice"
        btnBuyDevice.Size = New Size(110, 24)
        btnBuyDevice.TabIndex = 7
        btnBuyDevice.Text = "Buy Device"
        CType(btnBuyDevice.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "Buy Device"
        ' 
        ' gridFleaMarket
        ' 
        gridFleaMarket.AutoScroll = True
        gridFleaMarket.AutoSizeRows = True
        gridFleaMarket.BackColor = Color.White
        gridFleaMarket.Cursor = Cursors.Default
        gridFleaMarket.EnableHotTracking = False
        gridFleaMarket.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        gridFleaMarket.ForeColor = Color.Black
        gridFleaMarket.ImeMode = ImeMode.NoControl
        gridFleaMarket.Location = New Point(25, 12)
        ' 
        ' gridFleaMarket.MasterTemplate
        ' 
        gridFleaMarket.MasterTemplate.AllowAddNewRow = False
        gridFleaMarket.MasterTemplate.AllowColumnChooser = False
        gridFleaMarket.MasterTemplate.AllowColumnReorder = False
        gridFleaMarket.MasterTemplate.AllowDeleteRow = False
        gridFleaMarket.MasterTemplate.AllowDragToGroup = False
        gridFleaMarket.MasterTemplate.AllowEditRow = False
        gridFleaMarket.MasterTemplate.AllowSearchRow = True
        gridFleaMarket.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.HeaderText = "Id"
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "id"
        GridViewTextBoxColumn1.VisibleInColumnChooser = False
        GridViewTextBoxColumn1.Width = 39
        GridViewTextBoxColumn2.EnableExpressionEditor = False
        GridViewTextBoxColumn2.HeaderText = "Device Id"
        GridViewTextBoxColumn2.IsVisible = False
        GridViewTextBoxColumn2.Name = "DeviceId"
        GridViewTextBoxColumn2.VisibleInColumnChooser = False
        ExpressionFormattingObject1.CellBackColor = Color.Empty
        ExpressionFormattingObject1.CellForeColor = Color.FromArgb(CByte(203), CByte(199), CByte(14))
        ExpressionFormattingObject1.Expression = "true=true"
        ExpressionFormattingObject1.Name = "SetDeviceColor"
        ExpressionFormattingObject1.RowBackColor = Color.Empty
        ExpressionFormattingObject1.RowForeColor = Color.Empty
        GridViewTextBoxColumn3.ConditionalFormattingObjectList.Add(ExpressionFormattingObject1)
        GridViewTextBoxColumn3.EnableExpressionEditor = False
        GridViewTextBoxColumn3.HeaderText = "Device Name"
        GridViewTextBoxColumn3.MinWidth = 200
        GridViewTextBoxColumn3.Name = "tmDeviceName"
        GridViewTextBoxColumn3.Width = 208
        GridViewTextBoxColumn4.AllowFiltering = False
        GridViewTextBoxColumn4.EnableExpressionEditor = False
        GridViewTextBoxColumn4.HeaderText = "Device Type"
        GridViewTextBoxColumn4.MinWidth = 100
        GridViewTextBoxColumn4.Name = "tmDeviceType"
        GridViewTextBoxColumn4.Width = 122
        GridViewTextBoxColumn5.HeaderText = "In Stock"
        GridViewTextBoxColumn5.MaxWidth = 100
        GridViewTextBoxColumn5.MinWidth = 100
        GridViewTextBoxColumn5.Name = "inStock"
        GridViewTextBoxColumn5.Width = 100
        GridViewTextBoxColumn6.HeaderText = "Retail Cost"
        GridViewTextBoxColumn6.MaxWidth = 150
        GridViewTextBoxColumn6.MinWidth = 150
        GridViewTextBoxColumn6.Name = "retailCost"
        GridViewTextBoxColumn6.Width = 150
        GridViewTextBoxColumn7.AllowFiltering = False
        ExpressionFormattingObject2.CellBackColor = Color.Empty
        ExpressionFormattingObject2.CellForeColor = Color.FromArgb(CByte(150), CByte(206), CByte(214))
        ExpressionFormattingObject2.Expression = "true=true"
        ExpressionFormattingObject2.Name = "ForeColor"
        ExpressionFormattingObject2.RowBackColor = Color.Empty
        ExpressionFormattingObject2.RowForeColor = Color.Empty
        GridViewTextBoxColumn7.ConditionalFormattingObjectList.Add(ExpressionFormattingObject2)
        GridViewTextBoxColumn7.EnableExpressionEditor = False
        GridViewTextBoxColumn7.HeaderText = "Cost"
        GridViewTextBoxColumn7.MaxWidth = 150
        GridViewTextBoxColumn7.MinWidth = 150
        GridViewTextBoxColumn7.Name = "deviceCost"
        GridViewTextBoxColumn7.TextAlignment = ContentAlignment.MiddleCenter
        GridViewTextBoxColumn7.Width = 150
        ExpressionFormattingObject3.CellBackColor = Color.Empty
        ExpressionFormattingObject3.CellForeColor = Color.DarkGray
        ExpressionFormattingObject3.Expression = "true=true"
        ExpressionFormattingObject3.Name = "FontStyles"
        ExpressionFormattingObject3.RowBackColor = Color.Empty
        ExpressionFormattingObject3.RowForeColor = Color.Empty
        GridViewTextBoxColumn8.ConditionalFormattingObjectList.Add(ExpressionFormattingObject3)
        GridViewTextBoxColumn8.EnableExpressionEditor = False
        GridViewTextBoxColumn8.HeaderText = "Description"
        GridViewTextBoxColumn8.IsVisible = False
        GridViewTextBoxColumn8.MinWidth = 500
        GridViewTextBoxColumn8.Name = "deviceDescription"
        GridViewTextBoxColumn8.Width = 500
        GridViewTextBoxColumn8.WrapText = True
        gridFleaMarket.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4, GridViewTextBoxColumn5, GridViewTextBoxColumn6, GridViewTextBoxColumn7, GridViewTextBoxColumn8})
        gridFleaMarket.MasterTemplate.EnableAlternatingRowColor = True
        gridFleaMarket.MasterTemplate.EnableFiltering = True
        gridFleaMarket.MasterTemplate.EnableGrouping = False
        gridFleaMarket.MasterTemplate.ShowFilteringRow = False
        gridFleaMarket.MasterTemplate.ShowRowHeaderColumn = False
        gridFleaMarket.MasterTemplate.ViewDefinition = TableViewDefinition1
        gridFleaMarket.Name = "gridFleaMarket"
        gridFleaMarket.ReadOnly = True
        gridFleaMarket.RightToLeft = RightToLeft.No
        gridFleaMarket.Size = New Size(732, 511)
        gridFleaMarket.TabIndex = 6
        ' 
        ' grpShipDevicesDeviceDesc
        ' 
        grpShipDevicesDeviceDesc.AccessibleRole = AccessibleRole.Grouping
        grpShipDevicesDeviceDesc.Controls.Add(lblDeviceDesc)
        grpShipDevicesDeviceDesc.HeaderMargin = New Padding(1)
        grpShipDevicesDeviceDesc.HeaderText = "[ Device Description ]"
        grpShipDevicesDeviceDesc.Location = New Point(777, 12)
        grpShipDevicesDeviceDesc.Name = "grpShipDevicesDeviceDesc"
        grpShipDevicesDeviceDesc.Size = New Size(327, 208)
        grpShipDevicesDeviceDesc.TabIndex = 11
        grpShipDevicesDeviceDesc.Text = "[ Device Description ]"
        ' 
        ' lblDeviceDesc
        ' 
        lblDeviceDesc.AutoSize = False
        lblDeviceDesc.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblDeviceDesc.Location = New Point(15, 21)
        lblDeviceDesc.Name = "lblDeviceDesc"
        lblDeviceDesc.Size = New Size(295, 169)
        lblDeviceDesc.TabIndex = 0
        lblDeviceDesc.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' FrmFleaMarket
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1118, 547)
        Controls.Add(grpShipDevicesDeviceDesc)
        Controls.Add(btnSellDevice)
        Controls.Add(btnBuyDevice)
        Controls.Add(gridFleaMarket)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmFleaMarket"
        RootElement.ApplyShapeToControl = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Welcome to the Flea Market"
        CType(btnSellDevice, ComponentModel.ISupportInitialize).EndInit()
        CType(btnBuyDevice, ComponentModel.ISupportInitialize).EndInit()
        CType(gridFleaMarket.MasterTemplate, ComponentModel.ISupportInitialize).EndInit()
        CType(gridFleaMarket, ComponentModel.ISupportInitialize).EndInit()
        CType(grpShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).EndInit()
        grpShipDevicesDeviceDesc.ResumeLayout(False)
        CType(lblDeviceDesc, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents btnSellDevice As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBuyDevice As Telerik.WinControls.UI.RadButton
    Friend WithEvents gridFleaMarket As Telerik.WinControls.UI.RadGridView
    Friend WithEvents grpShipDevicesDeviceDesc As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents lblDeviceDesc As Telerik.WinControls.UI.RadLabel
End Class
