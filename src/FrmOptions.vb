''' <summary>
''' Keeps the sound switch and the saved soundEnabled setting matched: loading shows the stored
''' value, and each toggle saves it at once.
''' </summary>
Public Class FrmOptions
    Private Sub tsEnableSound_ValueChanged(sender As Object, e As EventArgs) Handles tsEnableSound.ValueChanged
        My.Settings.soundEnabled = tsEnableSound.Value
        My.Settings.Save()
    End Sub

    Private Sub FrmOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tsEnableSound.Value = My.Settings.soundEnabled
    End Sub
End Class
