<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        lblVersion = New Telerik.WinControls.UI.RadLabel()
        CType(RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lblVersion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' RadLabel1
        ' 
        RadLabel1.Font = New Font("Segoe UI", 24F, FontStyle.Bold, GraphicsUnit.Point)
        RadLabel1.Location = New Point(86, 12)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(222, 49)
        RadLabel1.TabIndex = 0
        RadLabel1.Text = "Trade Realms"
        ' 
        ' RadLabel2
        ' 
        RadLabel2.AutoSize = False
        RadLabel2.Location = New Point(12, 91)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(382, 18)
        RadLabel2.TabIndex = 1
        RadLabel2.Text = "Copyright(C) 2022-2025 Bluefield Studio Inc. All Rights Reserved."
        RadLabel2.TextAlignment = ContentAlignment.MiddleCenter
        ' 
        ' RadLabel3
        ' 
        RadLabel3.Location = New Point(103, 115)
        RadLabel3.Name = "RadLabel3"
        RadLabel3.Size = New Size(184, 18)
        RadLabel3.TabIndex = 2
        RadLabel3.Text = "Written by Alex Morgan (aka Starfarer)"
        ' 
        ' lblVersion
        ' 
        lblVersion.Location = New Point(160, 67)
        lblVersion.Name = "lblVersion"
        lblVersion.Size = New Size(44, 18)
        lblVersion.TabIndex = 3
        lblVersion.Text = "Version"
        ' 
        ' FrmAbout
        ' 
        AutoScaleBaseSize = New Size(7, 15)
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(400, 178)
        Controls.Add(lblVersion)
        Controls.Add(RadLabel3)
        Controls.Add(RadLabel2)
        Controls.Add(RadLabel1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmAbout"
        StartPosition = FormStartPosition.CenterScreen
        Text = "About Trade Realms"
        CType(RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lblVersion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblVersion As Telerik.WinControls.UI.RadLabel
End Class
