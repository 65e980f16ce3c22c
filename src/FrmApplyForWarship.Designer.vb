<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmApplyForWarship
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
        RoundRectShape1 = New Telerik.WinControls.RoundRectShape()
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        txtShipName = New Telerik.WinControls.UI.RadTextBox()
        lblSignature = New Telerik.WinControls.UI.RadLabel()
        btnPurchaseShip = New Telerik.WinControls.UI.RadButton()
        CType(RadLabel2, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtShipName, ComponentModel.ISupportInitialize).BeginInit()
        CType(lblSignature, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnPurchaseShip, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        'RadLabel2
        RadLabel2.Location = New Point(15, 15)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(400, 18)
        RadLabel2.TabIndex = 0
        RadLabel2.Text = "Apply for a warship loan from Starbase Prime."
        'RadLabel1
        RadLabel1.Location = New Point(15, 47)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(70, 18)
        RadLabel1.TabIndex = 1
        RadLabel1.Text = "Ship Name"
        'txtShipName
        txtShipName.Location = New Point(90, 45)
        txtShipName.Name = "txtShipName"
        txtShipName.Size = New Size(250, 20)
        txtShipName.TabIndex = 2
        'lblSignature
        lblSignature.AutoSize = False
        lblSignature.Location = New Point(15, 80)
        lblSignature.Name = "lblSignature"
        lblSignature.Size = New Size(400, 60)
        lblSignature.TabIndex = 3
        lblSignature.Text = "agree to the terms of the warship loan and will repay its cost to Starbase Prime."
        'btnPurchaseShip
        btnPurchaseShip.Location = New Point(160, 150)
        btnPurchaseShip.Name = "btnPurchaseShip"
        btnPurchaseShip.Size = New Size(110, 24)
        btnPurchaseShip.TabIndex = 4
        btnPurchaseShip.Text = "Apply"
        'FrmApplyForWarship
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(430, 190)
        Controls.Add(RadLabel2)
        Controls.Add(RadLabel1)
        Controls.Add(txtShipName)
        Controls.Add(lblSignature)
        Controls.Add(btnPurchaseShip)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmApplyForWarship"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Apply for Warship"
        CType(RadLabel2, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(txtShipName, ComponentModel.ISupportInitialize).EndInit()
        CType(lblSignature, ComponentModel.ISupportInitialize).EndInit()
        CType(btnPurchaseShip, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtShipName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents lblSignature As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnPurchaseShip As Telerik.WinControls.UI.RadButton
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
End Class
