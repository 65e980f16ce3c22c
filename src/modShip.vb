' Holds the player's ship as shared state and wraps the game's ship and device actions as server
' calls. Each function builds a path, awaits GetData, parses the returned text as a JSON object
' and passes it to New sr. GetShip is the only member that writes CurrentShip: it calls
' RequestShipInfo and deserializes the response's data into a ship_. So code reading CurrentShip
' sees only what the last GetShip stored.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Module modShip

	''' <summary>
	''' Until the first GetShip this holds the structure default: numbers are zero, and strings,
	''' Devices and dates are empty defaults.
	''' </summary>
	Public CurrentShip As ship_

	''' <summary>
	''' Json.NET fills these by matching JSON property names case-insensitively, so "maxFuel" still
	''' reaches maxfuel; absent keys keep defaults.
	''' </summary>
	Public Structure ship_
		Public Property id As Integer
		Public Property playerId As Integer
		Public Property Credits As Double
		Public Property name As String
		Public Property holds As Integer
		Public Property fuel As Integer
		Public Property fuelModifier As Integer
		Public Property maxfuel As Integer
		Public Property status As String
		Public Property Power As Integer
		Public Property Water As Integer
		Public Property Crystal As Integer
		Public Property Metal As Integer
		Public Property Carbon As Integer
		Public Property Oxygen As Integer
		Public Property createDate As Date
		Public Property currentSector As Integer
		''' <summary>
		''' Filled from a nested JSON object; if the key is absent, every count stays zero.
		''' </summary>
		Public Property ForwardBays As forwardBays_
		Public Property ActiveDeviceBay As Integer
		Public Property MaxDevicebays As Integer
		''' <summary>
		''' Stays Nothing when the response has no device list, so check it before looping.
		''' </summary>
		Public Property Devices As List(Of shipDevice_)
		Public Property WaitForLogin As Date
		Public Property IsInfected As Boolean
	End Structure

	Public Structure shipDevice_
		Public Property ShipDeviceId As Integer
		Public Property DeviceId As Integer
		Public Property ShipId As Integer
		Public Property BayId As Integer
		Public Property Name As String
		Public Property Status As Boolean
		Public Property Damage As Integer
		Public Property Description As String
		Public Property SpecialtyPortId As Integer
		Public Property DeviceType As String
		Public Property InputType As String
	End Structure

	Public Structure forwardBays_
		Public Property AttackDrones As Integer
		Public Property HunterDrones As Integer
		Public Property SectorMines As Integer
		Public Property CloakingEnergy As Integer
		Public Property AntiCloakingEnergy As Integer
		Public Property GenesisDevices As Integer
		Public Property PlanetProbes As Integer
		Public Property PlasmaWarps As Integer
		Public Property GateWarps As Integer
		Public Property FlashWarps As Integer
	End Structure

	''' <summary>
	''' Device calls put deviceId straight into the path, so device jettison, repair and cost
	''' requests differ only by their last segment.
	''' </summary>
	Friend Async Function JettisonDevice(deviceId As Integer) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/device/" & deviceId & "/jettison")))
    End Function

	''' <summary>
	''' input is "sector", "sector,amount" or the text a device asks for; it goes URL-encoded in the path.
	''' </summary>
	Friend Async Function ActivateDevice(deviceId As Integer, input As String) As Task(Of sr)
        ' The input is escaped, so "5,100" is sent as "5%2C100".
        Return New sr(JObject.Parse(Await GetData("/game/device/" & deviceId & "/activate/" & Uri.EscapeDataString(input))))
	End Function

	Friend Async Function RepairDevice(deviceId As Integer) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/device/" & deviceId & "/repair")))
	End Function

	Friend Async Function GetRepairDeviceCost(deviceId As Integer) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/device/" & deviceId & "/repaircost")))
	End Function

	Friend Async Function GetShip() As Task(Of sr)
		Dim wsr As sr = Await RequestShipInfo()
		' Replaces the whole structure, so fields missing from this response are reset rather than
		' kept.
		CurrentShip = JsonConvert.DeserializeObject(Of ship_)(wsr.data)
        ' Returns the same response so callers can still read fields beyond the ship data.
        Return wsr
    End Function

	Public Async Function CreateShip(shipName As String) As Task(Of sr)
        Return New sr(JObject.Parse(Await GetData("/game/ship/create/" & shipName)))
	End Function

	Public Async Function moveShip(toSector As String) As Task(Of sr)
        ' toSector goes into the path unescaped, unlike ActivateDevice's input.
        Return New sr(JObject.Parse(Await GetData("/game/ship/move/" & toSector)))
	End Function

	Public Async Function OverspaceMoveShip(toSector As String) As Task(Of sr)
        ' Differs from moveShip only in the "overspace" segment.
        Return New sr(JObject.Parse(Await GetData("/game/ship/overspace/" & toSector)))
	End Function

	Public Async Function RequestShipInfo() As Task(Of sr)
		' Returns the raw response without touching CurrentShip; call GetShip to refresh it.
		Return New sr(JObject.Parse(Await GetData("/game/ship")))
	End Function

	Public Async Function DockShip() As Task(Of sr)
		Return New sr(JObject.Parse(Await GetData("/game/ship/dock")))
	End Function

End Module
