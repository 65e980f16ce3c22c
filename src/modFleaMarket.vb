Imports Newtonsoft.Json

Module modFleaMarket

    ''' <summary>
    ''' Newtonsoft fills these properties by name from each JSON item in the reply data, matching
    ''' keys case-insensitively.
    ''' </summary>
    Private Structure fmDevice_
        Public Property Id As Integer
        Public Property DeviceId As Integer
        Public Property Name As String
        Public Property DeviceType As String
        Public Property InStock As Integer
        Public Property RetailCost As Long
        Public Property Cost As Long
        Public Property Description As String
    End Structure

    Friend Async Function DisplayInventory(grid As Telerik.WinControls.UI.RadGridView) As Task

        ' The list starts empty, so a reply with success false still clears the grid and leaves it
        ' with no rows.
        Dim deviceList As New List(Of fmDevice_)
        ' JObject.Parse throws when the reply body is not a JSON object, and that exception
        ' reaches the caller before the grid is cleared.
        Dim res As New sr(Newtonsoft.Json.Linq.JObject.Parse(Await modServerAPI.GetData("/game/port/fleamarket")))
        If res.success Then deviceList = JsonConvert.DeserializeObject(Of List(Of fmDevice_))(res.data)

        grid.Rows.Clear()
        For Each d In deviceList
            ' Values are positional; this order must match the grid's columns.
            grid.Rows.Add(d.Id, d.DeviceId, d.Name, d.DeviceType, d.InStock, FormatCredits(d.RetailCost), FormatCredits(d.Cost), d.Description)
        Next

    End Function

    ''' <summary>
    ''' Neither buying nor selling refreshes the grid, so the stock shown stays as it was until
    ''' DisplayInventory runs again.
    ''' </summary>
    Friend Async Function BuyDevice(deviceId As Integer) As Task(Of sr)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(Await modServerAPI.GetData("/game/port/fleamarket/buy/" & deviceId)))
    End Function

    ''' <summary>
    ''' The reply is wrapped in sr unchanged, and the caller reads its success and desc.
    ''' </summary>
    Friend Async Function SellDevice(deviceId As Integer) As Task(Of sr)
        Return New sr(Newtonsoft.Json.Linq.JObject.Parse(Await modServerAPI.GetData("/game/port/fleamarket/sell/" & deviceId)))
    End Function

End Module
