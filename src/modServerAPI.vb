Imports System.Net.Http
Imports System.Net.Http.Headers

''' <summary>
''' Sends the client's calls to the game server at GetServerURL() and returns the reply body. After
''' a login the session token the server returned goes with every call.
''' </summary>
Module modServerAPI

    Private ReadOnly client As New HttpClient()
    Friend SessionToken As String = ""

    Friend Async Function GetData(path As String) As Task(Of String)
        Using request As New HttpRequestMessage(HttpMethod.Get, GetServerURL() & path)
            Return Await SendRequest(request)
        End Using
    End Function

    Friend Async Function PostData(path As String, encoding As System.Text.Encoding, body As String, contentType As String) As Task(Of String)
        Using request As New HttpRequestMessage(HttpMethod.Post, GetServerURL() & path)
            request.Content = New StringContent(body, encoding, contentType)
            Return Await SendRequest(request)
        End Using
    End Function

    Private Async Function SendRequest(request As HttpRequestMessage) As Task(Of String)
        If SessionToken <> "" Then request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", SessionToken)
        Using response As HttpResponseMessage = Await client.SendAsync(request)
            Return Await response.Content.ReadAsStringAsync()
        End Using
    End Function

End Module
