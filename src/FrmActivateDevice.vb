' Asks the user for a sector, and also an amount when the ship device's input type is
' "SECTOR_VALUE", by showing one of two panels at the same spot. When the form closes by any route
' other than Cancel, the visible panel's text is copied into Sector and Amount for the caller to
' read. CanceledForm tells the caller which way the form closed.
Imports Telerik.WinControls

Public Class FrmActivateDevice
    Public Sector As String
    Public Amount As String
    Public Property ShipDevice As modShip.shipDevice_
    Public CanceledForm As Boolean = False

    Private Sub FrmActivateDevice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(13, 28, 42)
        pnl1.BackColor = Color.FromArgb(13, 28, 42)
        pnl2.BackColor = Color.FromArgb(13, 28, 42)

        ' ShipDevice must be set before the form loads; any other input type shows the sector-only
        ' panel.
        If ShipDevice.InputType = "SECTOR_VALUE" Then
            pnl1.Location = New Point(21, 21)
            pnl1.Size = New Size(227, 115)
            pnl1.Visible = True
            txtP1Sector.Focus()
        Else
            pnl2.Location = New Point(21, 21)
            pnl2.Size = New Size(227, 115)
            pnl2.Visible = True
            txtP2Sector.Focus()
        End If

    End Sub

    Private Sub FrmActivateDevice_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If CanceledForm = True Then Exit Sub

        If ShipDevice.InputType = "SECTOR_VALUE" Then
            Sector = txtP1Sector.Text
            Amount = txtP1Amount.Text
        Else
            ' Amount is not assigned in this branch, so it keeps whatever value it had.
            Sector = txtP2Sector.Text
        End If
    End Sub

    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        CanceledForm = True
        Me.Close()
    End Sub
End Class
