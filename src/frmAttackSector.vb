' A dialog that sends attack drones from the current ship to a sector and shows each attack's
' outcome in an HTML combat log. Loading fills in the sector from SelectedSector, shows the drone
' count on board and restores the saved auto-clear choice. Launching checks the input, caps the
' drone count, awaits AttackSector, writes the result into the log, then awaits the main window's
' ship refresh and re-reads the drone count.
Imports Telerik.WinControls

Public Class FrmAttackSector

    ''' <summary>
    ''' Opening HTML for the dark log page; the load handler shows it as the first, empty log
    ''' document.
    ''' </summary>
    Dim MessageDefault As String = "<html><body style=""background-color:#00253F;""><basefont face = ""arial, verdana, sans-serif"" size = ""3"" color = ""#edf2f7"">"
    Dim Message As String
    Dim MainWindowMessage As String = ""

    Private Sub FrmAttackSector_Load(sender As Object, e As EventArgs) Handles Me.Load
        BackColor = Color.FromArgb(13, 28, 42)

        Message = MessageDefault
        wbCombatLog.DocumentText = Message

        txtAttackSector.Text = SelectedSector
        DisplayShipForces()

        spnAttackDrones.Select()
        chkAutoClearCombatLog.Checked = My.Settings.autoClearCombatLog
    End Sub

    Private Sub DisplayShipForces()
        lblShipAttackDrones.Text = CurrentShip.ForwardBays.AttackDrones
    End Sub

    Private Sub btnMaxDrones_Click(sender As Object, e As EventArgs) Handles btnMaxDrones.Click
        spnAttackDrones.Value = CurrentShip.ForwardBays.AttackDrones
    End Sub

    Private Sub FrmAttackSector_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Dispose()
    End Sub

    Private Sub wbCombatLog_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wbCombatLog.DocumentCompleted
        If wbCombatLog.Document IsNot Nothing Then
            Dim HtmlDoc As HtmlDocument = wbCombatLog.Document
            Dim body As HtmlElementCollection = HtmlDoc.All.GetElementsByName("combat_log")
            If body IsNot Nothing And body.Count > 0 Then
                Dim element As HtmlElement
                ' Scrolls the last element named combat_log into view, so after each document load
                ' the newest entry is visible.
                element = body(body.Count - 1)
                element.ScrollIntoView(True)
            End If
        End If
    End Sub

    Private Sub chkAutoClearCombatLog_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkAutoClearCombatLog.ToggleStateChanged
        ' Saved at once, so the next load of this form restores the choice.
        My.Settings.autoClearCombatLog = chkAutoClearCombatLog.Checked
        My.Settings.Save()
    End Sub

    Private Async Sub btnLaunchAttackForces_Click(sender As Object, e As EventArgs) Handles btnLaunchAttackForces.Click

        ' OrElse stops at the first true test, so the numeric comparison runs only on numeric
        ' text; "abc" exits at IsNumeric and "0" at the last test.
        If txtAttackSector.Text = "" OrElse Not IsNumeric(txtAttackSector.Text) OrElse txtAttackSector.Text <= 0 Then
            Exit Sub
        End If

        ' With 50 on the spinner and 30 drones aboard, 30 is both sent and shown.
        If spnAttackDrones.Value > CurrentShip.ForwardBays.AttackDrones Then
            spnAttackDrones.Value = CurrentShip.ForwardBays.AttackDrones
        End If

        Dim payload As New attackPayload_
        payload.sectorId = txtAttackSector.Text
        payload.drones = spnAttackDrones.Value

        If chkAutoClearCombatLog.Checked = True Then
            Message = MessageDefault
        End If

        Dim Result = Await AttackSector(payload)
        If Result.success = True Then
            ' Auto-clear replaces the log with this result; otherwise the result HTML is appended
            ' to the existing text, and either assignment triggers DocumentCompleted's scroll.
            If chkAutoClearCombatLog.Checked = True Then
                wbCombatLog.DocumentText = DisplayAttackResults(Result, chkAutoClearCombatLog.Checked)
            Else
                wbCombatLog.DocumentText += DisplayAttackResults(Result, chkAutoClearCombatLog.Checked)
            End If
        Else
            RadMessageBox.Show(Result.desc, "Attack Result", MessageBoxButtons.OK, RadMessageIcon.Error)
        End If

        ' Awaited before DisplayShipForces reads CurrentShip.ForwardBays.AttackDrones again.
        Await frmMain.DisplayShip()

        DisplayShipForces()
    End Sub
End Class
