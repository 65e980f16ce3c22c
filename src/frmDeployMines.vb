''' <summary>
''' Collects a mine count and a status choice, maps the choice to a status keyword, starts the
''' sector deploy without waiting for it, closes itself, and later plays a success or cancel sound.
''' </summary>
Public Class frmDeployMines

    Private Sub frmDeployMines_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = Color.FromArgb(13, 28, 42)
        cmbMineStatus.SelectedIndex = 0

        spnMineCount.Value = frmMain.spnDeployAmount.Value
    End Sub

    Private Sub btnDeployMines_Click(sender As Object, e As EventArgs) Handles btnDeployMines.Click
        Dim mineStatus As String = ""

        ' Only indices 0 to 3 map to a keyword; with no selection the status stays empty, and the
        ' next check rejects it.
        Select Case cmbMineStatus.SelectedIndex
            Case 0
                mineStatus = "ATTACK_ALL_BUT_OWNER"
            Case 1
                mineStatus = "ATTACK_ALL_BUT_TEAM"
            Case 2
                mineStatus = "ATTACK_ONLY_CABAL"
            Case 3
                mineStatus = "DEACTIVATE"
        End Select

        If spnMineCount.Value <= 0 OrElse mineStatus = "" Then Exit Sub

        Dim Amount As Long = CLng(spnMineCount.Value)

        DeployMines(Amount, mineStatus)

        ' This runs once DeployMines reaches its first Await, so the form closes before the deploy
        ' result arrives.
        Me.Close()
    End Sub

    Private Sub frmDeployMines_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Async Sub DeployMines(amount As Long, status As String)
        Dim mineData = Await modSectorDeploy.DeployMines(CInt(amount), status)

        If mineData.success = True Then
            modSounds.PlayAudio("Sounds\Interface\Transition_12.wav", True)
        Else
            modSounds.PlayAudio("Sounds\Interface\Cancel_10.wav", True)
        End If
    End Sub
End Class
