<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGalacticTeamsters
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGalacticTeamsters))
        Me.RadLabel83 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel82 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel81 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel80 = New Telerik.WinControls.UI.RadLabel()
        Me.btnGTRemoveCremlins = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel79 = New Telerik.WinControls.UI.RadLabel()
        CType(Me.RadLabel83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGTRemoveCremlins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadLabel83
        '
        Me.RadLabel83.AutoSize = False
        Me.RadLabel83.Location = New System.Drawing.Point(94, 182)
        Me.RadLabel83.Name = "RadLabel83"
        Me.RadLabel83.Size = New System.Drawing.Size(591, 25)
        Me.RadLabel83.TabIndex = 11
        Me.RadLabel83.Text = "By click'n that there button, you agree to pay us 100,000 credits, and you'd BETT" &
    "ER have the money."
        '
        'RadLabel82
        '
        Me.RadLabel82.AutoSize = False
        Me.RadLabel82.Location = New System.Drawing.Point(94, 151)
        Me.RadLabel82.Name = "RadLabel82"
        Me.RadLabel82.Size = New System.Drawing.Size(841, 25)
        Me.RadLabel82.TabIndex = 10
        Me.RadLabel82.Text = "We can remove that infection right quick ya see?  But it'll cost you, not everyon" &
    "e (and by everyone, we mean NO ONE else) can help you."
        '
        'RadLabel81
        '
        Me.RadLabel81.AutoSize = False
        Me.RadLabel81.Location = New System.Drawing.Point(94, 104)
        Me.RadLabel81.Name = "RadLabel81"
        Me.RadLabel81.Size = New System.Drawing.Size(841, 41)
        Me.RadLabel81.TabIndex = 9
        Me.RadLabel81.Text = resources.GetString("RadLabel81.Text")
        '
        'RadLabel80
        '
        Me.RadLabel80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RadLabel80.Location = New System.Drawing.Point(70, 77)
        Me.RadLabel80.Name = "RadLabel80"
        Me.RadLabel80.Size = New System.Drawing.Size(162, 21)
        Me.RadLabel80.TabIndex = 8
        Me.RadLabel80.Text = "Cremlin Infection Removal"
        '
        'btnGTRemoveCremlins
        '
        Me.btnGTRemoveCremlins.Location = New System.Drawing.Point(377, 226)
        Me.btnGTRemoveCremlins.Name = "btnGTRemoveCremlins"
        Me.btnGTRemoveCremlins.Size = New System.Drawing.Size(189, 24)
        Me.btnGTRemoveCremlins.TabIndex = 7
        Me.btnGTRemoveCremlins.Text = "&Remove Cremlin Infestation"
        '
        'RadLabel79
        '
        Me.RadLabel79.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadLabel79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadLabel79.Location = New System.Drawing.Point(29, 33)
        Me.RadLabel79.Name = "RadLabel79"
        Me.RadLabel79.Size = New System.Drawing.Size(219, 25)
        Me.RadLabel79.TabIndex = 6
        Me.RadLabel79.Text = "Galactic Teamsters Services"
        '
        'frmGalacticTeamsters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(923, 278)
        Me.Controls.Add(Me.RadLabel83)
        Me.Controls.Add(Me.RadLabel82)
        Me.Controls.Add(Me.RadLabel81)
        Me.Controls.Add(Me.RadLabel80)
        Me.Controls.Add(Me.btnGTRemoveCremlins)
        Me.Controls.Add(Me.RadLabel79)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGalacticTeamsters"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome to the Galactic Teamsters HQ"
        CType(Me.RadLabel83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGTRemoveCremlins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RadLabel83 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel82 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel81 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel80 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnGTRemoveCremlins As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel79 As Telerik.WinControls.UI.RadLabel
End Class
