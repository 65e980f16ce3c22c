Imports Newtonsoft.Json.Linq

''' <summary>
''' Sends account requests to the server through PostData or GetData, parses each reply as a JSON
''' object and returns it wrapped in an sr. Only Login posts a JSON body and, on success, stores
''' tdata in modServerAPI.SessionToken; the others carry their arguments in the URL path.
''' </summary>
Module modUser
    ''' <summary>
    ''' On success the session token the server returns in tdata goes with every later call.
    ''' </summary>
    Public Async Function Login(email As String, password As String) As Task(Of sr)
        Dim body As String = Newtonsoft.Json.JsonConvert.SerializeObject(New With {.email = email, .password = password})
        Dim result As New sr(JObject.Parse(Await PostData("/account/login", System.Text.Encoding.UTF8, body, "application/json")))
        ' A failed login leaves any earlier token in place.
        If result.success Then modServerAPI.SessionToken = result.tdata
        Return result
    End Function

    Public Async Function Logout() As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/logout")))
    End Function

    Public Async Function RequestResetPW(email As String) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/account/requestreset/" & Uri.EscapeDataString(email))))
    End Function

    Public Async Function ResetPW(email As String, token As String, newPassword As String) As Task(Of sr)
        ' Escaping each part keeps a slash or other reserved character in it from splitting the
        ' path.
        Return New sr(JObject.Parse(Await GetData("/account/passreset/" & Uri.EscapeDataString(email) & "/" & Uri.EscapeDataString(token) & "/" & Uri.EscapeDataString(newPassword))))
    End Function

    Public Async Function ValidateEmail(email As String, token As String) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/account/validation/" & Uri.EscapeDataString(email) & "/" & Uri.EscapeDataString(token))))
    End Function
End Module
