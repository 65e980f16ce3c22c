<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEECC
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEECC))
        btnReportCabal = New Telerik.WinControls.UI.RadButton()
        RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        txtReportCabalSector = New Telerik.WinControls.UI.RadTextBox()
        RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        CType(btnReportCabal, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtReportCabalSector, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).BeginInit()
        CType(RadGroupBox1, ComponentModel.ISupportInitialize).BeginInit()
        RadGroupBox1.SuspendLayout()
        CType(Me, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' btnReportCabal
        ' 
        btnReportCabal.Location = New Point(195, 82)
        btnReportCabal.Name = "btnReportCabal"
        btnReportCabal.Size = New Size(110, 24)
        btnReportCabal.TabIndex = 0
        btnReportCabal.Text = "&Submit Report"
        ' 
        ' RadLabel1
        ' 
        RadLabel1.Location = New Point(21, 12)
        RadLabel1.Name = "RadLabel1"
        RadLabel1.Size = New Size(525, 47)
        RadLabel1.TabIndex = 1
        RadLabel1.Text = "Welcome to the Enemy Eradication Coordination Council" & vbCrLf & vbCrLf & "Here you'll find all of the resources you need to help stop the Cabal from spreading across the universe!"
        ' 
        ' RadLabel2
        ' 
        RadLabel2.Location = New Point(23, 34)
        RadLabel2.Name = "RadLabel2"
        RadLabel2.Size = New Size(368, 33)
        RadLabel2.TabIndex = 2
        RadLabel2.Text = "Report any cabal you've encountered on your travels." & vbCrLf & "Please note that filing an invalid report will cause you to be fined credits."
        ' 
        ' txtReportCabalSector
        ' 
        txtReportCabalSector.Location = New Point(115, 82)
        txtReportCabalSector.Name = "txtReportCabalSector"
        txtReportCabalSector.Size = New Size(62, 24)
        txtReportCabalSector.TabIndex = 3
        txtReportCabalSector.TextAlign = HorizontalAlignment.Center
        ' 
        ' RadLabel3
        ' 
        RadLabel3.Location = New Point(61, 88)
        RadLabel3.Name = "RadLabel3"
        RadLabel3.Size = New Size(48, 18)
        RadLabel3.TabIndex = 4
        RadLabel3.Text = "Sector #"
        ' 
        ' RadGroupBox1
        ' 
        RadGroupBox1.AccessibleRole = AccessibleRole.Grouping
        RadGroupBox1.Controls.Add(RadLabel2)
        RadGroupBox1.Controls.Add(RadLabel3)
        RadGroupBox1.Controls.Add(btnReportCabal)
        RadGroupBox1.Controls.Add(txtReportCabalSector)
        RadGroupBox1.HeaderMargin = New Padding(1)
        RadGroupBox1.HeaderText = "[ Report Cabal Sighting ]"
        RadGroupBox1.Location = New Point(21, 94)
        RadGroupBox1.Name = "RadGroupBox1"
        RadGroupBox1.Size = New Size(525, 133)
        RadGroupBox1.TabIndex = 5
        RadGroupBox1.Text = "[ Report Cabal Sighting ]"
        ' 
        ' FrmEECC
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(573, 249)
        Controls.Add(RadGroupBox1)
        Controls.Add(RadLabel1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FrmEECC"
        RootElement.ApplyShapeToControl = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Welcome to the E.E.C.C. (Enemy Eradication Coordination Council)"
        CType(btnReportCabal, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel1, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel2, ComponentModel.ISupportInitialize).EndInit()
        CType(txtReportCabalSector, ComponentModel.ISupportInitialize).EndInit()
        CType(RadLabel3, ComponentModel.ISupportInitialize).EndInit()
        CType(RadGroupBox1, ComponentModel.ISupportInitialize).EndInit()
        RadGroupBox1.ResumeLayout(False)
        RadGroupBox1.PerformLayout()
        CType(Me, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents btnReportCabal As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtReportCabalSector As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
End Class
