<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeployDrones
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim RadListDataItem1 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem2 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem3 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim RadListDataItem4 As Telerik.WinControls.UI.RadListDataItem = New Telerik.WinControls.UI.RadListDataItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeployDrones))
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbDroneStatus = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.spnDroneCount = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.btnDeployDrones = New Telerik.WinControls.UI.RadButton()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDroneStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnDroneCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnDeployDrones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(30, 25)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(65, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "# of Drones"
        '
        'cmbDroneStatus
        '
        Me.cmbDroneStatus.DropDownAnimationEnabled = True
        Me.cmbDroneStatus.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        RadListDataItem1.Text = "Attack All But Owner"
        RadListDataItem2.Enabled = False
        RadListDataItem2.Text = "Attack All But Team"
        RadListDataItem3.Text = "Attack Cabal Only"
        RadListDataItem4.Enabled = False
        RadListDataItem4.Text = "Deactivated"
        Me.cmbDroneStatus.Items.Add(RadListDataItem1)
        Me.cmbDroneStatus.Items.Add(RadListDataItem2)
        Me.cmbDroneStatus.Items.Add(RadListDataItem3)
        Me.cmbDroneStatus.Items.Add(RadListDataItem4)
        Me.cmbDroneStatus.Location = New System.Drawing.Point(101, 55)
        Me.cmbDroneStatus.Name = "cmbDroneStatus"
        Me.cmbDroneStatus.Size = New System.Drawing.Size(150, 24)
        Me.cmbDroneStatus.TabIndex = 2
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(58, 61)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(37, 18)
        Me.RadLabel2.TabIndex = 3
        Me.RadLabel2.Text = "Status"
        '
        'spnDroneCount
        '
        Me.spnDroneCount.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.spnDroneCount.Location = New System.Drawing.Point(101, 22)
        Me.spnDroneCount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.spnDroneCount.Name = "spnDroneCount"
        Me.spnDroneCount.Size = New System.Drawing.Size(150, 24)
        Me.spnDroneCount.TabIndex = 4
        Me.spnDroneCount.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RadLabel3
        '
        Me.RadLabel3.AutoSize = False
        Me.RadLabel3.Location = New System.Drawing.Point(20, 85)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(249, 103)
        Me.RadLabel3.TabIndex = 5
        Me.RadLabel3.Text = resources.GetString("RadLabel3.Text")
        '
        'btnDeployDrones
        '
        Me.btnDeployDrones.Location = New System.Drawing.Point(88, 194)
        Me.btnDeployDrones.Name = "btnDeployDrones"
        Me.btnDeployDrones.Size = New System.Drawing.Size(110, 24)
        Me.btnDeployDrones.TabIndex = 6
        Me.btnDeployDrones.Text = "&Deploy Drones"
        '
        'frmDeployDrones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 241)
        Me.Controls.Add(Me.btnDeployDrones)
        Me.Controls.Add(Me.RadLabel3)
        Me.Controls.Add(Me.spnDroneCount)
        Me.Controls.Add(Me.RadLabel2)
        Me.Controls.Add(Me.cmbDroneStatus)
        Me.Controls.Add(Me.RadLabel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeployDrones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deploy Drones"
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDroneStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnDroneCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnDeployDrones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbDroneStatus As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spnDroneCount As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnDeployDrones As Telerik.WinControls.UI.RadButton
End Class
