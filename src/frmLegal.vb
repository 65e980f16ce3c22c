' Lists the ship's debts in gridDebts on a dark form and lets the player pay part or all of the
' selected one. The pay button clamps the typed amount, checks it with CheckDebtPayAmount, awaits
' PayDebt and then refreshes the grid. Closing refreshes the main form's ship display.
Imports Telerik.WinControls

Public Class frmLegal

    Private Sub frmLegal_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = Color.FromArgb(30, 30, 30)
        DisplayDebts(gridDebts)
    End Sub

    ''' <summary>
    ''' Refuses a payment when the debt is already settled or the amount exceeds either the credits
    ''' or the balance.
    ''' </summary>
    Friend Function CheckDebtPayAmount(ByVal Amount As Long, ByVal CurrentAmount As Long) As Boolean
        If CurrentAmount <= 0 Then Return False
        If Amount > CurrentShip.Credits Then Return False
        If Amount > CurrentAmount Then Return False

        Return True
    End Function

    Private Sub frmLegal_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Dispose()
    End Sub

    Private Async Sub btnOTLPayDebt_Click(sender As Object, e As EventArgs) Handles btnOTLPayDebt.Click
        If IsNumeric(txtOTLAmountToPay.Text) AndAlso gridDebts.CurrentRow IsNot Nothing AndAlso txtOTLAmountToPay.Text >= 1 Then
            Dim currentAmount As Long = gridDebts.CurrentRow.Cells("CurrentAmount").Value

            ' Clamping first means overpaying pays what it can: typing 900 with a balance of 300
            ' and 200 credits becomes 300, then 200.
            If txtOTLAmountToPay.Text > currentAmount Then
                txtOTLAmountToPay.Text = currentAmount
            End If

            If txtOTLAmountToPay.Text > CurrentShip.Credits Then
                txtOTLAmountToPay.Text = CurrentShip.Credits
            End If

            If CheckDebtPayAmount(txtOTLAmountToPay.Text, currentAmount) = True Then
                Await PayDebt(gridDebts.CurrentRow.Cells("Id").Value, txtOTLAmountToPay.Text)
                DisplayDebts(gridDebts)
            Else
                RadMessageBox.Show("Either you don't have enough credits to pay this amount, or this debt is already paid.", "Pay Debt", MessageBoxButtons.OK, RadMessageIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' As an Async Sub, this returns at the Await, so closing goes ahead without waiting for the
    ''' refresh.
    ''' </summary>
    Private Async Sub frmLegal_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Await frmMain.DisplayShip()
    End Sub

End Class
