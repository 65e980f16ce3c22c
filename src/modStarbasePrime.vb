''' <summary>
''' Fetches the warship list from the game server at a fixed path and wraps the parsed JSON object
''' in sr. ListWarships returns that same result whether or not its success flag is set. The
''' structures describe a warship with its achievements.
''' </summary>
Module modStarbasePrime

    Structure achievement_

        Public Id As Integer

    End Structure

    Structure warshipRank_

        Public Id As Integer

        Public ShipName As String

        Public Networth As Long

        Public Achievements As List(Of achievement_)

    End Structure

    Friend Async Function ListWarships() As Task(Of sr)

        Dim serverResponse = Await GetWarshipList()
        If serverResponse.success = True Then

            Return serverResponse

        End If

        Return serverResponse

    End Function

    Public Async Function GetWarshipList() As Task(Of sr)

        Dim api As String = "/game/starbaseprime/warships"

        Dim serverData As String

        serverData = Await GetData(api)

        ' Parse throws if the response text is not a JSON object.
        Dim serverResponse = New sr(Newtonsoft.Json.Linq.JObject.Parse(serverData))

        Return serverResponse

    End Function


End Module
