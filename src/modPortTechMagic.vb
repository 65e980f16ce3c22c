' Loads the port's tech-magic device list from the server, keeps it in deviceList and fills a grid
' with it. Buy and sell requests send one device id and hand back the parsed reply wrapped in sr.
Imports Newtonsoft.Json

Module modPortTechMagic

    ''' <summary>
    ''' Module-wide state that each DisplayInventory call replaces with the latest server result.
    ''' </summary>
    Private deviceList As New List(Of tmDevice_)

    Private Structure tmDevice_
        Public Property Id As Integer
        Public Property Name As String
        Public Property DeviceType As String
        Public Property Description As String
        Public Property SpecialtyPortId As Integer
        Public Property Cost As Long
        Public Property IsActive As Boolean
    End Structure

    Friend Async Function DisplayInventory(grid As Telerik.WinControls.UI.RadGridView) As Task

        deviceList.Clear()
        deviceList = Await GetInventory()

        grid.Rows.Clear()
        For Each d In deviceList
            ' Cells go in the grid's column order: id, name, formatted cost, type, description.
            ' SpecialtyPortId and IsActive are not shown.
            grid.Rows.Add(d.Id, d.Name, modUtils.FormatCredits(d.Cost), d.DeviceType, d.Description)
        Next

    End Function

    Private Async Function GetInventory() As Task(Of List(Of tmDevice_))

        Dim lst As New List(Of tmDevice_)

        Dim buf As String = Await modServerAPI.GetData("/game/port/techmagic")
        Dim res As New sr(Newtonsoft.Json.Linq.JObject.Parse(buf))
        ' An unsuccessful reply returns the empty list, so the grid ends up with no rows.
        If res.success Then lst = JsonConvert.DeserializeObject(Of List(Of tmDevice_))(res.data)
        Return lst

    End Function

    Friend Async Function BuyDevice(deviceId As Integer) As Task(Of sr)

        ' The id becomes the last path segment, so 42 requests /game/port/techmagic/buy/42.
        Dim buf As String = Await modServerAPI.GetData("/game/port/techmagic/buy/" & deviceId)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(buf))

    End Function

    Friend Async Function SellDevice(deviceId As Integer) As Task(Of sr)

        Dim buf As String = Await modServerAPI.GetData("/game/port/techmagic/sell/" & deviceId)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(buf))

    End Function

End Module
