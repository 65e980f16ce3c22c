<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmActivateDevice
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
        pnl1 = New Telerik.WinControls.UI.RadPanel()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        txtP1Sector = New Telerik.WinControls.UI.RadTextBox()
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        txtP1Amount = New Telerik.WinControls.UI.RadTextBox()
        pnl2 = New Telerik.WinControls.UI.RadPanel()
        RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        txtP2Sector = New Telerik.WinControls.UI.RadTextBox()
        btnConfirm = New Telerik.WinControls.UI.RadButton()
        btnCancel = New Telerik.WinControls.UI.RadButton()
        CType(pnl1, ComponentModel.ISupportInitialize).BeginInit()
        pnl1.SuspendLayout()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtP1Sector, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtP1Amount, ComponentModel.ISupportInitialize).BeginInit()
        CType(pnl2, ComponentModel.ISupportInitialize).BeginInit()
        pnl2.SuspendLayout()
        CType(RadLabel4, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtP2Sector, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnConfirm, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnCancel, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        'pnl1
        pnl1.Controls.Add(RadLabel1)
        pnl1.Controls.Add(txtP1Sector)
        pnl1.Controls.Add(RadLabel2)
        pnl1.Controls.Add(txtP1Amount)
        pnl1.Location = New Point(21, 21)
        pnl1.Name = "pnl1"
        pnl1.Size = New Size(227, 115)
        pnl1.TabIndex = 0
        pnl1.Visible = False
        'RadLabel1
        RadLabel1.Location = New Point(10, 22)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(60, 18)
        RadLabel1.TabIndex = 0
        RadLabel1.Text = "Sector"
        'txtP1Sector
        txtP1Sector.Location = New Point(80, 20)
        txtP1Sector.Name = "txtP1Sector"
        txtP1Sector.Size = New Size(130, 20)
        txtP1Sector.TabIndex = 1
        'RadLabel2
        RadLabel2.Location = New Point(10, 62)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(60, 18)
        RadLabel2.TabIndex = 2
        RadLabel2.Text = "Amount"
        'txtP1Amount
        txtP1Amount.Location = New Point(80, 60)
        txtP1Amount.Name = "txtP1Amount"
        txtP1Amount.Size = New Size(130, 20)
        txtP1Amount.TabIndex = 3
        'pnl2
        pnl2.Controls.Add(RadLabel4)
        pnl2.Controls.Add(txtP2Sector)
        pnl2.Location = New Point(21, 21)
        pnl2.Name = "pnl2"
        pnl2.Size = New Size(227, 115)
        pnl2.TabIndex = 1
        pnl2.Visible = False
        'RadLabel4
        RadLabel4.Location = New Point(10, 42)
        RadLabel4.Name = "RadLabel4"
        RadLabel4.Size = New Size(60, 18)
        RadLabel4.TabIndex = 0
        RadLabel4.Text = "Sector"
        'txtP2Sector
        txtP2Sector.Location = New Point(80, 40)
        txtP2Sector.Name = "txtP2Sector"
        txtP2Sector.Size = New Size(130, 20)
        txtP2Sector.TabIndex = 1
        'btnConfirm
        btnConfirm.Location = New Point(38, 150)
        btnConfirm.Name = "btnConfirm"
        btnConfirm.Size = New Size(90, 24)
        btnConfirm.TabIndex = 2
        btnConfirm.Text = "Confirm"
        'btnCancel
        btnCancel.Location = New Point(140, 150)
        btnCancel.Name = "btnCancel"
        btnCancel.Size = New Size(90, 24)
        btnCancel.TabIndex = 3
        btnCancel.Text = "Cancel"
        'FrmActivateDevice
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(270, 190)
        Controls.Add(pnl1)
        Controls.Add(pnl2)
        Controls.Add(btnConfirm)
        Controls.Add(btnCancel)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmActivateDevice"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Activate Device"
        CType(pnl1, ComponentModel.ISupportInitialize).EndInit()
        pnl1.ResumeLayout(False)
        pnl1.PerformLayout()
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(txtP1Sector, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).EndInit()
        CType(txtP1Amount, ComponentModel.ISupportInitialize).EndInit()
        CType(pnl2, ComponentModel.ISupportInitialize).EndInit()
        pnl2.ResumeLayout(False)
        pnl2.PerformLayout()
        CType(RadLabel4, ComponentModel.ISupportInitialize).EndInit()
        CType(txtP2Sector, ComponentModel.ISupportInitialize).EndInit()
        CType(btnConfirm, ComponentModel.ISupportInitialize).EndInit()
        CType(btnCancel, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents pnl1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents txtP1Amount As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtP2Sector As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtP1Sector As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnConfirm As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents pnl2 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RoundRectShape1 As Telerik.WinControls.RoundRectShape
End Class
