Imports Newtonsoft.Json.Linq

Module modUser
    Public Async Function Logout() As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/logout")))
    End Function

    Public Async Function RequestResetPW(email As String) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/account/requestreset/" & email)))
    End Function

    Public Async Function ResetPW(email As String, token As String, newPassword As String) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/account/passreset/" & email & "/" & token & "/" & newPassword)))
    End Function

    Public Async Function ValidateEmail(email As String, token As String) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/account/validation/" & email & "/" & token)))
    End Function
End Module
