''' <summary>
''' Adds rows to the main form's activity log grid, each pairing the plain message with an HTML span
''' that carries its font size and color.
''' </summary>
Module modLog

    Friend Sub UpdateActiveLog(Message As String, Optional fontColor As String = "#F1F1F1", Optional fontSize As Integer = 11,
                               Optional logType As String = "",
                               Optional Status As String = "new",
                               Optional createDate As DateTime = Nothing,
                               Optional id As Integer = 0)

        ' When the grid passes 5000 rows, the 1000 oldest rows are removed first, so 5001 rows
        ' drop to 4001 before the new row is added.
        If frmMain.gridActivityLog.Rows.Count > 5000 Then
            frmMain.gridActivityLog.BeginUpdate()
            For i = 0 To 999
                frmMain.gridActivityLog.Rows.RemoveAt(0)
            Next
            frmMain.gridActivityLog.EndUpdate()
        End If

        ' The row's time column is always filled with Now.
        frmMain.gridActivityLog.Rows.Add(id, logType, Message, Now, Status, GetLogMarkup(Message, fontColor, fontSize))

    End Sub

    Private Function GetLogMarkup(Content As String,
           Optional fontColor As String = "#F1F1F1",
           Optional fontSize As Integer = 11) As String

        ' A color without a leading "#", such as "F1F1F1", gets one added.
        If Not IsNothing(fontColor) Then
            If Not fontColor.StartsWith("#") Then
                fontColor = "#" & fontColor
            End If
        End If


        Content = String.Format("<html><span style=""font-size:{0};color:{1}"">{2}</span></html>", fontSize, fontColor, Content)

        Return Content
    End Function


End Module
