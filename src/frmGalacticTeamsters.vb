' Sets a dark background when the form loads and disposes the form once it closes. A button click
' awaits RemoveCremlins and reports the outcome in message boxes. Success shows a start message,
' then a ten-second pause, then a completion message. Failure shows the returned description with
' an icon chosen from the result code.
Imports System.Threading
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class frmGalacticTeamsters
    Inherits RadForm

    Private Sub frmGalacticTeamsters_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = System.Drawing.Color.FromArgb(30, 30, 30)
    End Sub

    Private Sub frmGalacticTeamsters_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    Private Async Sub btnGTRemoveCremlins_Click(sender As Object, e As EventArgs) Handles btnGTRemoveCremlins.Click
        Dim result = Await RemoveCremlins()
        If result.success = True Then
            RadMessageBox.Show("This is going to take a bit, you might want to get some shuteye.", "Cremlin Removal In Progress", MessageBoxButtons.OK, RadMessageIcon.Info)
            ' After the await, this resumes on the UI thread, so the form stops responding for
            ' 10000 ms before the second box appears.
            Thread.Sleep(10000)
            RadMessageBox.Show("After what seems like eons, the task is finally complete.  Your ship is now Cremlin free!", "Cremlin Removal Complete", MessageBoxButtons.OK, RadMessageIcon.Info)
        Else
            ' The code is uppercased first, so matching ignores case. Only GT_REMOVE_CREMLINS gets
            ' the Error icon; every other code, listed or not, gets Exclamation.
            Select Case result.code.ToUpper
                Case "GT_REMOVE_CREMLINS"
                    RadMessageBox.Show(result.desc, "Cremlin Removal", MessageBoxButtons.OK, RadMessageIcon.Error)
                Case "GT_REMOVE_CREMINS_NOT_ENOUGH_CREDITS"
                    RadMessageBox.Show(result.desc, "Cremlin Removal", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
                Case "GT_REMOVE_CREMINS_NOT_INFECTED"
                    RadMessageBox.Show(result.desc, "Cremlin Removal", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
                Case Else
                    RadMessageBox.Show(result.desc, "Cremlin Removal", MessageBoxButtons.OK, RadMessageIcon.Exclamation)
            End Select
        End If
    End Sub
End Class
