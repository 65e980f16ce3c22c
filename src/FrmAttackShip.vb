Imports System.ComponentModel
Imports Telerik.WinControls.UI

Public Class FrmAttackShip
    Private Sub FrmAttackShip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(13, 28, 42)
        lblSignature.Text = "I " & configs.userInfo.DisplayName & " " & lblSignature.Text
        Call ListWarships()
    End Sub

    Private Sub ListWarships()
        lstWarShipsInSector.Items.Clear()
        For Each ship In CurrentSector.Ships
            Dim lv As New ListViewDataItem
            lv.Text = ship.name
            ' The attack button sends this id, not the displayed name.
            lv.Tag = ship.id
            lstWarShipsInSector.Items.Add(lv)
        Next
    End Sub

    Private Sub btnAttackShip_Click(sender As Object, e As EventArgs) Handles btnAttackShip.Click
        If lstWarShipsInSector.SelectedItem Is Nothing Then Return
        ' One attack a selection: the form closes once it is done.
        btnAttackShip.Enabled = False
        Call AttackShip(lstWarShipsInSector.SelectedItem.Tag)
    End Sub

    Private Async Sub AttackShip(shipId)
        Try
            Dim r = Await modSector.AttackShip(shipId)
            Await modAttack.DisplayShipAttackResults(r, False)
            Await frmMain.DisplayShip()
        Catch ex As Exception
            Call modUtils.LogException(ex)
        End Try
        ' Runs after success or failure, so the form always closes once an attack is attempted.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing continues without waiting; the rescan finishes after this handler returns at Await.
    ''' The form is not disposed here but by the caller of ShowDialog: on Mono a dialog disposed
    ''' before its ShowDialog loop ends (as when ShipDestroyed's wait lets this rescan finish)
    ''' keeps that loop running for good.
    ''' </summary>
    Private Async Sub FrmAttackShip_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Await frmMain.RescanSector
    End Sub
End Class
