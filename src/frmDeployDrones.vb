''' <summary>
''' Lets the user pick a drone count and targeting mode, then passes them to DeployAttackDrones
''' without waiting and plays a success or cancel sound when the result arrives. On load, the count
''' is copied from frmMain's deploy amount and the first mode is selected. A click turns the combo
''' index into a status string, checks it, starts deployment and closes the form, which is then
''' disposed.
''' </summary>
Public Class frmDeployDrones

    Private Sub FrmDeployDrones_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.BackColor = Color.FromArgb(13, 28, 42)
        cmbDroneStatus.SelectedIndex = 0
        spnDroneCount.Value = frmMain.spnDeployAmount.Value
    End Sub

    Private Sub btnDeployDrones_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeployDrones.Click
        Dim strStatus As String = ""

        ' Indexes follow the combo's item order; any other index, such as -1, leaves strStatus
        ' empty, so the check below ends the click.
        Select Case cmbDroneStatus.SelectedIndex
            Case 0
                strStatus = "ATTACK_ALL_BUT_OWNER"
            Case 1
                strStatus = "ATTACK_ALL_BUT_TEAM"
            Case 2
                strStatus = "ATTACK_ONLY_CABAL"
            Case 3
                strStatus = "DEACTIVATE"
        End Select

        If spnDroneCount.Value <= 0 Then Exit Sub
        If strStatus = "" Then Exit Sub

        ' Because DeployDrones is an Async Sub, it returns at its first Await, so the form closes
        ' before the result arrives; the sound still plays afterward.
        DeployDrones(spnDroneCount.Value, strStatus)

        Me.Close()

    End Sub

    Private Sub frmDeployDrones_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Async Sub DeployDrones(ByVal amount As Long, ByVal status As String)
        Dim result As sr = Await DeployAttackDrones(amount, status)

        If result.success Then
            PlayAudio("Sounds\Interface\Transition_12.wav", True)
        Else
            PlayAudio("Sounds\Interface\Cancel_10.wav", True)
        End If

    End Sub

End Class
