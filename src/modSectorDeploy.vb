' Sends deployment requests to the server through modServerAPI and wraps each reply in an sr. The
' three warp functions POST a JSON body holding the action and target sector. The genesis, drone
' and mine functions use GET and put their arguments in the URL path. Every function awaits the
' server, parses the reply text with JObject.Parse (which throws if the text is not a JSON
' object), and hands that object to sr.
Imports System.Text
Imports System.Threading.Tasks
Imports TradeRealms.modServerAPI

Module modSectorDeploy
    Friend Async Function DeployPlasmaWarp(Action As String, targetSector As Integer) As Task(Of sr)

        ' The anonymous type's property names become the JSON keys, so action "x" and sector 7
        ' serialize to {"action":"x","targetSectorId":7}; renaming a property changes the key that
        ' is sent.
        Dim body As Object = New With {
                .action = Action, .targetSectorId = targetSector
                }

        Dim json As String = Await modServerAPI.PostData("/game/deploy/plasma_warp", Encoding.UTF8, Newtonsoft.Json.JsonConvert.SerializeObject(body), "application/json")
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function

    Friend Async Function DeployGateWarp(Action As String, targetSector As Integer) As Task(Of sr)

        Dim body As Object = New With {
                .action = Action, .targetSectorId = targetSector
                }

        ' Builds the same body as the plasma warp; only the endpoint path differs.
        Dim json As String = Await modServerAPI.PostData("/game/deploy/gate_warp", Encoding.UTF8, Newtonsoft.Json.JsonConvert.SerializeObject(body), "application/json")
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function

    Friend Async Function DeployFlashWarp(Action As String, targetSector As Integer) As Task(Of sr)

        Dim body As Object = New With {
                .action = Action, .targetSectorId = targetSector
                }
        ' Also reuses the plasma warp body, posted to the flash warp path.
        Dim json As String = Await modServerAPI.PostData("/game/deploy/flash_warp", Encoding.UTF8, Newtonsoft.Json.JsonConvert.SerializeObject(body), "application/json")

        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function
    Public Async Function DeployGenesisDevice(planetName As String) As Task(Of sr)

        Dim url As String = "/game/deploy/genesis/name/{0}"
        ' The planet name is escaped, so that it stays one segment of the path.
        Dim API As String = String.Format(url, Uri.EscapeDataString(planetName))
        Dim json As String = Await modServerAPI.GetData(API)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function

    Public Async Function DeployAttackDrones(Amount As Long, DroneStatus As String) As Task(Of sr)

        Dim url As String = "/game/deploy/drones/{0}/status/{1}"
        ' Amount and DroneStatus are inserted into the path as given, so Amount 5 with status "x"
        ' yields "/game/deploy/drones/5/status/x".
        Dim API As String = String.Format(url, Amount, DroneStatus)
        Dim json As String = Await modServerAPI.GetData(API)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function

    Public Async Function UnDeployAttackDrones(Amount As Integer) As Task(Of sr)

        Dim url As String = "/game/undeploy/drones/{0}"
        ' Only the count is sent; for example, 3 gives "/game/undeploy/drones/3".
        Dim API As String = String.Format(url, Amount)
        Dim json As String = Await modServerAPI.GetData(API)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function
    Public Async Function DeployMines(Amount As Integer, MineStatus As String) As Task(Of sr)

        Dim url As String = "/game/deploy/mines/{0}/status/{1}"
        ' Uses the same path layout as the drone request, under the mines path.
        Dim API As String = String.Format(url, Amount, MineStatus)
        Dim json As String = Await modServerAPI.GetData(API)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function

    Public Async Function UnDeployMines(Amount As Integer) As Task(Of sr)

        Dim url As String = "/game/undeploy/mines/{0}"
        ' Sends only the count, like the drone undeploy request.
        Dim API As String = String.Format(url, Amount)
        Dim json As String = Await modServerAPI.GetData(API)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(json))

    End Function

End Module
