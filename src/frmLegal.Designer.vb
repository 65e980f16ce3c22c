<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLegal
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
        Dim GridViewTextBoxColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn7 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn8 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn9 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim GridViewTextBoxColumn10 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        Dim TableViewDefinition4 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLegal))
        Me.btnOTLPayDebt = New Telerik.WinControls.UI.RadButton()
        Me.txtOTLAmountToPay = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.gridDebts = New Telerik.WinControls.UI.RadGridView()
        CType(Me.btnOTLPayDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOTLAmountToPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDebts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDebts.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOTLPayDebt
        '
        Me.btnOTLPayDebt.Location = New System.Drawing.Point(914, 478)
        Me.btnOTLPayDebt.Name = "btnOTLPayDebt"
        Me.btnOTLPayDebt.Size = New System.Drawing.Size(77, 24)
        Me.btnOTLPayDebt.TabIndex = 11
        Me.btnOTLPayDebt.Text = "Pay"
        CType(Me.btnOTLPayDebt.GetChildAt(0), Telerik.WinControls.UI.RadButtonElement).Text = "Pay"
        '
        'txtOTLAmountToPay
        '
        Me.txtOTLAmountToPay.Location = New System.Drawing.Point(808, 478)
        Me.txtOTLAmountToPay.Name = "txtOTLAmountToPay"
        Me.txtOTLAmountToPay.Size = New System.Drawing.Size(100, 24)
        Me.txtOTLAmountToPay.TabIndex = 10
        Me.txtOTLAmountToPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadLabel13
        '
        Me.RadLabel13.Location = New System.Drawing.Point(721, 479)
        Me.RadLabel13.Name = "RadLabel13"
        Me.RadLabel13.Size = New System.Drawing.Size(81, 18)
        Me.RadLabel13.TabIndex = 9
        Me.RadLabel13.Text = "Amount to pay"
        '
        'RadLabel9
        '
        Me.RadLabel9.AutoSize = False
        Me.RadLabel9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel9.Location = New System.Drawing.Point(12, 12)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(979, 18)
        Me.RadLabel9.TabIndex = 8
        Me.RadLabel9.Text = "Fines && Debts"
        Me.RadLabel9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gridDebts
        '
        Me.gridDebts.BackColor = System.Drawing.Color.White
        Me.gridDebts.Cursor = System.Windows.Forms.Cursors.Default
        Me.gridDebts.EnableHotTracking = False
        Me.gridDebts.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.gridDebts.ForeColor = System.Drawing.Color.Black
        Me.gridDebts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.gridDebts.Location = New System.Drawing.Point(11, 36)
        '
        '
        '
        Me.gridDebts.MasterTemplate.AllowAddNewRow = False
        Me.gridDebts.MasterTemplate.AllowDeleteRow = False
        Me.gridDebts.MasterTemplate.AllowRowResize = False
        Me.gridDebts.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        GridViewTextBoxColumn1.HeaderText = "Id"
        GridViewTextBoxColumn1.IsVisible = False
        GridViewTextBoxColumn1.Name = "Id"
        GridViewTextBoxColumn2.HeaderText = "Type"
        GridViewTextBoxColumn2.IsVisible = False
        GridViewTextBoxColumn2.MaxWidth = 80
        GridViewTextBoxColumn2.MinWidth = 80
        GridViewTextBoxColumn2.Name = "DebtType"
        GridViewTextBoxColumn2.Width = 80
        GridViewTextBoxColumn3.HeaderText = "Description"
        GridViewTextBoxColumn3.Name = "Description"
        GridViewTextBoxColumn3.Width = 509
        GridViewTextBoxColumn7.HeaderText = "Issue Date"
        GridViewTextBoxColumn7.MaxWidth = 150
        GridViewTextBoxColumn7.MinWidth = 150
        GridViewTextBoxColumn7.Name = "CreateDate"
        GridViewTextBoxColumn7.Width = 150
        GridViewTextBoxColumn8.HeaderText = "Interest Rate"
        GridViewTextBoxColumn8.MaxWidth = 100
        GridViewTextBoxColumn8.MinWidth = 50
        GridViewTextBoxColumn8.Name = "InterestRate"
        GridViewTextBoxColumn8.ReadOnly = True
        GridViewTextBoxColumn8.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        GridViewTextBoxColumn8.Width = 96
        GridViewTextBoxColumn9.HeaderText = "Starting Amount"
        GridViewTextBoxColumn9.MaxWidth = 125
        GridViewTextBoxColumn9.MinWidth = 125
        GridViewTextBoxColumn9.Name = "StartingAmount"
        GridViewTextBoxColumn9.ReadOnly = True
        GridViewTextBoxColumn9.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        GridViewTextBoxColumn9.Width = 125
        GridViewTextBoxColumn10.HeaderText = "Current Amount"
        GridViewTextBoxColumn10.MaxWidth = 100
        GridViewTextBoxColumn10.MinWidth = 100
        GridViewTextBoxColumn10.Name = "CurrentAmount"
        GridViewTextBoxColumn10.ReadOnly = True
        GridViewTextBoxColumn10.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        GridViewTextBoxColumn10.Width = 100
        Me.gridDebts.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn1, GridViewTextBoxColumn2, GridViewTextBoxColumn3, GridViewTextBoxColumn7, GridViewTextBoxColumn8, GridViewTextBoxColumn9, GridViewTextBoxColumn10})
        Me.gridDebts.MasterTemplate.EnableGrouping = False
        Me.gridDebts.MasterTemplate.ShowFilteringRow = False
        Me.gridDebts.MasterTemplate.ShowRowHeaderColumn = False
        Me.gridDebts.MasterTemplate.ViewDefinition = TableViewDefinition4
        Me.gridDebts.Name = "gridDebts"
        Me.gridDebts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gridDebts.ShowGroupPanel = False
        Me.gridDebts.Size = New System.Drawing.Size(982, 420)
        Me.gridDebts.TabIndex = 7
        '
        'frmLegal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 515)
        Me.Controls.Add(Me.btnOTLPayDebt)
        Me.Controls.Add(Me.txtOTLAmountToPay)
        Me.Controls.Add(Me.RadLabel13)
        Me.Controls.Add(Me.RadLabel9)
        Me.Controls.Add(Me.gridDebts)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLegal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome to the Off-Terra Legal Department"
        CType(Me.btnOTLPayDebt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOTLAmountToPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDebts.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDebts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOTLPayDebt As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtOTLAmountToPay As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents gridDebts As Telerik.WinControls.UI.RadGridView
End Class
