''' <summary>
''' Groups plain value-type records that describe a sector and what it holds: the sector itself, its
''' port and specialty port, resource lines, drones, mines, a planet with its installed devices, and
''' devices placed in the sector. The records carry no logic. scanResult_ and sectorInfo_ bundle the
''' others, and sectorInfo_ adds a ship list and a hostility flag. Assigning a record copies its
''' fields, but List properties are references, so both copies share one list. Until filled, numbers
''' are zero, flags are False, and strings and lists are Nothing.
''' </summary>
Public Module sectorInfo
    ''' <summary>
    ''' Holds the same bundle as sectorInfo_ without Ships and IsHostile. Drones and Mines are
    ''' single records, not lists.
    ''' </summary>
    Public Structure scanResult_
        Public Property Sector As sector_
        Public Property Port As port_
        Public Property SPort As sPort_
        Public Property Resources As List(Of resource_)
        Public Property Drones As drone_
        Public Property Mines As mine_
        Public Property Planet As planet_
        Public Property Devices As List(Of sectorDevice_)
    End Structure
    ''' <summary>
    ''' Reading a nested structure through a property gives a copy, so info.Sector.Id = 5 does not
    ''' compile. Read Sector into a variable, change it, and assign it back.
    ''' </summary>
    Public Structure sectorInfo_
        Public Property Sector As sector_
        Public Property Port As port_
        Public Property SPort As sPort_
        Public Property Resources As List(Of resource_)
        Public Property Drones As drone_
        Public Property Mines As mine_
        Public Property Planet As planet_
        Public Property Devices As List(Of sectorDevice_)
        ''' <summary>
        ''' Ships stays Nothing unless assigned, so check it before iterating or adding.
        ''' </summary>
        Public Property Ships As List(Of modShip.ship_)
        Public Property IsHostile As Boolean
    End Structure
    Public Structure sectorDevice_
        Public Property SectorId As Integer
        Public Property OwnerName As String
        Public Property DeviceId As Integer
        Public Property DeviceName As String
        Public Property DeviceStatus As String
        Public Property data As String
    End Structure
    Public Structure planetDevice_
        Public Property Id As Integer
        Public Property planetId As Integer
        Public Property OwnerName As String
        Public Property DeviceId As Integer
        Public Property DeviceName As String
        Public Property DeviceStatus As String
        Public Property data As String
        Public Property InstallDate As String
        Public Property InstallCompleteDate As String
    End Structure
    Public Structure planet_
        Public Property Id As Integer
        Public Property PlayerId As Integer
        Public Property Name As String
        Public Property PlanetType As String
        Public Property ProductionType As String
        ''' <summary>
        ''' Sector is Long here while sector_.Id is Integer. Converting this value to Integer throws
        ''' OverflowException above Integer.MaxValue under default overflow checking.
        ''' </summary>
        Public Property Sector As Long
        Public Property Status As String
        Public Property Water As Long
        Public Property Crystal As Long
        Public Property Metal As Long
        Public Property Carbon As Long
        Public Property Oxygen As Long
        Public Property Power As Long
        Public Property CreateDate As String
        Public Property Fuel As Long
        Public Property AttackDrones As Long
        Public Property HunterDrones As Long
        Public Property PlasmaWarps As Long
        Public Property GateWarps As Long
        Public Property FlashWarps As Long
        Public Property SectorMines As Long
        Public Property GenesisDevices As Long
        Public Property PlanetProbes As Long
        Public Property CloakingEnergy As Long
        Public Property AntiCloakingEnergy As Long
        Public Property Credits As Long
        Public Property OwnerName As String
        ''' <summary>
        ''' Copying a planet_ copies only this list reference, so devices added through either copy
        ''' appear in both.
        ''' </summary>
        Public Property Devices As List(Of planetDevice_)
    End Structure
    Public Structure drone_
        Public Property DroneType As String
        Public Property Status As String
        Public Property Amount As Long
        Public Property OwnerName As String
        Public Property SectorId As Long
    End Structure
    Public Structure mine_
        Public Property MineType As String
        Public Property Status As String
        Public Property Amount As Long
        Public Property OwnerName As String
        Public Property SectorId As Long
    End Structure
    Public Structure sector_
        Public Property Id As Integer
        Public Property PortId As Integer
        Public Property PlanetId As Integer
        Public Property Warps As String
        Public Property SpecialtyPortId As Integer
        Public Property WarpShielding As Long
        Public Property IsInfected As Boolean
    End Structure
    Public Structure port_
        Public Property Id As Integer
        Public Property Name As String
    End Structure
    Public Structure sPort_
        Public Property Id As Integer
        Public Property Name As String
        Public Property Desc As String
    End Structure
    Public Structure resource_
        Public Property PortId As Integer
        Public Property Name As String
        Public Property BuySell As String
        Public Property Amount As Integer
        Public Property Cost As Double
        Public Property Maximum As Integer
    End Structure
End Module
