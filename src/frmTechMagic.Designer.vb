<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTechMagic
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridViewTextBoxColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim ExpressionFormattingObject1 As Telerik.WinControls.UI.ExpressionFormattingObject = New Telerik.WinControls.UI.ExpressionFormattingObject()
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim ExpressionFormattingObject2 As Telerik.WinControls.UI.ExpressionFormattingObject = New Telerik.WinControls.UI.ExpressionFormattingObject()
        Dim GridViewTextBoxColumn4 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn5 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim ExpressionFormattingObject3 As Telerik.WinControls.UI.ExpressionFormattingObject = New Telerik.WinControls.UI.ExpressionFormattingObject()
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTechMagic))
        btnTechMagicSellDevice = New Telerik.WinControls.UI.RadButton()
        btnTechMagicBuyDevice = New Telerik.WinControls.UI.RadButton()
        gridTechMagic = New Telerik.WinControls.UI.RadGridView()
        grpShipDevicesDeviceDesc = New Telerik.WinControls.UI.RadGroupBox()
        lblDeviceDesc = New Telerik.WinControls.UI.RadLabel()
        CType(btnTechMagicSellDevice, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnTechMagicBuyDevice, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridTechMagic, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridTechMagic.MasterTemplate, ComponentModel.ISupportInitialize).BeginInit()
        CType(grpShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).BeginInit()
        grpShipDevicesDeviceDesc.SuspendLayout()
        CType(lblDeviceDesc, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' btnTechMagicSellDevice
        ' 
        btnTechMagicSellDevice.Location = New Point(770, 255)
        btnTechMagicSellDevice.Name = "btnTechMagicSellDevice"
        btnTechMagicSellDevice.Size = New Size(110, 24)
        btnTechMagicSellDevice.TabIndex = 5
        btnTechMagicSellDevice.Text = "Sell"
        btnTechMagicSellDevice.Visible = False
        ' 
        ' btnTechMagicBuyDevice
        ' 
        btnTechMagicBuyDevice.Location = New Point(643, 255)
        btnTechMagicBuyDevice.Name = "btnTechMagicBuyDevice"
        btnTechMagicBuyDevice.Size = New Size(110, 24)
        btnTechMagicBuyDevice.TabIndex = 4
        btnTechMagicBuyDevice.Text = "Buy Device"
        CType(btnTechMagicBuyDevice.GetChildAt(0), Telerik.WinControls.RadItem).Text = "Buy Device"
        ' 
        ' gridTechMagic
        ' 
        gridTechMagic.AutoScroll = True
        gridTechMagic.BackColor = Color.White
        gridTechMagic.Cursor = Cursors.Default
        gridTechMagic.EnableHotTracking = False
        gridTechMagic.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        gridTechMagic.ForeColor = Color.Black
        gridTechMagic.ImeMode = ImeMode.NoControl
        gridTechMagic.Location = New Point(24, 25)
        gridTechMagic.MasterTemplate.AllowAddNewRow = False
        gridTechMagic.MasterTemplate.AllowColumnChooser = False
        gridTechMagic.MasterTemplate.AllowColumnReorder = False
        gridTechMagic.MasterTemplate.AllowDeleteRow = False
        gridTechMagic.MasterTemplate.AllowDragToGroup = False
        gridTechMagic.MasterTemplate.AllowEditRow = False
        gridTechMagic.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.EnableExpressionEditor = False
        GridViewTextBoxColumn1.HeaderText = "Id"
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "tmDeviceId"
        ExpressionFormattingObject1.CellBackColor = Color.Empty
        ExpressionFormattingObject1.CellFont = New Font("Microsoft Sans Serif", 8.25F)
        ExpressionFormattingObject1.CellForeColor = Color.FromArgb(CByte(203), CByte(199), CByte(14))
        ExpressionFormattingObject1.Expression = "true=true"
        ExpressionFormattingObject1.Name = "SetDeviceColor"
        ExpressionFormattingObject1.RowBackColor = Color.Empty
        ExpressionFormattingObject1.RowFont = New Font("Microsoft Sans Serif", 8.25F)
        ExpressionFormattingObject1.RowForeColor = Color.Empty
        GridViewTextBoxColumn2.ConditionalFormattingObjectList.Add(ExpressionFormattingObject1)
        GridViewTextBoxColumn2.EnableExpressionEditor = False
        GridViewTextBoxColumn2.HeaderText = "Device Name"
        GridViewTextBoxColumn2.MinWidth = 200
        GridViewTextBoxColumn2.Name = "tmDeviceName"
        GridViewTextBoxColumn2.Width = 264
        GridViewTextBoxColumn3.AllowFiltering = False
        ExpressionFormattingObject2.CellBackColor = Color.Empty
        ExpressionFormattingObject2.CellFont = New Font("Microsoft Sans Serif", 8.25F)
        ExpressionFormattingObject2.CellForeColor = Color.FromArgb(CByte(150), CByte(206), CByte(214))
        ExpressionFormattingObject2.Expression = "true=true"
        ExpressionFormattingObject2.Name = "ForeColor"
        ExpressionFormattingObject2.RowBackColor = Color.Empty
        ExpressionFormattingObject2.RowFont = New Font("Microsoft Sans Serif", 8.25F)
        ExpressionFormattingObject2.RowForeColor = Color.Empty
        GridViewTextBoxColumn3.ConditionalFormattingObjectList.Add(ExpressionFormattingObject2)
        GridViewTextBoxColumn3.EnableExpressionEditor = False
        GridViewTextBoxColumn3.HeaderText = "Cost"
        GridViewTextBoxColumn3.MinWidth = 150
        GridViewTextBoxColumn3.Name = "tmDeviceCost"
        GridViewTextBoxColumn3.TextAlignment = ContentAlignment.MiddleCenter
        GridViewTextBoxColumn3.Width = 198
        GridViewTextBoxColumn4.AllowFiltering = False
        GridViewTextBoxColumn4.EnableExpressionEditor = False
        GridViewTextBoxColumn4.HeaderText = "Device Type"
        GridViewTextBoxColumn4.MinWidth = 100
        GridViewTextBoxColumn4.Name = "tmDeviceType"
        GridViewTextBoxColumn4.Width = 132
        ExpressionFormattingObject3.CellBackColor = Color.Empty
        ExpressionFormattingObject3.CellFont = New Font("Microsoft Sans Serif", 8.25F)
        ExpressionFormattingObject3.CellForeColor = Color.DarkGray
        ExpressionFormattingObject3.Expression = "true=true"
        ExpressionFormattingObject3.Name = "FontStyles"
        ExpressionFormattingObject3.RowBackColor = Color.Empty
        ExpressionFormattingObject3.RowFont = New Font("Microsoft Sans Serif", 8.25F)
        ExpressionFormattingObject3.RowForeColor = Color.Empty
        GridViewTextBoxColumn5.ConditionalFormattingObjectList.Add(ExpressionFormattingObject3)
        GridViewTextBoxColumn5.EnableExpressionEditor = False
        GridViewTextBoxColumn5.HeaderText = "Description"
        GridViewTextBoxColumn5.IsVisible = False
        GridViewTextBoxColumn5.MinWidth = 500
        GridViewTextBoxColumn5.Name = "deviceDescription"
        GridViewTextBoxColumn5.VisibleInColumnChooser = False
        GridViewTextBoxColumn5.Width = 602
        GridViewTextBoxColumn5.WrapText = True
        gridTechMagic.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn4, GridViewTextBoxColumn5})
        gridTechMagic.MasterTemplate.EnableAlternatingRowColor = True
        gridTechMagic.MasterTemplate.EnableFiltering = True
        gridTechMagic.MasterTemplate.EnableGrouping = False
        gridTechMagic.MasterTemplate.PageSize = 500
        gridTechMagic.MasterTemplate.ShowRowHeaderColumn = False
        gridTechMagic.MasterTemplate.ViewDefinition = TableViewDefinition2
        gridTechMagic.Name = "gridTechMagic"
        gridTechMagic.ReadOnly = True
        gridTechMagic.RightToLeft = RightToLeft.No
        gridTechMagic.RootElement.HighlightColor = Color.Transparent
        gridTechMagic.Size = New Size(596, 588)
        gridTechMagic.TabIndex = 3
        ' 
        ' grpShipDevicesDeviceDesc
        ' 
        grpShipDevicesDeviceDesc.AccessibleRole = AccessibleRole.Grouping
        grpShipDevicesDeviceDesc.Controls.Add(lblDeviceDesc)
        grpShipDevicesDeviceDesc.HeaderMargin = New Padding(1)
        grpShipDevicesDeviceDesc.HeaderText = "[ Device Description ]"
        grpShipDevicesDeviceDesc.Location = New Point(643, 25)
        grpShipDevicesDeviceDesc.Name = "grpShipDevicesDeviceDesc"
        grpShipDevicesDeviceDesc.Size = New Size(523, 208)
        grpShipDevicesDeviceDesc.TabIndex = 10
        grpShipDevicesDeviceDesc.Text = "[ Device Description ]"
        ' 
        ' lblDeviceDesc
        ' 
        lblDeviceDesc.AutoSize = False
        lblDeviceDesc.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblDeviceDesc.Location = New Point(14, 26)
        lblDeviceDesc.Name = "lblDeviceDesc"
        lblDeviceDesc.Size = New Size(495, 169)
        lblDeviceDesc.TabIndex = 0
        lblDeviceDesc.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' frmTechMagic
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1190, 636)
        Controls.Add(grpShipDevicesDeviceDesc)
        Controls.Add(btnTechMagicSellDevice)
        Controls.Add(btnTechMagicBuyDevice)
        Controls.Add(gridTechMagic)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmTechMagic"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Welcome to Tech Magic!"
        CType(btnTechMagicSellDevice, ComponentModel.ISupportInitialize).EndInit()
        CType(btnTechMagicBuyDevice, ComponentModel.ISupportInitialize).EndInit()
        CType(gridTechMagic.MasterTemplate, ComponentModel.ISupportInitialize).EndInit()
        CType(gridTechMagic, ComponentModel.ISupportInitialize).EndInit()
        CType(grpShipDevicesDeviceDesc, ComponentModel.ISupportInitialize).EndInit()
        grpShipDevicesDeviceDesc.ResumeLayout(False)
        CType(lblDeviceDesc, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents btnTechMagicSellDevice As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTechMagicBuyDevice As Telerik.WinControls.UI.RadButton
    Friend WithEvents gridTechMagic As Telerik.WinControls.UI.RadGridView
    Friend WithEvents grpShipDevicesDeviceDesc As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents lblDeviceDesc As Telerik.WinControls.UI.RadLabel
End Class
