' Handles the main form's buttons for deploying and undeploying items, its device bay list, the
' warship application and edits to the ship device grid. Each handler first does its action,
' either through a modal dialog or an awaited call, and then redraws the ship, sector or device
' bay panels so the screen matches the result.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class frmMain
    Inherits RadForm

    Private Async Sub btnDeployItem_Click(sender As Object, e As EventArgs) Handles btnDeployItem.Click
        If ddDeployItem.SelectedIndex < 0 Then Exit Sub
        ' Message box beeps stay off while the action runs, so every way out of this handler must
        ' turn them back on, as the Genesis branch does before it exits early.
        RadMessageBox.Instance.EnableBeep = False
        Select Case ddDeployItem.SelectedItem.Text.ToUpper
            ' All three warp types share one dialog.
            Case "PLASMA WARP", "FLASH WARP", "GATE WARP"
                FrmDeployWarp.ShowDialog()
            Case "GENESIS DEVICE"
                Dim planetName = InputBox("Enter a name for this planet (Be Respectful): ", "Deploy Genesis Device")
                ' A cancelled InputBox returns an empty string, so cancelling, like a name longer
                ' than 50 characters, leaves without deploying or refreshing anything.
                If planetName = "" Or planetName.Length > 50 Then
                    RadMessageBox.Instance.EnableBeep = True
                    Exit Sub
                End If
                Await DeployGenesisDevice(planetName)
            Case "ATTACK DRONES"
                frmDeployDrones.ShowDialog()
            Case "SECTOR MINES"
                frmDeployMines.ShowDialog()
        End Select
        RadMessageBox.Instance.EnableBeep = True
        ' The refresh runs after every branch, even when a dialog was closed without deploying.
        Await GetCurrentSector()
        Await DisplayShip()
        Await DisplaySector(CurrentSector)
    End Sub

    Private Async Sub btnUndeployItem_Click(sender As Object, e As EventArgs) Handles btnUndeployItem.Click
        If ddDeployItem.SelectedIndex < 0 Then Exit Sub
        RadMessageBox.Instance.EnableBeep = False
        Select Case ddDeployItem.SelectedItem.Text.ToUpper
            Case "ATTACK DRONES"
                ' The spinner value is used as the amount, and the result only decides which sound
                ' plays.
                Dim result = Await UnDeployAttackDrones(spnDeployAmount.Value)
                If result.success Then
                    PlayAudio("Sounds\Interface\Transition_13.wav", True)
                Else
                    PlayAudio("Sounds\Interface\Cancel_10.wav", True)
                End If
            Case "SECTOR MINES"
                Dim result = Await UnDeployMines(spnDeployAmount.Value)
                If result.success Then
                    PlayAudio("Sounds\Interface\Transition_13.wav", True)
                Else
                    PlayAudio("Sounds\Interface\Cancel_10.wav", True)
                End If
        End Select
        RadMessageBox.Instance.EnableBeep = True
        Await GetCurrentSector()
        Await DisplayShip()
        Await DisplaySector(CurrentSector)
    End Sub

    Private Async Sub lvDeviceBays_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvDeviceBays.SelectedIndexChanged
        If lvDeviceBays.SelectedIndex >= 0 Then
            ' The list index starts at zero but bays are numbered from one, so index 0 selects bay
            ' 1.
            Await SetActiveDeviceBay(lvDeviceBays.SelectedIndex + 1)
            CurrentShip.ActiveDeviceBay = lvDeviceBays.SelectedIndex + 1
            PopulateDeviceBay()
            Await DisplayShip()
            DisplayDeviceBays()
        End If
    End Sub

    Private Async Sub btnSBPApplyForWarship_Click(sender As Object, e As EventArgs) Handles btnSBPApplyForWarship.Click

        FrmApplyForWarship.ShowDialog()
        ' A playerId of 0 after the dialog closes means no warship was given, so the button stays
        ' enabled.
        If CurrentShip.playerId = 0 Then Exit Sub
        btnSBPApplyForWarship.Enabled = False
        Await CaptainOnBridge()

    End Sub

    Private Async Sub gridShipDevices_CellValueChanged(sender As Object, e As GridViewCellEventArgs) Handles gridShipDevices.CellValueChanged
        Try
            Dim result As sr = Await UpdateDeviceBayId(e)

            If result.success = False Then
                UpdateActiveLog("Error updating ship device bay", "#F1F1F1", 11, "", "new", Date.MinValue, 0)
                RadMessageBox.Show(result.desc, "Update Device Bay", MessageBoxButtons.OK, RadMessageIcon.Error)
            Else
                Await DisplayShip()
            End If
        Catch ex As Exception
            LogException(ex)
        End Try

        ' This runs after success, failure or an exception, so on success the ship is drawn twice.
        Await DisplayShip()
        DisplayDeviceBays()
        DisplayDeviceConfigurations()

    End Sub

End Class
