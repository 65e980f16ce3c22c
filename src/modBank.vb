' Wraps the game's bank endpoints: each call awaits GetData with a path built from its string
' arguments, parses the reply with JObject.Parse and wraps it in an sr. Listing runs
' DisplayAccounts, then GetAccounts, then CallGetAccounts; the data field becomes bankAccount_
' values only when success is true. Deposit, Withdraw and CloseAccount log exceptions instead of
' raising them.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module modBank

    Friend Async Function CreateAccount(accountType As String, Days As String, Amount As String) As Task(Of sr)
        ' Account type, days and amount are placed into the path as given, without checks here.
        Dim rsp = Await GetData($"/game/bank/account/type/{accountType}/days/{Days}/amount/{Amount}")
        Dim result As sr
        result = New sr(JObject.Parse(rsp))
        If result.success = True Then
        End If
        Return result
    End Function

    Friend Async Sub DisplayAccounts(grid As Telerik.WinControls.UI.RadGridView)
        Dim BankAccounts As List(Of bankAccount_) = Await GetAccounts()
        ' Clearing happens after the fetch, so old rows stay visible until the request finishes.
        grid.Rows.Clear()
        If IsNothing(BankAccounts) Then Return
        Dim date_ As String
        For Each acc In BankAccounts
            ' Savings accounts leave the maturity cell blank; other types show MatureDate
            ' converted to text.
            date_ = If(acc.AccountType = "savings", "", acc.MatureDate)
            ' Values must follow the grid's column order: id, ship, type, rate, maturity,
            ' formatted balance.
            grid.Rows.Add(acc.Id, acc.ShipId, acc.AccountType, acc.InterestRate, date_, FormatCredits(acc.Balance))
        Next
    End Sub

    Private Async Function CallGetAccounts() As Task(Of sr)
        Dim rsp = Await GetData("/game/bank/accounts")
        Dim result As sr
        result = New sr(JObject.Parse(rsp))
        If result.success = True Then
        End If
        Return result
    End Function

    Private Async Function GetAccounts() As Task(Of List(Of bankAccount_))
        Dim list_ As New List(Of bankAccount_)
        ' Request, parse or deserialization failures are logged and the empty list is returned.
        Try
            Dim r = Await CallGetAccounts()
            If r.success = True Then
                list_ = JsonConvert.DeserializeObject(Of List(Of bankAccount_))(r.data)
            End If
        Catch ex As Exception
            LogException(ex)
        End Try
        Return list_
    End Function

    Friend Async Function Deposit(AccountId As String, Amount As String) As Task(Of sr)
        Dim result As sr
        Try
            Dim rsp = Await GetData($"/game/bank/account/{AccountId}/deposit/{Amount}")
            result = New sr(JObject.Parse(rsp))
        Catch ex As Exception
            LogException(ex)
        End Try
        Return result
    End Function

    Friend Async Function Withdraw(AccountId As String, Amount As String) As Task(Of sr)
        Dim result As sr
        Try
            Dim rsp = Await GetData($"/game/bank/account/{AccountId}/withdraw/{Amount}")
            result = New sr(JObject.Parse(rsp))
        Catch ex As Exception
            LogException(ex)
        End Try
        Return result
    End Function

    Friend Async Function CloseAccount(AccountId As String) As Task(Of sr)
        Dim result As sr
        Try
            Dim rsp = Await GetData($"/game/bank/account/{AccountId}/close")
            result = New sr(JObject.Parse(rsp))
        Catch ex As Exception
            LogException(ex)
        End Try
        Return result
    End Function
End Module
