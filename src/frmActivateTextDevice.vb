' A confirm-or-cancel dialog where Cancel sets CanceledForm to True before closing, while Confirm
' closes with it left False, so the caller can tell them apart.
Imports Telerik.WinControls

Public Class frmActivateTextDevice
    Public CanceledForm As Boolean = False

    Private Sub frmActivateTextDevice_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Color.FromArgb(13, 28, 42)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        CanceledForm = True
        Me.Close()
    End Sub

    Private Sub frmActivateTextDevice_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Me.Close()
    End Sub

    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Me.Close()
    End Sub
End Class
