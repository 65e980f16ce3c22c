' Wraps the game server's planet endpoints: each call goes through modServerAPI, parses the reply
' with JObject.Parse and wraps it in sr, while Planet holds a shared planet record for other code.
Imports System.Text
Imports Newtonsoft.Json.Linq

Module modPlanet

    Friend Planet As sectorInfo.planet_

    Friend Async Function landOnPlanet() As Task(Of sr)
        ' JObject.Parse throws if the reply is not a JSON object, so callers get an exception
        ' rather than an sr.
        Return New sr(JObject.Parse(Await modServerAPI.GetData("/game/planet/land")))
    End Function
    Friend Async Function getPlanetResources() As Task(Of sr)
        Return New sr(JObject.Parse(Await modServerAPI.GetData("/game/planet/resources")))
    End Function

    Friend Async Function TransferToShip(TransferToShipPayload As sectorInfo.planet_) As Task(Of sr)
        ' The whole planet_ record is serialized as the JSON request body.
        Return New sr(JObject.Parse(Await modServerAPI.PostData("/game/planet/transfertoship", Encoding.UTF8, Newtonsoft.Json.JsonConvert.SerializeObject(TransferToShipPayload), "application/json")))
    End Function

    Friend Async Function GetPlanet_old() As Task(Of sectorInfo.planet_)
        Dim foundPlanet As sectorInfo.planet_ = Nothing
        Dim rdata As sr = Await getPlanetResources()
        If rdata.success Then
            ' If success is false, the function returns Nothing instead.
            foundPlanet = Newtonsoft.Json.JsonConvert.DeserializeObject(Of sectorInfo.planet_)(rdata.data)
        End If
        Return foundPlanet
    End Function

    Friend Async Function GetPlanet() As Task(Of sr)
        ' Uses the same land endpoint as landOnPlanet.
        Return New sr(JObject.Parse(Await modServerAPI.GetData("/game/planet/land")))
    End Function

    Friend Async Function TransferToPlanet(TransferToPlanetPayload As sectorInfo.planet_) As Task(Of sr)
        Return New sr(JObject.Parse(Await modServerAPI.PostData("/game/planet/transfertoplanet", Encoding.UTF8, Newtonsoft.Json.JsonConvert.SerializeObject(TransferToPlanetPayload), "application/json")))
    End Function

End Module
