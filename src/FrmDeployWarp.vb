Imports Telerik.WinControls

''' <summary>
''' The dialog reads frmMain's ddDeployItem selection both for its title and to choose which warp
''' call to make, so an item must be selected before this form is shown.
''' </summary>
Public Class FrmDeployWarp

    Private Sub FrmDeployWarp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(13, 28, 42)
        Me.Text = "Deploy " & frmMain.ddDeployItem.SelectedItem.Text
        txtTargetSector.Text = ""
    End Sub

    Private Async Sub btnDeploy_Click(sender As Object, e As EventArgs) Handles btnDeploy.Click
        ' Only a positive numeric sector is sent; anything else leaves the form open for a fix.
        If Not IsNumeric(txtTargetSector.Text) OrElse CDbl(txtTargetSector.Text) <= 0 Then Exit Sub
        ' CInt rounds a fractional entry that passed the check above, so "12.6" is sent as sector
        ' 13.
        Dim sector As Integer = CInt(txtTargetSector.Text)
        ' result stays Nothing when the selected text matches none of the three cases; the cancel
        ' sound then plays and no message box appears, since there is no reply text to show.
        Dim result As sr = Nothing

        ' The upper-cased display text is what gets compared, so "Plasma Warp" and "PLASMA WARP"
        ' both pick the plasma call.
        Select Case frmMain.ddDeployItem.SelectedItem.Text.ToUpper
            Case "PLASMA WARP"
                result = Await modSectorDeploy.DeployPlasmaWarp("DEPLOY", sector)
            Case "GATE WARP"
                result = Await modSectorDeploy.DeployGateWarp("DEPLOY", sector)
            Case "FLASH WARP"
                result = Await modSectorDeploy.DeployFlashWarp("DEPLOY", sector)
        End Select

        If result IsNot Nothing AndAlso result.success Then
            modSounds.PlayAudio("Sounds\Interface\Transition_12.wav", True)
        Else
            modSounds.PlayAudio("Sounds\Interface\Cancel_10.wav", True)
            If result IsNot Nothing Then RadMessageBox.Show(result.desc, "Deploy Warp", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If
        ' The form closes after every deploy attempt, whether it succeeded or failed; only the
        ' input check at the top keeps it open.
        Me.Close()
    End Sub

    Private Sub FrmDeployWarp_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        ' Disposing on close means the next ShowDialog through the default instance gets a new
        ' form, so Load runs again and the sector box starts empty.
        Me.Dispose()
    End Sub
End Class
