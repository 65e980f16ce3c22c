' Requires license acceptance: agreeing with the box checked saves AgreedEULA and closes the form,
' while declining or closing unchecked ends the process.
Imports System.ComponentModel

Public Class FrmEULA

    Private Sub btnAgree_Click(sender As Object, e As EventArgs) Handles btnAgree.Click
        If chkAgree.Checked = False Then
            MsgBox("You must check the Agree checkbox stating you understand and agree with the terms and conditions to use this product.", MsgBoxStyle.Critical, "Agree checkbox must be checked")
            Return
        End If

        My.Settings.AgreedEULA = True
        ' Persists the flag beyond this run.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnNoThanks_Click(sender As Object, e As EventArgs) Handles btnNoThanks.Click
        frmMain.Close()
        End
    End Sub

    ''' <summary>
    ''' Also runs after a successful agree, when the box is checked, so only unchecked closes end
    ''' the program.
    ''' </summary>
    Private Sub FrmEULA_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If chkAgree.Checked = False Then
            End
        End If
    End Sub

    Private Sub FrmEULA_Load(sender As Object, e As EventArgs) Handles Me.Load
        BackColor = Color.FromArgb(13, 28, 42)
    End Sub
End Class
