<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAttackShip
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAttackShip))
        lstWarShipsInSector = New Telerik.WinControls.UI.RadListView()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        btnAttackShip = New Telerik.WinControls.UI.RadButton()
        lblSignature = New Telerik.WinControls.UI.RadLabel()
        CType(lstWarShipsInSector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(btnAttackShip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' lstWarShipsInSector
        ' 
        lstWarShipsInSector.GroupItemSize = New System.Drawing.Size(200, 28)
        lstWarShipsInSector.ItemSize = New System.Drawing.Size(200, 28)
        lstWarShipsInSector.Location = New System.Drawing.Point(12, 37)
        lstWarShipsInSector.Name = "lstWarShipsInSector"
        lstWarShipsInSector.Size = New System.Drawing.Size(218, 217)
        lstWarShipsInSector.TabIndex = 0
        ' 
        ' RadLabel1
        ' 
        RadLabel1.Location = New System.Drawing.Point(81, 13)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New System.Drawing.Size(80, 18)
        RadLabel1.TabIndex = 1
        RadLabel1.Text = "Ships in Sector"
        ' 
        ' btnAttackShip
        ' 
        btnAttackShip.Location = New System.Drawing.Point(236, 150)
        btnAttackShip.Name = "btnAttackShip"
        btnAttackShip.Size = New System.Drawing.Size(148, 24)
        btnAttackShip.TabIndex = 2
        btnAttackShip.Text = "&Go to War!"
        ' 
        ' lblSignature
        ' 
        lblSignature.AutoSize = False
        lblSignature.ForeColor = System.Drawing.Color.FromArgb(CByte(133), CByte(176), CByte(241))
        lblSignature.Location = New System.Drawing.Point(236, 59)
        lblSignature.Name = "lblSignature"
        lblSignature.Size = New System.Drawing.Size(321, 85)
        lblSignature.TabIndex = 4
        lblSignature.Text = resources.GetString("lblSignature.Text")
        lblSignature.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        ' 
        ' FrmAttackShip
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(565, 275)
        Controls.Add(lblSignature)
        Controls.Add(btnAttackShip)
        Controls.Add(RadLabel1)
        Controls.Add(lstWarShipsInSector)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmAttackShip"
        RootElement.ApplyShapeToControl = True
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Attack Warship"
        CType(lstWarShipsInSector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(btnAttackShip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblSignature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lstWarShipsInSector As Telerik.WinControls.UI.RadListView
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnAttackShip As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblSignature As Telerik.WinControls.UI.RadLabel
End Class
