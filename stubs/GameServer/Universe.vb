' Stand-in for the TradeRealms game server, written from the client's calls (src/mod*.vb and the forms):
' it is not the real game server. This file holds the small in-memory universe it serves; field names are
' the JSON keys the client's structures (ship_, sectorInfo_, planet_, debt_, ...) read.
Imports System.Text.Json.Serialization

Public Class Dev ' shipDevice_
    Public ShipDeviceId, DeviceId, ShipId, BayId As Integer
    Public Name As String, Status As Boolean, Damage As Integer, Description As String
    Public SpecialtyPortId As Integer, DeviceType As String, InputType As String
End Class

Public Class Ship ' ship_
    Public id, playerId As Integer, Credits As Double, name As String
    Public holds, fuel, fuelModifier, maxfuel As Integer, status As String
    Public Power, Water, Crystal, Metal, Carbon, Oxygen As Integer
    Public createDate As Date = Now, currentSector As Integer
    Public ForwardBays As New Dictionary(Of String, Integer) From {
        {"AttackDrones", 0}, {"HunterDrones", 0}, {"SectorMines", 0}, {"CloakingEnergy", 0}, {"AntiCloakingEnergy", 0},
        {"GenesisDevices", 0}, {"PlanetProbes", 0}, {"PlasmaWarps", 0}, {"GateWarps", 0}, {"FlashWarps", 0}}
    Public ActiveDeviceBay As Integer = 1, MaxDevicebays As Integer = 3
    Public Devices As New List(Of Dev)
    Public IsInfected As Boolean
    <JsonIgnore> Public Landed As Integer ' id of the planet the ship has landed on, 0 when none
End Class

Public Class Planet ' planet_
    Public Id, PlayerId As Integer, Name, PlanetType, ProductionType As String, Sector As Long, Status As String
    Public Water, Crystal, Metal, Carbon, Oxygen, Power As Long, CreateDate As Date = Now
    Public Fuel, AttackDrones, HunterDrones, PlasmaWarps, GateWarps, FlashWarps, SectorMines, GenesisDevices,
        PlanetProbes, CloakingEnergy, AntiCloakingEnergy, Credits As Long, OwnerName As String
End Class

Public Class Sec ' sector_
    Public Id, PortId, PlanetId As Integer, Warps As String, SpecialtyPortId As Integer, WarpShielding As Long, IsInfected As Boolean
End Class
Public Class PortRec ' port_ and sPort_
    Public Id As Integer, Name As String, Desc As String
End Class
Public Class Res ' resource_
    Public PortId As Integer, Name, BuySell As String, Amount As Integer, Cost As Double, Maximum As Integer
End Class
Public Class Force ' a sector's drones or mines (drone_/mine_ once sent)
    Public Type As String, Status As String = "0", Amount As Long, OwnerName As String, OwnerId As Integer
End Class
Public Class SDev ' sectorDevice_
    Public SectorId As Integer, OwnerName As String, DeviceId As Integer, DeviceName, DeviceStatus, data As String
End Class
Public Class SecState
    Public S As Sec, Port As PortRec, SPort As PortRec, Res As List(Of Res)
    Public Drones As New Force, Mines As New Force, Devices As New List(Of SDev), Reported As Boolean
End Class

Public Class Cat ' tmDevice_ (Tech Magic catalogue), plus InputType for the ship device it becomes
    Public Id As Integer, Name, DeviceType, Description As String, SpecialtyPortId As Integer, Cost As Long, IsActive As Boolean, InputType As String
End Class
Public Class Flea ' a Flea Market listing
    Public Id, DeviceId As Integer, Name, DeviceType As String, InStock As Integer, RetailCost, Cost As Long, Description As String
End Class
Public Class Debt ' debt_
    Public Id As Integer, UserId, ShipId As Long, DebtType, Description As String, CreateDate As Date = Now
    Public InterestRate As Integer, StartAmount, CurrentAmount As Long
