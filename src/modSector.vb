' Wraps the game server's sector endpoints. Each function awaits a GET or POST through
' modServerAPI, parses the JSON reply into an sr and returns it to the caller. GetSector and
' GetCurrentSector also deserialize the reply's data into CurrentSector when success is set, so
' that shared field holds whichever of the two succeeded last. The other calls leave module state
' unchanged.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports TradeRealms.sectorInfo

Module modSector
    ''' <summary>
    ''' Stays Nothing until GetSector or GetCurrentSector succeeds; a failed reply keeps the
    ''' previous value rather than clearing it.
    ''' </summary>
    Public CurrentSector As sectorInfo_ = Nothing
    ''' <summary>
    ''' The sector last picked at the helm, which the attack window targets.
    ''' </summary>
    Public SelectedSector As Integer

    Public Async Function ReportCabal(sectorId As Integer) As Task(Of sr)
        Dim response = Await modServerAPI.GetData($"/game/sector/{sectorId}/report_cabal")

        Dim returnData As sr = New sr(JObject.Parse(response))

        If returnData.success Then

        End If

        Return returnData
    End Function

    Public Async Function GetSector(sectorId As Long) As Task(Of sr)
        Dim response = Await modServerAPI.GetData("/game/sector/" & sectorId)

        Dim returnData As sr = New sr(JObject.Parse(response))

        ' For example, GetSector(42) requests "/game/sector/42"; a reply with success false leaves
        ' CurrentSector holding the earlier sector.
        If returnData.success Then CurrentSector = JsonConvert.DeserializeObject(Of sectorInfo_)(returnData.data)

        Return returnData
    End Function

    Public Async Function GetCurrentSector() As Task(Of sr)
        Dim response = Await modServerAPI.GetData("/game/sector")

        Dim returnData As sr = New sr(JObject.Parse(response))

        If returnData.success Then CurrentSector = JsonConvert.DeserializeObject(Of sectorInfo_)(returnData.data)

        Return returnData
    End Function

    Public Async Function ScanCurrentSector() As Task(Of sr)
        Dim response = Await modServerAPI.GetData("/game/sector/scan")

        Dim returnData As sr = New sr(JObject.Parse(response))

        If returnData.success Then

        End If

        Return returnData
    End Function

    Public Async Function ReScanCurrentSector() As Task(Of sr)
        Dim response As String
        Dim returnData As sr

        ' Any exception from the request or the parsing is logged and not rethrown, so the caller
        ' gets returnData as it stood, which is Nothing if GetData or JObject.Parse threw.
        Try
            response = Await modServerAPI.GetData("/game/sector/rescan")

            returnData = New sr(JObject.Parse(response))
            If returnData.success Then

            End If
        Catch ex As Exception
            LogException(ex)
        End Try
        Return returnData
    End Function

    Public Async Function AttackSector(attackPayload As Object) As Task(Of sr)
        ' The caller-built payload is serialized to JSON and posted as UTF-8 with an
        ' application/json content type.
        Dim response = Await modServerAPI.PostData($"/game/sector/attack", System.Text.Encoding.UTF8, JsonConvert.SerializeObject(attackPayload), "application/json")
        Dim returnData As sr = New sr(JObject.Parse(response))

        If returnData.success Then

        End If

        Return returnData
    End Function

    Public Async Function RequestTow() As Task(Of sr)
        Dim response = Await modServerAPI.GetData("/game/requesttow")
        Dim returnData As sr = New sr(JObject.Parse(response))

        If returnData.success Then

        End If

        Return returnData
    End Function

    Public Async Function AttackShip(shipId As Object) As Task(Of sr)
        ' shipId is joined into the path through its string form, so any object the caller passes
        ' becomes the route segment.
        Dim response = Await modServerAPI.GetData("/game/attack/ship/" & shipId)
        Dim returnData As sr = New sr(JObject.Parse(response))

        If returnData.success Then

        End If

        Return returnData
    End Function

End Module
