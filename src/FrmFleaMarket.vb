' Lists flea market devices in a grid, shows the current row's description, and lets the user buy
' or sell the first selected device through modFleaMarket. After a successful trade the main
' form's ship display is refreshed first and the grid is reloaded second; on failure the returned
' description is shown instead. Reloading moves the current row to the first row whenever rows
' exist. Closing the form refreshes the ship once more before disposing.
Imports Telerik.WinControls

Public Class FrmFleaMarket
    ''' <summary>
    ''' One font object is shared by every grid cell, so none is created per formatting call.
    ''' </summary>
    Private appFont As Font = New Font("Segoe UI", 10, FontStyle.Regular)

    ''' <summary>
    ''' DisplayItems is called without Await, so the load handler returns before the grid finishes
    ''' filling.
    ''' </summary>
    Private Sub FrmFleaMarket_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.BackColor = Color.FromArgb(30, 30, 30)

        'populate the flea market
        DisplayItems()

    End Sub

    Private Sub gridFleaMarket_CellFormatting(sender As Object, e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles gridFleaMarket.CellFormatting
        e.CellElement.Font = appFont

    End Sub

    Private Sub DisplayDescription()
        'responsible for populating the device description
        If gridFleaMarket.CurrentRow Is Nothing Then Exit Sub
        ' Convert.ToString turns a Nothing cell value into empty text instead of throwing.
        lblDeviceDesc.Text = Convert.ToString(gridFleaMarket.CurrentRow.Cells("deviceDescription").Value)
    End Sub

    Private Sub gridFleaMarket_Click(sender As Object, e As EventArgs) Handles gridFleaMarket.Click
        DisplayDescription()
    End Sub

    Private Async Sub btnBuyDevice_Click(sender As Object, e As EventArgs) Handles btnBuyDevice.Click
        If gridFleaMarket.SelectedRows.Count >= 1 Then
            ' The first column is read as the device id and implicitly converted to Integer.
            Dim deviceId As Integer = gridFleaMarket.SelectedRows(0).Cells(0).Value
            Dim info As sr = Await modFleaMarket.BuyDevice(deviceId)
            If info.success Then
                RadMessageBox.Show(Me, "Your purchase is complete, you may enable your device from the Ships' Computer",
                                   "Flea Market Device Purchase", MessageBoxButtons.OK,
                                    Telerik.WinControls.RadMessageIcon.Info)
                'refresh ship and buy list
                Await frmMain.DisplayShip()
                ' Reloading resets the current row to the first row, so the description label
                ' follows it.
                Await DisplayItems()
            Else
                ' The result's desc carries the failure message shown to the user.
                RadMessageBox.Show(Me, info.desc, "Flea Market Device Purchase",
                                   MessageBoxButtons.OK,
                                    Telerik.WinControls.RadMessageIcon.Error)

            End If
        End If


    End Sub

    Private Async Sub btnSellDevice_Click(sender As Object, e As EventArgs) Handles btnSellDevice.Click
        'sell selected device from the ship
        If gridFleaMarket.SelectedRows.Count >= 1 Then
            Dim deviceId As Integer = gridFleaMarket.SelectedRows(0).Cells(0).Value
            Dim info As sr = Await modFleaMarket.SellDevice(deviceId)
            If info.success Then
                RadMessageBox.Show(Me, "Your sale is complete.  The device has been professionally removed from your ship by our technicians",
                                   "Flea Market Device Sale", MessageBoxButtons.OK,
                                    Telerik.WinControls.RadMessageIcon.Info)

                Await frmMain.DisplayShip()
                Await DisplayItems()
            Else
                RadMessageBox.Show(Me, info.desc, "Flea Market Device Sale",
                                   MessageBoxButtons.OK,
                                    Telerik.WinControls.RadMessageIcon.Error)
            End If

        End If
    End Sub

    ''' <summary>
    ''' An empty inventory leaves the description label showing its previous text.
    ''' </summary>
    Private Async Function DisplayItems() As Task
        'displays flea market items for sale/purchase
        Await modFleaMarket.DisplayInventory(gridFleaMarket)

        If gridFleaMarket.Rows.Count > 0 Then
            gridFleaMarket.CurrentRow = gridFleaMarket.Rows(0)
            DisplayDescription()
        End If
    End Function

    Private Async Sub FrmFleaMarket_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Await frmMain.DisplayShip()
        ' Disposal runs only after the awaited ship refresh completes.
        Me.Dispose()

    End Sub
End Class
