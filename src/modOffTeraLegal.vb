' Fetches debt records from the game server, shows them in a Telerik grid and sends debt payments.
' DisplayDebts awaits GetDebts, which calls CallGetDebts to request "/game/debts" and wrap the
' JSON in sr. Only when success is true is sr.data deserialized into debt_ values. PayDebt returns
' its parsed sr to the caller unchanged.
Imports System.Net.WebRequestMethods
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports Newtonsoft

''' <summary>
''' Property names are matched to the JSON fields in sr.data during deserialization.
''' </summary>
Public Structure debt_
    Public Property Id As Integer
    Public Property UserId As Long
    Public Property ShipId As Long
    Public Property DebtType As String
    Public Property Description As String
    Public Property CreateDate As Date
    Public Property InterestRate As Integer
    Public Property StartAmount As Long
    Public Property CurrentAmount As Long
End Structure

Module modOffTeraLegal

    ''' <summary>
    ''' Being an Async Sub, callers cannot await it; the grid is cleared only after the fetch
    ''' finishes.
    ''' </summary>
    Friend Async Sub DisplayDebts(ByVal grid As Telerik.WinControls.UI.RadGridView)
        Dim Debts As List(Of debt_)
        Debts = Await GetDebts()

        grid.Rows.Clear()
        For Each d As debt_ In Debts
            grid.Rows.Add(d.Id, d.DebtType, d.Description, d.CreateDate, d.InterestRate, FormatCredits(d.StartAmount), FormatCredits(d.CurrentAmount))
        Next
    End Sub

    ''' <summary>
    ''' For example, debtId 7 and amount 500 request "/game/debts/7/payment/500".
    ''' </summary>
    Friend Async Function PayDebt(ByVal debtId As Integer, amount As Integer) As Task(Of sr)

        Dim result As sr
        Dim json As String

        json = Await GetData($"/game/debts/{debtId}/payment/{amount}")
        result = New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

        If result.success = False Then
            ' General error

        End If

        Return result

    End Function


    Friend Async Function CallGetDebts() As Task(Of sr)
        Dim json As String
        Dim result As sr

        json = Await GetData("/game/debts")

        result = New sr(Newtonsoft.Json.Linq.JObject.Parse(json))
        If result.success = False Then 'General server error
        End If

        Return result

    End Function

    ''' <summary>
    ''' Failed or throwing calls yield an empty list; exceptions are logged, not rethrown.
    ''' </summary>
    Friend Async Function GetDebts() As Task(Of List(Of debt_))
        Dim newDebts As New List(Of debt_)
        Dim result As sr

        Try
            result = Await CallGetDebts()

            If result.success Then
                newDebts = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of debt_))(result.data)
            End If
        Catch ex As Exception
            LogException(ex)
        End Try

        Return newDebts
    End Function

End Module
