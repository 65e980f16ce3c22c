<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDeployMines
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeployMines))
        Dim RadListDataItem1 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem2 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem3 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem4 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Me.btnDeployMines = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.spnMineCount = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbMineStatus = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.btnDeployMines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnMineCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMineStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDeployMines
        '
        Me.btnDeployMines.Location = New System.Drawing.Point(90, 207)
        Me.btnDeployMines.Name = "btnDeployMines"
        Me.btnDeployMines.Size = New System.Drawing.Size(110, 24)
        Me.btnDeployMines.TabIndex = 12
        Me.btnDeployMines.Text = "&Deploy Mines"
        '
        'RadLabel3
        '
        Me.RadLabel3.AutoSize = False
        Me.RadLabel3.Location = New System.Drawing.Point(22, 98)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(249, 103)
        Me.RadLabel3.TabIndex = 11
        Me.RadLabel3.Text = resources.GetString("RadLabel3.Text")
        '
        'spnMineCount
        '
        Me.spnMineCount.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnMineCount.Location = New System.Drawing.Point(103, 35)
        Me.spnMineCount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.spnMineCount.Name = "spnMineCount"
        Me.spnMineCount.Size = New System.Drawing.Size(150, 24)
        Me.spnMineCount.TabIndex = 10
        Me.spnMineCount.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(60, 74)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(37, 18)
        Me.RadLabel2.TabIndex = 9
        Me.RadLabel2.Text = "Status"
        '
        'cmbMineStatus
        '
        Me.cmbMineStatus.DropDownAnimationEnabled = True
        Me.cmbMineStatus.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        RadListDataItem1.Text = "Attack All But Owner"
        RadListDataItem2.Enabled = False
        RadListDataItem2.Text = "Attack All But Team"
        RadListDataItem3.Text = "Attack Cabal Only"
        RadListDataItem4.Enabled = False
        RadListDataItem4.Text = "Deactivated"
        Me.cmbMineStatus.Items.Add(RadListDataItem1)
        Me.cmbMineStatus.Items.Add(RadListDataItem2)
        Me.cmbMineStatus.Items.Add(RadListDataItem3)
        Me.cmbMineStatus.Items.Add(RadListDataItem4)
        Me.cmbMineStatus.Location = New System.Drawing.Point(103, 68)
        Me.cmbMineStatus.Name = "cmbMineStatus"
        Me.cmbMineStatus.Size = New System.Drawing.Size(150, 24)
        Me.cmbMineStatus.TabIndex = 8
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(32, 38)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(59, 18)
        Me.RadLabel1.TabIndex = 7
        Me.RadLabel1.Text = "# of Mines"
        '
        'frmDeployMines
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 267)
        Me.Controls.Add(Me.btnDeployMines)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.spnMineCount)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.cmbMineStatus)
        Me.Controls.Add(Me.RadLabel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeployMines"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deploy Mines"
        CType(Me.btnDeployMines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnMineCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMineStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnDeployMines As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnMineCount As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbMineStatus As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
