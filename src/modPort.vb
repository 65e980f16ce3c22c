Imports Newtonsoft.Json.Linq

Module modPort

    Friend Async Function getSolInventory() As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/port/sol")))
    End Function

    ''' <summary>
    ''' tradeTag is the button's Tag, such as "WATER_BUY", sent to the port unchanged.
    ''' </summary>
    Friend Async Function TradeResource(tradeTag As String, portId As Integer, amount As String) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/port/trade/" & portId & "/" & tradeTag & "/" & amount)))
    End Function

End Module
