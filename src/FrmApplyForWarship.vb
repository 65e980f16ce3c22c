' Lets the signed-in user name and request a ship. The purchase button and the Enter key in the
' name box both run the same length check and then the async creation call. On success the main
' form redisplays its ship before this form closes; a failed result or an exception is shown in a
' message box and leaves the form open for another try.
Imports Telerik.WinControls

Public Class FrmApplyForWarship

    Private Sub FrmApplyForWarship_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = Color.FromArgb(13, 28, 42)
        ' The label's designer text becomes the tail of the signature, after "I" and the user's
        ' display name.
        lblSignature.Text = "I " & configs.userInfo.DisplayName & " " & lblSignature.Text
    End Sub

    Private Sub FrmApplyForWarship_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing on close means this instance cannot be shown again; a new form must be created
        ' each time.
        Me.Dispose()
    End Sub

    Private Sub btnPurchaseShip_Click(sender As Object, e As EventArgs) Handles btnPurchaseShip.Click
        If ValidateShip() Then
            CreateShip()
        End If
    End Sub

    Private Function ValidateShip() As Boolean
        ' A 4-character name is rejected and a 25-character name is accepted; the length is
        ' counted on the raw text, spaces included.
        If txtShipName.Text.Length < 5 Or txtShipName.Text.Length > 25 Or txtShipName.Text = "" Then
            RadMessageBox.Show("Please enter a valid ship name. Ship names must be between 5 and 25 characters in length.", "Account Creation",
                             MessageBoxButtons.OK, RadMessageIcon.Exclamation)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub txtShipName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtShipName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If ValidateShip() Then
                CreateShip()
            End If
        End If
    End Sub

    Private Async Sub CreateShip()
        Try
            Dim result = Await modShip.CreateShip(txtShipName.Text)

            ' A failed result shows the service's description and keeps the form open so the name
            ' can be changed.
            If Not result.success Then
                RadMessageBox.Show(result.desc, "Ship Creation Failed!",
                                 MessageBoxButtons.OK, RadMessageIcon.Error)
                Exit Sub
            End If

            RadMessageBox.Show("Congratulations, you are now the proud owner (well, once you pay off your debt) of " & txtShipName.Text & "!",
                                "Ship Creation", MessageBoxButtons.OK, RadMessageIcon.Info)
            ' The main form's refresh finishes before Close, which then disposes this form through
            ' the closing handler.
            Await frmMain.DisplayShip()
            Me.Close()
        Catch ex As Exception
            LogException(ex)
            RadMessageBox.Show(ex.Message, "Ship Creation Failed!", MessageBoxButtons.OK, RadMessageIcon.Error)
        End Try
    End Sub
End Class
