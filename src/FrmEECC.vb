' Validates a sector number typed on the dark-themed form, passes it to ReportCabal and writes a
' log message chosen by the returned code; closing the form awaits frmMain.DisplayShip and then
' disposes the form.
Imports System.Security.AccessControl
Imports System.ComponentModel
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class FrmEECC

    Private Sub FrmEECC_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BackColor = Color.FromArgb(30, 30, 30)

    End Sub

    ''' <summary>
    ''' Because this is an Async Sub, the close goes ahead without waiting, and Dispose runs only
    ''' after DisplayShip finishes.
    ''' </summary>
    Private Async Sub FrmEECC_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing

        Await frmMain.DisplayShip()

        Dispose()
    End Sub

    Private Async Sub btnReportCabal_Click(sender As Object, e As EventArgs) Handles btnReportCabal.Click
        ' Empty or non-numeric text does nothing, so "12" is sent while "" or "abc" is ignored.
        If Not (txtReportCabalSector.Text = "") And IsNumeric(txtReportCabalSector.Text) Then
            Try
                ' An overflowing value such as "99999999999" makes CInt throw, which the Catch
                ' below logs.
                Dim result As sr = Await ReportCabal(CInt(txtReportCabalSector.Text))

                ' Codes are compared in upper case, and a code matching no Case writes nothing.
                Select Case result.code.ToUpper
                    Case "REPORT_CABAL,NOT_IN_SECTOR"
                        UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                    Case "REPORT_CABAL,NO_DEVICE"
                        UpdateActiveLog(result.desc, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                    Case "REPORT_CABAL,FAILED"
                        UpdateActiveLog("There was a solar flair and your report was not able to be filed, please try again.", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                    Case "REPORT_CABAL,DUPLICATE"
                        UpdateActiveLog("These forces have already been reported and will be dealt with soon.", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                    Case "REPORT_CABAL,SUCCESS"
                        UpdateActiveLog("The Federation thanks you for your report! An attack force will be deployed and you will be paid upon verfication of your report.", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                        UpdateActiveLog("Please remember that false reports will result in your ship being fined, report accurately!", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                End Select
            Catch ex As Exception
                ' Failures are only logged, with no message to the player.
                LogException(ex)
            End Try
        End If
    End Sub
End Class
