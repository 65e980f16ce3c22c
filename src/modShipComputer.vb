' Requests the ship log and the news from the game server for the last day. Each function appends
' a URL-encoded start date, one day before the current local time, to its path. It then awaits
' GetData for the response text, parses that as a JSON object and returns it wrapped in sr
' whatever its success flag.
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports Telerik.WinControls.RichTextBoxItems
Imports System.Web

Module modShipComputer

    Public Structure shipLogItem_
        Property Id As Integer
        Property ShipId As Integer
        Property UserId As Integer
        Property LogType As String
        Property Message As String
        Property Status As String
        Property CreateDate As Date
    End Structure

    Public Structure NewsItem_
        Property Id As Integer
        Property NewsType As String
        Property Message As String
        Property Status As String
        Property CreateDate As Date
        Property UpdateDate As Date
    End Structure

    Public Async Function GetShipsLog() As Task(Of sr)

        ' The Date becomes text in the current culture's format, then is encoded so spaces,
        ' slashes and colons stay inside the query value.
        Dim StartDate As String = HttpUtility.UrlEncode(Now.AddDays(-1))


        Dim api As String = "/game/computer/shipslog?start_date=" & StartDate

        Dim serverData As String
        serverData = Await GetData(api)

        Dim serverResponse = New sr(JObject.Parse(serverData))

        If serverResponse.success = False Then


        End If

        Return serverResponse

    End Function

    Public Async Function GetNews() As Task(Of sr)

        Dim StartDate As String = HttpUtility.UrlEncode(Now.AddDays(-1))


        Dim api As String = "/game/computer/news?start_date=" & StartDate

        Dim serverData As String
        serverData = Await GetData(api)

        Dim serverResponse = New sr(JObject.Parse(serverData))

        If serverResponse.success = False Then


        End If

        Return serverResponse

    End Function


End Module
