''' <summary>
''' On load, paints a dark background and shows AppVersion in lblVersion.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.BackColor = Color.FromArgb(13, 28, 42)
        lblVersion.Text = "Version: " & AppVersion

    End Sub

End Class
