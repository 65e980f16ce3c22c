<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDeployWarp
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        txtTargetSector = New Telerik.WinControls.UI.RadTextBox()
        btnDeploy = New Telerik.WinControls.UI.RadButton()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTargetSector, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnDeploy, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        'RadLabel1
        RadLabel1.Location = New Point(20, 22)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(90, 18)
        RadLabel1.TabIndex = 0
        RadLabel1.Text = "Target Sector"
        'txtTargetSector
        txtTargetSector.Location = New Point(115, 20)
        txtTargetSector.Name = "txtTargetSector"
        txtTargetSector.Size = New Size(120, 20)
        txtTargetSector.TabIndex = 1
        'btnDeploy
        btnDeploy.Location = New Point(90, 60)
        btnDeploy.Name = "btnDeploy"
        btnDeploy.Size = New Size(110, 24)
        btnDeploy.TabIndex = 2
        btnDeploy.Text = "&Deploy"
        'FrmDeployWarp
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(292, 110)
        Controls.Add(RadLabel1)
        Controls.Add(txtTargetSector)
        Controls.Add(btnDeploy)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmDeployWarp"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Deploy Warp"
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(txtTargetSector, ComponentModel.ISupportInitialize).EndInit()
        CType(btnDeploy, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtTargetSector As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnDeploy As Telerik.WinControls.UI.RadButton
End Class
