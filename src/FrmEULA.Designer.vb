<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEULA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEULA))
        chkAgree = New Telerik.WinControls.UI.RadCheckBox()
        RadTextBox1 = New Telerik.WinControls.UI.RadTextBox()
        btnNoThanks = New Telerik.WinControls.UI.RadButton()
        btnAgree = New Telerik.WinControls.UI.RadButton()
        CType(chkAgree, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadTextBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnNoThanks, ComponentModel.ISupportInitialize).BeginInit()
        CType(btnAgree, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' chkAgree
        ' 
        chkAgree.Location = New Point(36, 244)
        chkAgree.Name = "chkAgree"
        chkAgree.Size = New Size(191, 18)
        chkAgree.TabIndex = 4
        chkAgree.Text = "I agree to the above terms of use."
        ' 
        ' RadTextBox1
        ' 
        RadTextBox1.AutoSize = False
        RadTextBox1.Font = New Font("Segoe UI", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RadTextBox1.Location = New Point(22, 12)
        RadTextBox1.Multiline = True
        RadTextBox1.Name = "RadTextBox1"
        RadTextBox1.ReadOnly = True
        RadTextBox1.Size = New Size(700, 217)
        RadTextBox1.TabIndex = 3
        RadTextBox1.TabStop = False
        RadTextBox1.Text = resources.GetString("RadTextBox1.Text")
        ' 
        ' btnNoThanks
        ' 
        btnNoThanks.Location = New Point(376, 281)
        btnNoThanks.Name = "btnNoThanks"
        btnNoThanks.Size = New Size(153, 24)
        btnNoThanks.TabIndex = 6
        btnNoThanks.Text = "&No Thanks, I'm Out!"
        ' 
        ' btnAgree
        ' 
        btnAgree.Location = New Point(220, 281)
        btnAgree.Name = "btnAgree"
        btnAgree.Size = New Size(140, 24)
        btnAgree.TabIndex = 5
        btnAgree.Text = "I &Agree"
        ' 
        ' FrmEULA
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(742, 315)
        Controls.Add(btnNoThanks)
        Controls.Add(btnAgree)
        Controls.Add(chkAgree)
        Controls.Add(RadTextBox1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmEULA"
        RootElement.ApplyShapeToControl = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Trade Realms EULA (End User License Agreement)"
        CType(chkAgree, ComponentModel.ISupportInitialize).EndInit()
        CType(RadTextBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(btnNoThanks, ComponentModel.ISupportInitialize).EndInit()
        CType(btnAgree, ComponentModel.ISupportInitialize).EndInit()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents chkAgree As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadTextBox1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnNoThanks As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAgree As Telerik.WinControls.UI.RadButton
End Class