End Class
Public Class Acct ' bankAccount_
    Public Id As Integer, ShipId As Long, AccountType As String, MatureDate As Date, InterestRate As Integer, Balance As Long
    <JsonIgnore> Public PlayerId As Integer
End Class
Public Class LogItem ' shipLogItem_
    Public Id, ShipId, UserId As Integer, LogType, Message As String, Status As String = "new", CreateDate As Date = Now
End Class
Public Class NewsItem ' NewsItem_
    Public Id As Integer, NewsType, Message As String, Status As String = "new", CreateDate As Date = Now, UpdateDate As Date = Now
End Class
Public Class Player
    Public Id As Integer, Email, Password, DisplayName As String, Validated As Boolean, ValidationToken, ResetToken As String, Ship As Ship
End Class

Public Class Universe
    ' Sector numbers of the places the client visits.
    Public Const START = 1, PORT = 2, SOL = 3, TECH_MAGIC = 4, FLEA_MARKET = 5, LEGAL = 6, TEAMSTERS = 7, EECC = 8,
        STARBASE = 9, PLANET_SEC = 10, CABAL = 11, ANOMALY = 12
    Public Shared ReadOnly SPortNames As String() = {"Sol", "Tech Magic", "Flea Market", "Off-Tera Legal", "Galactic Teamsters", "EECC", "Starbase Prime"}
    Public Shared ReadOnly SolPrices As New Dictionary(Of String, (Long, String)) ' Sol's items: price and what they fill
    Shared Sub New()
        For Each t In ("HOLDS 500 holds,FUEL_UNIT 10 fuel,ATTACK_DRONES 75 AttackDrones,HUNTER_DRONES 150 HunterDrones,SECTOR_MINES 100 SectorMines," &
                "CLOAKING_ENERGY 40 CloakingEnergy,ANTI_CLOAKING_ENERGY 40 AntiCloakingEnergy,GENESIS_DEVICE 25000 GenesisDevices," &
                "PLANETARY_PROBE 800 PlanetProbes,PLASMA_WARP_DEVICE 8000 PlasmaWarps,GATE_WARP_DEVICE 12000 GateWarps,FLASH_WARP_DEVICE 6000 FlashWarps").Split(","c)
            Dim f = t.Split(" "c)
            SolPrices(f(0)) = (CLng(f(1)), f(2))
        Next
    End Sub

    Public Players As New List(Of Player), Ships As New List(Of Ship), Secs As New Dictionary(Of Integer, SecState)
    Public Planets As New List(Of Planet), Catalog As New List(Of Cat), FleaMarket As New List(Of Flea)
    Public Debts As New List(Of Debt), Accounts As New List(Of Acct), Logs As New List(Of LogItem), News As New List(Of NewsItem)
    Private lastId As Integer = 100

    Public Function NewId() As Integer
        lastId += 1 : Return lastId
    End Function

    Public Sub New()
        Dim warps = {"", "2,3,9,10", "1,3,5,11", "1,2,4,6", "3,7,8", "2,6,12", "3,5,7", "4,6,8", "4,7,9", "1,8,10", "1,9,11", "2,10,12", "5,11"}
        For i = 1 To 12
            Secs(i) = New SecState With {.S = New Sec With {.Id = i, .Warps = warps(i)}}
        Next
        For i = 0 To 6 ' the special ports, in sectors 3..9
            Secs(SOL + i).S.SpecialtyPortId = i + 1
            Secs(SOL + i).SPort = New PortRec With {.Id = i + 1, .Name = SPortNames(i), .Desc = SPortNames(i) & " welcomes you."}
        Next
        Secs(PORT).S.PortId = 1
        Secs(PORT).Port = New PortRec With {.Id = 1, .Name = "Aurora Exchange"}
        Secs(PORT).Res = New List(Of Res)
        For Each t In {"water Sell 500 1000 12", "crystal Buy 200 1000 45", "metal Sell 400 800 30", "carbon Buy 595 600 20", "oxygen Sell 300 500 15", "power Buy 50 1000 60"}
            Dim f = t.Split(" "c)
            Secs(PORT).Res.Add(New Res With {.PortId = 1, .Name = f(0), .BuySell = f(1), .Amount = CInt(f(2)), .Maximum = CInt(f(3)), .Cost = CInt(f(4))})
        Next
        Secs(CABAL).Drones = New Force With {.Type = "CABAL", .Amount = 60, .OwnerName = "Cabal"}
        Secs(CABAL).Mines = New Force With {.Type = "CABAL", .Amount = 20, .OwnerName = "Cabal"}
        Secs(FLEA_MARKET).S.IsInfected = True ' cremlins board ships that enter

        Catalog.AddRange({
            C(1, "Safety Stop", "NAVIGATION", "NONE", 5000, "Stops the ship before a hostile sector."),
            C(9, "Remote Port Scanner", "SCANNER", "SECTOR", 8000, "Scans any sector."),
            C(13, "Warp Shield Detector", "SCANNER", "NONE", 6000, "Detects warp shields."),
            C(22, "Infection Detector", "SCANNER", "NONE", 4000, "Detects cremlins."),
            C(24, "Attack Drone Coordinator", "COMBAT", "SECTOR_VALUE", 12000, "Sends drones to this or a next sector."),
            C(25, "EECC Calling", "COMMUNICATION", "NONE", 3000, "Reports Cabal forces to the EECC."),
            C(26, "Random Emergency Warp", "NAVIGATION", "NONE", 15000, "Warps the ship away from a lost battle."),
            C(30, "Fuel Cell 250", "UTILITY", "NONE", 2000, "Adds 250 fuel once.", False),
            C(33, "Message Beacon 25", "COMMUNICATION", "TEXT", 1500, "Leaves a message in the sector once.", False)})
        FleaMarket.Add(F(1, 30, 3, 1200)) : FleaMarket.Add(F(2, 33, 2, 900)) : FleaMarket.Add(F(3, 22, 1, 2500))

        Dim cap As New Player With {.Id = 1, .Email = "captain@localhost", .Password = "captain1", .DisplayName = "Captain Vega", .Validated = True}
        Dim rookie As New Player With {.Id = 2, .Email = "rookie@localhost", .Password = "rookie1", .DisplayName = "Rookie Orion", .ValidationToken = Token()}
        Players.AddRange({cap, rookie})
        Program.Say($"[mail] to rookie@localhost: e-mail validation token {rookie.ValidationToken}")
        Dim st = New Ship With {.id = 1, .playerId = 1, .name = "Starfarer", .Credits = 50000, .holds = 100, .fuel = 800, .maxfuel = 1000,
            .fuelModifier = 1, .status = "ACTIVE", .Crystal = 20, .Carbon = 10, .Power = 5, .currentSector = START, .IsInfected = True}
        st.ForwardBays("AttackDrones") = 200 : st.ForwardBays("SectorMines") = 50 : st.ForwardBays("GenesisDevices") = 2
        st.ForwardBays("PlasmaWarps") = 1 : st.ForwardBays("GateWarps") = 1 : st.ForwardBays("FlashWarps") = 1
        For Each dv In {(1, 1, False), (9, 1, True), (24, 1, True), (25, 1, True), (33, 2, True), (13, 2, True)}
            AddDevice(st, dv.Item1, dv.Item2).Status = dv.Item3
        Next
        st.Devices.Last.Damage = 25
        cap.Ship = st : Ships.Add(st)
        Dim corsair = New Ship With {.id = 3, .playerId = 0, .name = "Corsair", .Credits = 8000, .holds = 60, .fuel = 500, .maxfuel = 500, .status = "ACTIVE", .currentSector = START}
        corsair.ForwardBays("AttackDrones") = 120 : Ships.Add(corsair)
        Planets.Add(New Planet With {.Id = 1, .PlayerId = 1, .Name = "Terra Nova", .PlanetType = "TERRAN", .ProductionType = "WATER", .Sector = PLANET_SEC,
            .Status = "ACTIVE", .Water = 300, .Crystal = 50, .Metal = 120, .Carbon = 80, .Oxygen = 200, .Power = 40, .Fuel = 400,
            .AttackDrones = 100, .SectorMines = 10, .Credits = 5000, .OwnerName = cap.DisplayName})
        Secs(PLANET_SEC).S.PlanetId = 1

        Debts.Add(New Debt With {.Id = 1, .UserId = 1, .ShipId = 1, .DebtType = "LOAN", .Description = "Loan for Starfarer", .InterestRate = 5, .StartAmount = 40000, .CurrentAmount = 12000})
        Debts.Add(New Debt With {.Id = 2, .UserId = 1, .ShipId = 1, .DebtType = "FINE", .Description = "Fine for speeding at Sol", .StartAmount = 1500, .CurrentAmount = 1500})
        Accounts.Add(New Acct With {.Id = 1, .PlayerId = 1, .ShipId = 1, .AccountType = "savings", .InterestRate = 2, .Balance = 10000, .MatureDate = Now})
        Accounts.Add(New Acct With {.Id = 2, .PlayerId = 1, .ShipId = 1, .AccountType = "cd", .InterestRate = 6, .Balance = 5000, .MatureDate = Now.AddDays(30)})
        AddLog(st, "TRADE", "Sold 40 crystal at Aurora Exchange.")
        AddLog(st, "COMBAT", "Cabal forces sighted in sector 11.")
        AddNews("GENERAL", "Starbase Prime opens its shipyard to new captains.")
        AddNews("COMBAT", "The EECC warns of Cabal forces in sector 11.")
        AddLog(st, "TRADE", "Bought 10 water at Aurora Exchange.") : Logs.Last.CreateDate = Now.AddDays(-3)
        AddNews("GENERAL", "The Cabal retreats from sector 11.") : News.Last.CreateDate = Now.AddDays(-3)
    End Sub

    Private Function C(id As Integer, name As String, type As String, input As String, cost As Long, desc As String, Optional sold As Boolean = True) As Cat
        Return New Cat With {.Id = id, .Name = name, .DeviceType = type, .InputType = input, .Cost = cost, .Description = desc, .SpecialtyPortId = 2, .IsActive = sold}
    End Function
    Private Function F(id As Integer, deviceId As Integer, stock As Integer, cost As Long) As Flea
        Dim k = Catalog.Find(Function(q) q.Id = deviceId)
        Return New Flea With {.Id = id, .DeviceId = deviceId, .Name = k.Name, .DeviceType = k.DeviceType, .InStock = stock, .RetailCost = k.Cost, .Cost = cost, .Description = k.Description}
    End Function

    Public Function AddDevice(sh As Ship, deviceId As Integer, bay As Integer) As Dev
        Dim k = Catalog.Find(Function(q) q.Id = deviceId)
        Dim d As New Dev With {.ShipDeviceId = NewId(), .DeviceId = k.Id, .ShipId = sh.id, .BayId = bay, .Name = k.Name, .Status = True,
            .Description = k.Description, .SpecialtyPortId = k.SpecialtyPortId, .DeviceType = k.DeviceType, .InputType = k.InputType}
        sh.Devices.Add(d) : Return d
    End Function
    Public Sub AddLog(sh As Ship, type As String, msg As String)
        Logs.Add(New LogItem With {.Id = NewId(), .ShipId = sh.id, .UserId = sh.playerId, .LogType = type, .Message = msg})
    End Sub
    Public Sub AddNews(type As String, msg As String)
        News.Add(New NewsItem With {.Id = NewId(), .NewsType = type, .Message = msg})
    End Sub
    Public Shared Function Token() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Class
