' Sends the remove-cremlins game request and wraps its parsed JSON reply in sr.
Imports Newtonsoft.Json.Linq

Module modGalacticTeamsters
    Public Async Function RemoveCremlins() As Task(Of sr)
        Dim data As String = Await GetData("/game/gt/remove_cremlins")
        Return New sr(JObject.Parse(data))
    End Function
End Module
