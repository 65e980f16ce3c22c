' A Telerik form lists devices in a grid, shows the current row's description in a label, and buys
' or sells the first selected row's device through modPortTechMagic. On load it fills the grid
' with DisplayInventory, then selects the first row and shows its description. After a successful
' trade, and on close while the account is logged in, it awaits frmMain.DisplayShip to refresh the
' ship view. Closing also disposes the form.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class frmTechMagic
    ''' <summary>
    ''' One font is shared by every cell on each formatting pass rather than created per cell.
    ''' </summary>
    Private mFont As New System.Drawing.Font("Segoe UI", 10, FontStyle.Regular)

    Private Sub gridTechMagic_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles gridTechMagic.CellFormatting

        e.CellElement.Font = mFont

    End Sub

    Private Sub gridTechMagic_Click(sender As Object, e As EventArgs) Handles gridTechMagic.Click
        DisplayDescription()
    End Sub
    Private Sub DisplayDescription()
        If gridTechMagic.CurrentRow Is Nothing Then Exit Sub
        ' If a row has no description, the label keeps its previous text.
        If IsNothing(gridTechMagic.CurrentRow.Cells("deviceDescription").Value) Then Exit Sub
        lblDeviceDesc.Text = gridTechMagic.CurrentRow.Cells("deviceDescription").Value.ToString
    End Sub

    Private Async Sub btnTechMagicBuyDevice_Click(sender As Object, e As EventArgs) Handles btnTechMagicBuyDevice.Click

        If gridTechMagic.SelectedRows.Count < 1 Then Exit Sub

        ' The first cell holds the device id, and its value is converted to Integer implicitly, so
        ' a non-numeric value there would throw.
        Dim deviceId As Integer = gridTechMagic.SelectedRows(0).Cells(0).Value

        ' On failure, response.desc holds the message shown to the user.
        Dim response As sr = Await modPortTechMagic.BuyDevice(deviceId)

        If response.success Then
            RadMessageBox.Show("Your purchase is complete, you may enable your device from the Ships' Computer", "Tech Magic Device Purchase", MessageBoxButtons.OK, RadMessageIcon.Info)
            Await frmMain.DisplayShip
        Else
            RadMessageBox.Show(response.desc, "Tech Magic Device Purchase", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If

    End Sub

    Private Async Sub btnTechMagicSellDevice_Click(sender As Object, e As EventArgs) Handles btnTechMagicSellDevice.Click

        If gridTechMagic.SelectedRows.Count < 1 Then Exit Sub

        Dim deviceId As Integer = gridTechMagic.SelectedRows(0).Cells(0).Value

        Dim response As sr = Await modPortTechMagic.SellDevice(deviceId)

        If response.success Then
            RadMessageBox.Show("Your sale is complete.  The device has been professionally removed from your ship by our technicians", "Tech Magic Device Sale", MessageBoxButtons.OK, RadMessageIcon.Info)
            Await frmMain.DisplayShip
        Else
            RadMessageBox.Show(response.desc, "Tech Magic Device Sale", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If

    End Sub

    Private Async Sub frmTechMagic_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.BackColor = Color.FromArgb(30, 30, 30)
        Me.gridTechMagic.GridViewElement.BorderWidth = 0

        Await modPortTechMagic.DisplayInventory(gridTechMagic)
        ' The colon keeps both statements under the If, so DisplayDescription runs only when rows
        ' exist.
        If gridTechMagic.Rows.Count > 0 Then gridTechMagic.CurrentRow = gridTechMagic.Rows(0) : DisplayDescription()

    End Sub

    Private Async Sub frmTechMagic_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' The ship refresh is skipped after logout.
        If account.isLoggedIn Then Await frmMain.DisplayShip

        Me.Dispose()

    End Sub

End Class
