''' <summary>
''' Handles the form's Load event with an empty handler, adding no startup behavior.
''' </summary>
Public Class FrmSplash

    Private Sub FrmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
