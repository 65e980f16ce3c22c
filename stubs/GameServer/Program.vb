' Stand-in for the TradeRealms game server, written from the client's calls (src/mod*.vb, the forms and the
' protocol the client's helpers agreed on): it is not the real game server. HTTPS on localhost; every answer
' is one JSON object {code, subcode, success, desc, data (Base64 of UTF-8 JSON), tdata} as the client's sr reads.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Text.Json
Imports System.Text.Json.Nodes
Imports System.Text.Json.Serialization
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Hosting
Imports Microsoft.AspNetCore.Http
Imports Microsoft.AspNetCore.Http.Features
Imports Microsoft.Extensions.Hosting
Imports Microsoft.Extensions.Logging

Public Module Program
    Private ReadOnly Gate As New Object, Rnd As New Random()
    Private ReadOnly Sessions As New Dictionary(Of String, Integer), ClientLog As New List(Of String)
    Private ReadOnly Opt As New JsonSerializerOptions With {.IncludeFields = True, .DefaultIgnoreCondition = JsonIgnoreCondition.WhenWritingNull}
    Private U As Universe, A As String(), P As Player, S As Ship ' universe, path captures, current player and ship
    Private Method, Segs(), Json, Auth, IP, Mime As String, Status As Integer, Since As Date ' the current request and answer
    Private ReadOnly CargoKeys As String() = {"Water", "Crystal", "Metal", "Carbon", "Oxygen", "Power"}
    Private ReadOnly DeployStatus As String() = {"ATTACK_ALL_BUT_OWNER", "ATTACK_ALL_BUT_TEAM", "ATTACK_ONLY_CABAL", "DEACTIVATE"}
    Private Const SAFETY_STOP = 1, PORT_SCANNER = 9, DRONE_COORDINATOR = 24, EECC_CALLING = 25, EMERGENCY_WARP = 26, FUEL_CELL = 30, MESSAGE_BEACON = 33

    Sub Main(args As String())
        Dim port = CInt(If(args.Length > 0, args(0), If(Environment.GetEnvironmentVariable("TR_STUB_PORT"), "8443")))
        Dim dir = If(Environment.GetEnvironmentVariable("TR_STUB_HOME"), Environment.GetEnvironmentVariable("HOME") & "/.traderealms-stub")
        Dim cert = X509Certificate2.CreateFromPemFile(Path.Combine(dir, "cert.pem"), Path.Combine(dir, "key.pem"))
        U = New Universe()
        Dim b = WebApplication.CreateBuilder(New String() {})
        b.Logging.ClearProviders()
        b.WebHost.ConfigureKestrel(Sub(o) o.ListenLocalhost(port, Sub(l) l.UseHttps(cert)))
        Dim app = b.Build()
        RunExtensions.Run(app, AddressOf Serve)
        app.Start() ' binds the port, so the line below means the server answers (start.sh waits for it)
        Say($"TradeRealms game server stand-in listening on https://localhost:{port}")
        app.WaitForShutdown()
    End Sub

    ' Writes a line to the console and, when TR_STUB_LOG names a file, appends it there.
    Public Sub Say(line As String)
        System.Console.WriteLine(line)
        Dim f = Environment.GetEnvironmentVariable("TR_STUB_LOG")
        If Not String.IsNullOrEmpty(f) Then File.AppendAllText(f, $"{Now:yyyy-MM-dd HH:mm:ss} {line}{Environment.NewLine}")
    End Sub

    Private Async Function Serve(ctx As HttpContext) As Task
        Dim raw = ctx.Features.Get(Of IHttpRequestFeature)().RawTarget, q = raw.IndexOf("?"c)
        If q >= 0 Then raw = raw.Substring(0, q)
        Dim remote = ctx.Connection.RemoteIpAddress
        If remote IsNot Nothing AndAlso remote.IsIPv4MappedToIPv6 Then remote = remote.MapToIPv4()
        Dim content = Await New StreamReader(ctx.Request.Body).ReadToEndAsync(), text As String, code As Integer, mimeType As String
        SyncLock Gate
            Method = ctx.Request.Method.ToUpperInvariant() : Auth = ctx.Request.Headers.Authorization.ToString() : Json = content
            Segs = raw.Split("/"c, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) Uri.UnescapeDataString(x)).ToArray()
            If Not Date.TryParse(ctx.Request.Query("start_date").ToString(), Since) Then Since = Date.MinValue ' the logs' start_date, if any
            IP = If(remote?.ToString(), "") : Status = 200 : Mime = "application/json" : P = Nothing : S = Nothing
            Try
                text = Route()
            Catch ex As Exception
                Say($"[error] {Method} {raw}: {ex}")
                Status = 500 : text = No("SERVER_ERROR", ex.Message)
            End Try
            code = Status : mimeType = Mime
        End SyncLock
        ctx.Response.StatusCode = code
        ctx.Response.ContentType = mimeType
        Await ctx.Response.WriteAsync(text)
    End Function

    ' ---- helpers ----
    Private Function R(ok As Boolean, code As String, desc As String, Optional data As Object = Nothing, Optional tdata As String = "", Optional subcode As String = "") As String
        Dim d = If(data Is Nothing, "", Convert.ToBase64String(Encoding.UTF8.GetBytes(JsonSerializer.Serialize(data, Opt))))
        Return JsonSerializer.Serialize(New With {.code = code, .subcode = subcode, .success = ok, .desc = desc, .data = d, .tdata = tdata})
    End Function

    Private Function Ok(code As String, desc As String, Optional data As Object = Nothing, Optional tdata As String = "") As String
        Return R(True, code, desc, data, tdata)
    End Function
    Private Function No(code As String, desc As String, Optional data As Object = Nothing, Optional subcode As String = "") As String
        Return R(False, code, desc, data, "", subcode)
    End Function

    ' Matches "METHOD /path/*" against the request (method * = any); each * captures a segment into A.
    Private Function M(pattern As String) As Boolean
        Dim parts = pattern.Split(" "c), ps = parts(1).Split("/"c, StringSplitOptions.RemoveEmptyEntries)
        If (parts(0) <> "*" AndAlso parts(0) <> Method) OrElse ps.Length <> Segs.Length Then Return False
        If Enumerable.Range(0, ps.Length).Any(Function(i) ps(i) <> "*" AndAlso Not ps(i).Equals(Segs(i), StringComparison.OrdinalIgnoreCase)) Then Return False
        A = Enumerable.Range(0, ps.Length).Where(Function(i) ps(i) = "*").Select(Function(i) Segs(i)).ToArray() : Return True
    End Function

    Private Function Nm(t As String) As Long ' a whole number from the path, -1 when it is none
        Dim v As Long
        Return If(Long.TryParse(t, NumberStyles.Integer, CultureInfo.InvariantCulture, v), v, -1)
    End Function

    Private Function Body() As JsonNode ' keys match case-insensitively, as the client's Newtonsoft reads them
        Try
            Return If(JsonNode.Parse(Json, New JsonNodeOptions With {.PropertyNameCaseInsensitive = True}), New JsonObject())
        Catch
            Return New JsonObject()
        End Try
    End Function
    Private Function JNum(n As JsonNode, key As String) As Long
        Dim v = TryCast(n, JsonObject)?(key), d As Double
        If v Is Nothing OrElse Not Double.TryParse(v.ToString(), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return 0
        Return CLng(d)
    End Function
    Private Function JStr(n As JsonNode, key As String) As String
        Return If(TryCast(n, JsonObject)?(key)?.ToString(), "")
    End Function

    ' Reads or changes a ship's or planet's amount by name: a ForwardBays entry or a field such as Water, fuel, Credits.
    Private Function Amt(o As Object, key As String) As Long
        Dim sh = TryCast(o, Ship)
        If sh IsNot Nothing AndAlso sh.ForwardBays.ContainsKey(key) Then Return sh.ForwardBays(key)
        Return Convert.ToInt64(Fld(o, key).GetValue(o))
    End Function
    Private Sub AddAmt(o As Object, key As String, delta As Long)
        Dim sh = TryCast(o, Ship)
        If sh IsNot Nothing AndAlso sh.ForwardBays.ContainsKey(key) Then sh.ForwardBays(key) += CInt(delta) : Return
        Dim f = Fld(o, key)
        f.SetValue(o, Convert.ChangeType(Convert.ToDouble(f.GetValue(o)) + delta, f.FieldType))
    End Sub
    Private Function Fld(o As Object, key As String) As FieldInfo
        Return o.GetType().GetField(key, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
    End Function
    Private Function HoldsUsed(sh As Ship) As Long
        Return CargoKeys.Sum(Function(k) Amt(sh, k))
    End Function

    Private Function Sector(id As Long) As SecState
        Return If(id >= 1 AndAlso U.Secs.ContainsKey(CInt(id)), U.Secs(CInt(id)), Nothing)
    End Function
    Private Function Here() As SecState
        Return U.Secs(S.currentSector)
    End Function
    Private Function WarpsOf(x As SecState) As List(Of Integer)
        Return x.S.Warps.Split(","c, StringSplitOptions.RemoveEmptyEntries).Select(Function(w) CInt(w)).ToList()
    End Function
    Private Function AtSPort(name As String) As Boolean
        Return Here().SPort IsNot Nothing AndAlso Here().SPort.Name = name
    End Function

    ' Forces that fight the current player: Cabal ones, or another player's not set to "attack only Cabal"/"deactivated".
    Private Function Hostile(f As Force) As Long
        Return If(f.Amount > 0 AndAlso f.OwnerId <> P.Id AndAlso (f.Type = "CABAL" OrElse f.Status = "0" OrElse f.Status = "1"), f.Amount, 0)
    End Function

    ' A device that works: on the ship, switched on, in the active bay, damage under 100.
    Private Function Working(sh As Ship, deviceId As Integer) As Dev
        Return sh.Devices.Find(Function(q) q.DeviceId = deviceId AndAlso q.Status AndAlso q.BayId = sh.ActiveDeviceBay AndAlso q.Damage < 100)
    End Function

    ' The sectorInfo_ of a sector as the current player sees it.
    Private Function Info(id As Integer) As Dictionary(Of String, Object)
        Dim x = U.Secs(id), d As New Dictionary(Of String, Object) From {{"Sector", x.S}}
        If x.Port IsNot Nothing Then d("Port") = x.Port : d("Resources") = x.Res
        If x.SPort IsNot Nothing Then d("SPort") = x.SPort
        d("Drones") = New With {.DroneType = x.Drones.Type, .Status = x.Drones.Status, .Amount = x.Drones.Amount, .OwnerName = x.Drones.OwnerName, .SectorId = CLng(id)}
        d("Mines") = New With {.MineType = x.Mines.Type, .Status = x.Mines.Status, .Amount = x.Mines.Amount, .OwnerName = x.Mines.OwnerName, .SectorId = CLng(id)}
        Dim pl = U.Planets.Find(Function(q) q.Sector = id)
        If pl IsNot Nothing Then d("Planet") = pl
        If x.Devices.Count > 0 Then d("Devices") = x.Devices
        Dim ships = U.Ships.Where(Function(q) q.currentSector = id AndAlso q IsNot S).ToList()
        If ships.Count > 0 Then d("Ships") = ships
        d("IsHostile") = Hostile(x.Drones) + Hostile(x.Mines) > 0
        Return d
    End Function

    ' The plain combat rule: the larger force wins, and both sides lose as many as the smaller force had
    ' (the defender's mines go first). Changes the sector's forces; the caller takes the drones off the ship.
    Private Function FightSector(att As Long, x As SecState) As Battle
        Dim dm = Hostile(x.Mines), dd = Hostile(x.Drones), lost = Math.Min(att, dd + dm), ml = Math.Min(dm, lost)
        x.Mines.Amount -= ml : x.Drones.Amount -= lost - ml
        If x.Mines.Amount = 0 Then x.Mines = New Force()
        If x.Drones.Amount = 0 Then x.Drones = New Force()
        Return New Battle With {.attackSector = x.S.Id, .attackDronesLost = lost, .defenseMinesLost = ml, .defenseDronesLost = lost - ml,
            .totalAttackPower = att, .totalDefensePower = dd + dm, .AttackerWon = att > dd + dm}
    End Function

    ' Every fight costs the devices in the ship's active bay 10 damage each (at most 100).
    Private Function DamageBay(sh As Ship) As List(Of Object)
        Dim l As New List(Of Object)
        For Each d In sh.Devices.Where(Function(q) q.BayId = sh.ActiveDeviceBay AndAlso q.Damage < 100)
            Dim hit = Math.Min(10, 100 - d.Damage)
            d.Damage += hit
            l.Add(New With {d.ShipDeviceId, d.Name, .Damage = hit, .NewDamage = d.Damage})
        Next
        Return l
    End Function

    Private Sub Destroy(sh As Ship, why As String)
        U.Ships.Remove(sh)
        Dim owner = U.Players.Find(Function(q) q.Ship Is sh)
        If owner IsNot Nothing Then owner.Ship = Nothing
        U.AddNews("COMBAT", $"The warship {sh.name} was destroyed in sector {sh.currentSector}: {why}.")
    End Sub

    ' A lost battle: a working Random Emergency Warp takes the ship away, otherwise it is destroyed.
    Private Function Lose(sh As Ship, who As String) As String
        Dim ew = Working(sh, EMERGENCY_WARP)
        If ew Is Nothing Then Destroy(sh, "lost a battle") : Return who & "_DESTROYED"
        sh.Devices.Remove(ew)
        sh.currentSector = Enumerable.Range(1, 10).Where(Function(q) q <> sh.currentSector).ElementAt(Rnd.Next(9))
        Return who & "_ESCAPED_EMERGENCY_WARP"
    End Function

    ' ---- the paths ----
    Private Function Route() As String
        If M("GET /") OrElse M("GET /support") OrElse M("GET /account") Then Return Page()
        If M("GET /test/reset") Then U = New Universe() : Return Ok("RESET", "The universe was rebuilt.")
        If M("POST /account/login") Then Return Login()
        If M("GET /account/requestreset/*") Then Return RequestReset(A(0))
        If M("GET /account/passreset/*/*/*") Then Return PassReset(A(0), A(1), A(2))
        If M("GET /account/validation/*/*") Then Return Validate(A(0), A(1))
        If Not (Segs.Length > 0 AndAlso Segs(0) = "game") AndAlso Not M("POST /log/client") Then Return NotFound()

        Dim tok = If(Auth.StartsWith("Bearer ", StringComparison.OrdinalIgnoreCase), Auth.Substring(7).Trim(), "")
        If Not Sessions.ContainsKey(tok) Then Return No("NOT_LOGGED_IN", "You are not logged in.")
        P = U.Players.Find(Function(q) q.Id = Sessions(tok)) : S = P.Ship
        If M("POST /log/client") Then
            ClientLog.Add(Json) : Say($"[client] {P.Email} {IP}: {Json}")
            Return Ok("LOG_RECEIVED", "Log message received.")
        End If
        If M("GET /game/logout") Then Sessions.Remove(tok) : Return Ok("LOGOUT_SUCCESS", "You are logged out.")
        If M("GET /game/starbaseprime/warships") Then
            Dim rank = U.Ships.Select(Function(q) New With {.Id = q.id, .ShipName = q.name, .Networth = CLng(q.Credits) + q.holds * 500L + q.ForwardBays("AttackDrones") * 75L, .Achievements = New List(Of Object)})
            Return Ok("WARSHIP_LIST", "Warship ranking.", rank.OrderByDescending(Function(q) q.Networth).ToList())
        End If
        If M("GET /game/computer/news") Then Return Ok("NEWS", "Galactic news.", U.News.Where(Function(q) q.CreateDate >= Since).ToList())
        If M("GET /game/debts") Then Return Ok("DEBTS", "Your debts.", U.Debts.Where(Function(q) q.UserId = P.Id).ToList())
        If M("* /game/ship/create/*") Then Return CreateShip(A(0))
        If S Is Nothing Then Return No("NO_SHIP", "You have no warship.", New Dictionary(Of String, Object))

        If M("GET /game/ship") Then Return Ok("SHIP_FOUND", "Your warship.", S)
        If M("GET /game/ship/move/*") Then Return MoveShip(Nm(A(0)), False)
        If M("GET /game/ship/overspace/*") Then Return MoveShip(Nm(A(0)), True)
        If M("GET /game/ship/dock") Then
            Dim x = Here()
            If x.Port Is Nothing AndAlso x.SPort Is Nothing Then Return No("SHIP_DOCK_FAILED", "There is no port in this sector.", Info(x.S.Id))
            Return Ok("SHIP_DOCK_SUCCESS", "Docked at " & If(x.Port, x.SPort).Name & ".", Info(x.S.Id))
        End If
        If M("GET /game/ship/devicebay/active/*") Then
            Dim bay = Nm(A(0))
            If bay < 1 OrElse bay > S.MaxDevicebays Then Return No("DEVICE_BAY_INVALID", $"Your ship has device bays 1 to {S.MaxDevicebays}.")
            S.ActiveDeviceBay = CInt(bay) : Return Ok("DEVICE_BAY_ACTIVE", $"Device bay {bay} is now active.", S)
        End If
        If M("GET /game/requesttow") Then
            If S.currentSector = Universe.START Then Return No("REQUEST_TOW_FAILED", "You are already in sector 1.")
            S.currentSector = Universe.START : S.Landed = 0
            U.Debts.Add(New Debt With {.Id = U.NewId(), .UserId = P.Id, .ShipId = S.id, .DebtType = "TOW", .Description = "Tow to sector 1", .StartAmount = 2500, .CurrentAmount = 2500})
            Return Ok("REQUEST_TOW_SUCCESS", "Towed to sector 1 for 2500 credits, owed at Off-Tera Legal.", Info(Universe.START))
        End If
        If M("GET /game/sector") OrElse M("GET /game/sector/rescan") Then Return Ok("SECTOR_INFO", $"Sector {S.currentSector}.", Info(S.currentSector))
        If M("GET /game/sector/scan") Then Return Ok("SECTOR_SCAN", "Neighbouring sectors.", WarpsOf(Here()).Select(Function(w) Info(w)).ToList())
        If M("POST /game/sector/attack") Then Return AttackSector()
        If M("GET /game/sector/*/report_cabal") Then Return ReportCabal(Nm(A(0)))
        If M("GET /game/sector/*") Then
            Dim x = Sector(Nm(A(0)))
            If x Is Nothing Then Return No("NO_SUCH_SECTOR", $"There is no sector {A(0)}.")
            Return Ok("SECTOR_INFO", $"Sector {x.S.Id}.", Info(x.S.Id))
        End If
        If M("GET /game/attack/ship/*") Then Return AttackShip(Nm(A(0)))
        If M("GET /game/deploy/drones/*/status/*") Then Return Deploy(False, Nm(A(0)), A(1), S.currentSector)
        If M("GET /game/deploy/mines/*/status/*") Then Return Deploy(True, Nm(A(0)), A(1), S.currentSector)
        If M("GET /game/undeploy/drones/*") Then Return Undeploy(False, Nm(A(0)))
        If M("GET /game/undeploy/mines/*") Then Return Undeploy(True, Nm(A(0)))
        If M("GET /game/deploy/genesis/name/*") Then Return Genesis(A(0))
        If M("POST /game/deploy/*") Then Return DeployWarp(A(0).ToLowerInvariant())
        If M("GET /game/computer/shipslog") Then Return Ok("SHIPS_LOG", "Your ship's log.", U.Logs.Where(Function(q) q.ShipId = S.id AndAlso q.CreateDate >= Since).ToList())
        If M("GET /game/port/trade/*/*/*") Then Return Trade(Nm(A(0)), A(1).ToUpperInvariant(), Nm(A(2)))
        If M("GET /game/port/sol") Then Return Ok("SOL_INVENTORY", "Sol's price list.", Universe.SolPrices.Select(Function(kv) New With {.Name = kv.Key, .Cost = kv.Value.Item1}).ToList())
        If M("POST /game/port/sol") Then Return SolPurchase()
        If M("GET /game/port/techmagic") Then Return Ok("TECHMAGIC_INVENTORY", "Tech Magic's devices.", U.Catalog.Where(Function(q) q.IsActive).ToList())
        If M("GET /game/port/fleamarket") Then Return Ok("FLEAMARKET_INVENTORY", "The Flea Market's devices.", U.FleaMarket)
        If M("GET /game/port/*/*/*") AndAlso (A(1) = "buy" OrElse A(1) = "sell") Then
            Return DeviceDeal(If(A(0) = "fleamarket", "Flea Market", If(A(0) = "techmagic", "Tech Magic", "?")), Nm(A(2)), A(1) = "buy")
        End If
        If M("GET /game/device/*/*") OrElse M("GET /game/device/*/*/*") Then Return DeviceCall()
        If M("GET /game/debts/*/payment/*") Then Return PayDebt(Nm(A(0)), Nm(A(1)))
        If M("GET /game/gt/remove_cremlins") Then Return RemoveCremlins()
        If M("GET /game/planet/land") Then
            Dim pl = U.Planets.Find(Function(q) q.Sector = S.currentSector)
            If pl Is Nothing Then Return No("PLANET_LAND_FAILED", "There is no planet in this sector.")
            S.Landed = pl.Id : Return Ok("PLANET_LAND_SUCCESS", $"You have landed on {pl.Name}.", pl)
        End If
        If M("GET /game/planet/resources") Then
            Dim pl = LandedPlanet()
            If pl Is Nothing Then Return No("PLANET_NOT_LANDED", "You have not landed on a planet.")
            Return Ok("PLANET_RESOURCES", $"Resources of {pl.Name}.", pl)
        End If
        If M("POST /game/planet/transfertoship") Then Return Transfer(True)
        If M("POST /game/planet/transfertoplanet") Then Return Transfer(False)
        If M("GET /game/bank/accounts") Then Return Ok("BANK_ACCOUNTS", "Your bank accounts.", U.Accounts.Where(Function(q) q.PlayerId = P.Id).ToList())
        If M("GET /game/bank/account/type/*/days/*/amount/*") Then Return CreateAccount(A(0).ToLowerInvariant(), Nm(A(1)), Nm(A(2)))
        If M("GET /game/bank/account/*/*/*") OrElse M("GET /game/bank/account/*/close") Then Return BankCall()
        If M("GET /game/mars/coinflip/amount/*") Then Return CoinFlip(Nm(A(0)))
        If M("GET /game/mars/roulette/type/*/amount/*") Then Return Roulette(A(0).ToUpperInvariant(), Nm(A(1)))
        Return NotFound()
    End Function

    Private Function NotFound() As String
        Status = 404 : Return No("NOT_FOUND", "No such path: /" & String.Join("/", Segs))
    End Function

    Private Function Page() As String
        Mime = "text/html; charset=utf-8"
        Return $"<!DOCTYPE html><html><body><h1>TradeRealms /{String.Join("/", Segs)}</h1><p>Local stand-in for the game server.</p></body></html>"
    End Function

    ' ---- accounts ----
    Private Function FindPlayer(email As String) As Player
        Return U.Players.Find(Function(q) String.Equals(q.Email, email.Trim(), StringComparison.OrdinalIgnoreCase))
    End Function
    Private Function Login() As String
        Dim b = Body(), pl = FindPlayer(JStr(b, "email"))
        If pl Is Nothing OrElse pl.Password <> JStr(b, "password") Then Return No("LOGIN_FAILED", "Invalid e-mail or password.")
        Dim tok = Guid.NewGuid().ToString("N")
        Sessions(tok) = pl.Id
        Return Ok("LOGIN_SUCCESS", $"Welcome, {pl.DisplayName}.", New With {pl.DisplayName, .ExternalIP = IP}, tok)
    End Function
    Private Function RequestReset(email As String) As String
        Dim pl = FindPlayer(email)
        If pl Is Nothing Then Return No("RESET_REQUEST_FAILED", "No such account.")
        pl.ResetToken = Universe.Token() : Say($"[mail] to {pl.Email}: password reset token {pl.ResetToken}")
        Return Ok("RESET_REQUEST_SUCCESS", "A reset token was mailed to you.")
    End Function
    Private Function PassReset(email As String, token As String, pw As String) As String
        Dim pl = FindPlayer(email), why = If(pl Is Nothing, "No such account.", If(pl.ResetToken Is Nothing OrElse pl.ResetToken <> token, "Wrong reset token.",
            If(pw.Length < 6, "Passwords have 6 characters or more.", "")))
        If why <> "" Then Return No("PASSWORD_RESET_FAILED", why)
        pl.Password = pw : pl.ResetToken = Nothing : Return Ok("PASSWORD_RESET_SUCCESS", "Your password was changed.")
    End Function
    Private Function Validate(email As String, token As String) As String
        Dim pl = FindPlayer(email), why = If(pl Is Nothing, "No such account.", If(pl.Validated, "Already validated.", If(pl.ValidationToken <> token, "Wrong token.", "")))
        If why <> "" Then Return No("EMAIL_VALIDATION_FAILED", why)
        pl.Validated = True : pl.ValidationToken = Nothing : Return Ok("EMAIL_VALIDATION_SUCCESS", "E-mail validated.")
    End Function

    Private Function CreateShip(name As String) As String
        name = name.Trim()
        If P.Ship IsNot Nothing Then Return No("SHIP_CREATE_FAILED", $"You already command the warship {P.Ship.name}.")
        If name.Length < 5 OrElse name.Length > 25 Then Return No("SHIP_CREATE_FAILED", "Ship names have 5 to 25 characters.")
        If U.Ships.Any(Function(q) String.Equals(q.name, name, StringComparison.OrdinalIgnoreCase)) Then Return No("SHIP_CREATE_FAILED", $"A warship named {name} already exists.")
        Dim sh As New Ship With {.id = U.NewId(), .playerId = P.Id, .name = name, .Credits = 10000, .holds = 50, .fuel = 500, .maxfuel = 1000,
            .fuelModifier = 1, .status = "ACTIVE", .currentSector = Universe.STARBASE}
        sh.ForwardBays("AttackDrones") = 20
        P.Ship = sh : U.Ships.Add(sh)
        U.Debts.Add(New Debt With {.Id = U.NewId(), .UserId = P.Id, .ShipId = sh.id, .DebtType = "LOAN", .Description = $"Loan for the warship {name}", .InterestRate = 5, .StartAmount = 25000, .CurrentAmount = 25000})
        U.AddNews("GENERAL", $"{P.DisplayName} takes command of the new warship {name}.")
        Return Ok("SHIP_CREATE_SUCCESS", $"The warship {name} is yours.", sh)
    End Function

    ' ---- moving and fighting ----
    Private Function MoveShip(target As Long, overspace As Boolean) As String
        Dim x = Sector(target), cost = If(overspace, 25, 5)
        If x Is Nothing Then Return No("SHIP_MOVE_INVALID_SECTOR", $"There is no sector {target}.")
        If overspace AndAlso Math.Abs(target - S.currentSector) <> 1 Then Return No("SHIP_MOVE_INVALID_SECTOR", $"Overspace reaches only the next sector up or down.")
        If Not overspace AndAlso Not WarpsOf(Here()).Contains(CInt(target)) Then Return No("SHIP_MOVE_INVALID_SECTOR", $"Sector {target} is not a warp of sector {S.currentSector}.")
        If S.fuel < cost Then Return No("SHIP_MOVE_INTERNAL_ERROR", $"The jump needs {cost} fuel.", subcode:="NO_FUEL")
        Dim defense = Hostile(x.Drones) + Hostile(x.Mines), cabal = x.Drones.Type = "CABAL" OrElse x.Mines.Type = "CABAL"
        If defense > 0 AndAlso Working(S, SAFETY_STOP) IsNot Nothing Then Return No("SHIP_MOVE_FAILED_HOSTILE_SAFETY_STOP", $"Sector {target} is hostile: safety stop.")
        S.fuel -= cost : S.Landed = 0
        Dim ar As Battle = Nothing
        If defense > 0 Then
            ar = FightSector(S.ForwardBays("AttackDrones"), x)
            S.ForwardBays("AttackDrones") -= CInt(ar.attackDronesLost)
            If ar.totalAttackPower < ar.totalDefensePower Then
                ar.AttackResult = "ATTACKER_DESTROYED"
                S.currentSector = CInt(target) : Destroy(S, "flew into hostile forces")
                Return Ok("SHIP_DESTROYED", $"Your ship was destroyed by the forces in sector {target}.", ar)
            End If
            ar.DamagedDevices = DamageBay(S)
            ar.AttackResult = If(cabal, "SHIP_MOVE_WAS_HOSTILE", "ATTACK_SECTOR_SUCCESS")
            U.AddLog(S, "COMBAT", $"Fought into sector {target}, lost {ar.attackDronesLost} drones.")
        End If
        S.currentSector = CInt(target)
        S.IsInfected = S.IsInfected OrElse x.S.IsInfected
        Dim d = Info(CInt(target))
        If ar IsNot Nothing Then ' the client reads this data both as attackResult_ and as sectorInfo_
            For Each f In GetType(Battle).GetFields()
                If f.GetValue(ar) IsNot Nothing Then d(f.Name) = f.GetValue(ar)
            Next
            Return Ok(ar.AttackResult, $"You fought your way into sector {target}.", d)
        End If
        If target = Universe.ANOMALY Then
            S.fuel = Math.Max(0, S.fuel - 20)
            Return Ok("SHIP_MOVE_ANOMALY", $"A spatial anomaly in sector {target} drained 20 more fuel from your ship.", d)
        End If
        Return Ok("SHIP_MOVE_SUCCESS", $"Moved to sector {target}.", d)
    End Function

    Private Function AttackSector() As String
        Dim b = Body(), x = Sector(JNum(b, "sectorId")), n = JNum(b, "drones")
        If x Is Nothing Then Return No("ATTACK_SECTOR_INVALID", "There is no such sector.")
        If x.S.Id <> S.currentSector AndAlso Not WarpsOf(Here()).Contains(x.S.Id) Then Return No("ATTACK_SECTOR_INVALID", $"Sector {x.S.Id} is out of reach.")
        If n < 1 OrElse n > S.ForwardBays("AttackDrones") Then Return No("ATTACK_SECTOR_INVALID", $"Send 1 to {S.ForwardBays("AttackDrones")} drones.")
        Dim enemy = Function(f As Force) If(f.Amount > 0 AndAlso f.OwnerId <> P.Id, f.Amount, 0L)
        If enemy(x.Drones) + enemy(x.Mines) = 0 Then Return No("ATTACK_SECTOR_INVALID", $"No enemy forces in sector {x.S.Id}.")
        For Each f In {x.Drones, x.Mines} ' an attack makes even passive forces fight back
            If f.Amount > 0 AndAlso f.OwnerId <> P.Id AndAlso f.Type <> "CABAL" Then f.Status = "0"
        Next
        Dim ar = FightSector(n, x)
        S.ForwardBays("AttackDrones") -= CInt(ar.attackDronesLost)
        ar.DamagedDevices = DamageBay(S)
        ar.AttackResult = If(ar.AttackerWon, "ATTACK_SECTOR_SUCCESS", If(ar.totalAttackPower = ar.totalDefensePower, "ATTACK_SECTOR_DRAW", "ATTACK_SECTOR_FAILED"))
        U.AddLog(S, "COMBAT", $"Attacked sector {x.S.Id} with {n} drones: {ar.AttackResult}.")
        Return Ok(ar.AttackResult, $"Your attack on sector {x.S.Id}: {ar.AttackResult}.", ar)
    End Function

    Private Function AttackShip(id As Long) As String
        Dim t = U.Ships.Find(Function(q) q.id = id), none As New Battle With {.attackSector = S.currentSector, .AttackResult = "NONE"}
        If t Is Nothing OrElse t Is S OrElse t.currentSector <> S.currentSector Then Return No("ATTACK_SHIP_INVALID", "No such warship in this sector.", none)
        Dim att As Long = S.ForwardBays("AttackDrones"), def As Long = t.ForwardBays("AttackDrones"), lost = Math.Min(att, def)
        If att = 0 Then Return No("ATTACK_SHIP_INVALID", "You have no attack drones.", none)
        S.ForwardBays("AttackDrones") -= CInt(lost) : t.ForwardBays("AttackDrones") -= CInt(lost)
        Dim ar As New Battle With {.attackSector = S.currentSector, .attackDronesLost = lost, .defenseDronesLost = lost,
            .totalAttackPower = att, .totalDefensePower = def, .AttackerWon = att > def, .DamagedDevices = DamageBay(S)}
        ar.AttackResult = If(att > def, Lose(t, "DEFENDER"), If(att < def, Lose(S, "ATTACKER"), "DRAW"))
        If P.Ship IsNot Nothing Then U.AddLog(S, "COMBAT", $"Attacked the warship {t.name}: {ar.AttackResult}.")
        Return Ok("ATTACK_SHIP_" & If(att > def, "SUCCESS", If(att < def, "FAILED", "DRAW")), $"Your attack on {t.name}: {ar.AttackResult}.", ar)
    End Function

    Private Function ReportCabal(id As Long) As String
        Dim x = Sector(id)
        If x Is Nothing Then Return No("REPORT_CABAL,FAILED", $"There is no sector {id}.")
        If Not AtSPort("EECC") Then ' away from the EECC a report needs the device and a look at the forces
            If Working(S, EECC_CALLING) Is Nothing Then Return No("REPORT_CABAL,NO_DEVICE", "Away from the EECC a report needs an EECC Calling device in the active bay.")
            If id <> S.currentSector Then Return No("REPORT_CABAL,NOT_IN_SECTOR", $"You are not in sector {id}.")
        End If
        If x.Drones.Type <> "CABAL" AndAlso x.Mines.Type <> "CABAL" Then Return No("REPORT_CABAL,FAILED", $"No Cabal forces in sector {id}.")
        If x.Reported Then Return No("REPORT_CABAL,DUPLICATE", $"Sector {id} was already reported.")
        x.Reported = True
        Return Ok("REPORT_CABAL,SUCCESS", $"Report on sector {id} filed.")
    End Function

    ' ---- deploying ----
    Private Function Deploy(mines As Boolean, n As Long, status As String, id As Integer) As String
        Dim what = If(mines, "mines", "drones"), key = If(mines, "SectorMines", "AttackDrones"), x = U.Secs(id), f = If(mines, x.Mines, x.Drones)
        Dim st = Array.IndexOf(DeployStatus, status.ToUpperInvariant())
        If st < 0 Then Return No("DEPLOY_FAILED", $"Unknown status {status}.")
        If n < 1 OrElse n > S.ForwardBays(key) Then Return No("DEPLOY_FAILED", $"You have {S.ForwardBays(key)} {what}.")
        If f.Amount > 0 AndAlso f.OwnerId <> P.Id Then Return No("DEPLOY_FAILED", $"Sector {id} holds {what} of {f.OwnerName}.")
        S.ForwardBays(key) -= CInt(n)
        f.Amount += n : f.Type = "PLAYER" : f.OwnerId = P.Id : f.OwnerName = P.DisplayName : f.Status = CStr(st)
        Return Ok($"DEPLOY_{what.ToUpper()}_SUCCESS", $"Deployed {n} {what} in sector {id}.", Info(id))
    End Function
    Private Function Undeploy(mines As Boolean, n As Long) As String
        Dim what = If(mines, "mines", "drones"), key = If(mines, "SectorMines", "AttackDrones"), x = Here(), f = If(mines, x.Mines, x.Drones)
        Dim mine = If(f.OwnerId = P.Id, f.Amount, 0)
        If n < 1 OrElse n > mine Then Return No("UNDEPLOY_FAILED", $"You have {mine} {what} here.")
        f.Amount -= n : S.ForwardBays(key) += CInt(n)
        If f.Amount = 0 Then If mines Then x.Mines = New Force() Else x.Drones = New Force()
        Return Ok($"UNDEPLOY_{what.ToUpper()}_SUCCESS", $"Took {n} {what} back on board.", Info(x.S.Id))
    End Function
    Private Function Genesis(name As String) As String
        name = name.Trim()
        If S.ForwardBays("GenesisDevices") < 1 Then Return No("GENESIS_FAILED", "You have no genesis device.")
        If name = "" OrElse name.Length > 50 Then Return No("GENESIS_FAILED", "Names have 1 to 50 characters.")
        If U.Planets.Any(Function(q) q.Sector = S.currentSector) Then Return No("GENESIS_FAILED", "This sector already has a planet.")
        Dim pl As New Planet With {.Id = U.NewId(), .PlayerId = P.Id, .Name = name, .PlanetType = "BARREN", .ProductionType = "NONE", .Sector = S.currentSector, .Status = "ACTIVE", .OwnerName = P.DisplayName}
        U.Planets.Add(pl) : Here().S.PlanetId = pl.Id : S.ForwardBays("GenesisDevices") -= 1
        Return Ok("GENESIS_SUCCESS", $"The planet {name} was created.", Info(S.currentSector))
    End Function
    Private Function DeployWarp(kind As String) As String
        Dim key = If(kind = "plasma_warp", "PlasmaWarps", If(kind = "gate_warp", "GateWarps", If(kind = "flash_warp", "FlashWarps", "")))
        If key = "" Then Return NotFound()
        Dim target = Sector(JNum(Body(), "targetSectorId")), x = Here(), w = WarpsOf(x)
        If S.ForwardBays(key) < 1 Then Return No("DEPLOY_WARP_FAILED", $"You have no {key} left.")
        If target Is Nothing OrElse target Is x Then Return No("DEPLOY_WARP_FAILED", "No such target sector.")
        If w.Contains(target.S.Id) Then Return No("DEPLOY_WARP_FAILED", "That warp exists.")
        If w.Count >= 6 Then Return No("DEPLOY_WARP_FAILED", "This sector has six warps.")
        x.S.Warps = String.Join(",", w.Append(target.S.Id))
        If key = "GateWarps" AndAlso Not WarpsOf(target).Contains(x.S.Id) AndAlso WarpsOf(target).Count < 6 Then target.S.Warps = String.Join(",", WarpsOf(target).Append(x.S.Id))
        S.ForwardBays(key) -= 1
        Return Ok("DEPLOY_WARP_SUCCESS", $"New warp to sector {target.S.Id}.", Info(x.S.Id))
    End Function

    ' ---- ports ----
    Private Function Trade(portId As Long, tag As String, n As Long) As String
        Dim x = Here(), p2 = tag.Split("_"c)
        If x.Port Is Nothing OrElse x.Port.Id <> portId Then Return No("TRADE_FAILED", $"You are not at port {portId}.")
        Dim rs = If(p2.Length = 2, x.Res.Find(Function(q) q.Name.ToUpperInvariant() = p2(0)), Nothing)
        If rs Is Nothing OrElse (p2(1) <> "BUY" AndAlso p2(1) <> "SELL") Then Return No("TRADE_FAILED", $"Unknown trade {tag}.")
        If n < 1 Then Return No("TRADE_FAILED", "Trade at least 1.")
        Dim key = CargoKeys.First(Function(k) k.ToUpperInvariant() = p2(0)), cost = n * rs.Cost
        If p2(1) = "BUY" Then
            If rs.BuySell <> "Sell" Then Return No("TRADE_FAILED", $"This port does not sell {rs.Name}.")
            If n > rs.Amount Then Return No("TRADE_FAILED", $"The port has only {rs.Amount} {rs.Name}.")
            If n > S.holds - HoldsUsed(S) Then Return No("TRADE_FAILED", $"Only {S.holds - HoldsUsed(S)} holds are free.")
            If cost > S.Credits Then Return No("TRADE_FAILED", "Not enough credits.")
            rs.Amount -= CInt(n) : AddAmt(S, key, n) : S.Credits -= cost
        Else
            If rs.BuySell <> "Buy" Then Return No("TRADE_FAILED", $"This port does not buy {rs.Name}.")
            If n > Amt(S, key) Then Return No("TRADE_FAILED", $"You carry only {Amt(S, key)} {rs.Name}.")
            If n > rs.Maximum - rs.Amount Then Return No("TRADE_FAILED", $"The port takes only {rs.Maximum - rs.Amount}.")
            rs.Amount += CInt(n) : AddAmt(S, key, -n) : S.Credits += cost
        End If
        Return Ok("TRADE_SUCCESS", $"{If(p2(1) = "BUY", "Bought", "Sold")} {n} {rs.Name} for {cost} credits.", S)
    End Function

    Private Function SolPurchase() As String
        If Not AtSPort("Sol") Then Return No("SOL_PURCHASE_FAILED", "You are not at Sol.")
        Dim results As New List(Of Object)
        For Each it In If(TryCast(Body(), JsonArray), New JsonArray())
            Dim name = JStr(it, "Name").ToUpperInvariant(), n = JNum(it, "Amount"), res As String
            If Not Universe.SolPrices.ContainsKey(name) Then
                res = "unknown item"
            ElseIf n <= 0 Then
                res = "nothing bought"
            Else
                Dim pr = Universe.SolPrices(name), cost = n * pr.Item1
                If cost > S.Credits Then
                    res = "not enough credits"
                ElseIf pr.Item2 = "fuel" AndAlso S.fuel + n > S.maxfuel Then
                    res = "the fuel tanks are too small"
                Else
                    S.Credits -= cost : AddAmt(S, pr.Item2, n) : res = $"purchased for {cost} credits"
                End If
            End If
            results.Add(New With {.Name = name, .Amount = n, .ItemResult = res})
        Next
        Return Ok("SOL_PURCHASE", "Sol's purchase results.", results)
    End Function

    ' Tech Magic deals by catalogue id (= DeviceId), the Flea Market by listing id; selling pays half the price.
    Private Function DeviceDeal(port As String, id As Long, buy As Boolean) As String
        Dim code = If(buy, "DEVICE_BUY", "DEVICE_SELL"), flea = port = "Flea Market", listing = U.FleaMarket.Find(Function(q) flea AndAlso q.Id = id)
        Dim k = U.Catalog.Find(Function(q) q.Id = If(flea, listing?.DeviceId, id) AndAlso (flea OrElse q.IsActive)), cost = If(flea, listing?.Cost, k?.Cost)
        If Not AtSPort(port) Then Return No(code & "_FAILED", $"You are not docked at {port}.")
        If k Is Nothing Then Return No(code & "_FAILED", $"{port} has no device {id}.")
        If buy Then
            If flea AndAlso listing.InStock < 1 Then Return No("DEVICE_BUY_FAILED", $"{k.Name} is sold out.")
            If cost > S.Credits Then Return No("DEVICE_BUY_FAILED", "Not enough credits.")
            S.Credits -= cost.Value : U.AddDevice(S, k.Id, S.ActiveDeviceBay)
        Else
            Dim d = S.Devices.Find(Function(q) q.DeviceId = k.Id)
            If d Is Nothing Then Return No("DEVICE_SELL_FAILED", $"Your ship has no {k.Name}.")
            cost \= 2 : S.Credits += cost.Value : S.Devices.Remove(d)
        End If
        If flea Then listing.InStock += If(buy, -1, 1)
        Return Ok(code & "_SUCCESS", $"{If(buy, "Bought", "Sold")} {k.Name} for {cost} credits.", S)
    End Function

    ' /game/device/{shipDeviceId}/jettison | repair | repaircost | bay/{bay} | activate/{input}
    Private Function DeviceCall() As String
        Dim d = S.Devices.Find(Function(q) q.ShipDeviceId = Nm(A(0))), op = A(1).ToLowerInvariant()
        If d Is Nothing Then Return No("DEVICE_NOT_FOUND", $"Your ship has no device {A(0)}.")
        Dim cost As Long = d.Damage * 100L
        If A.Length = 2 AndAlso op = "jettison" Then S.Devices.Remove(d) : Return Ok("DEVICE_JETTISONED", $"{d.Name} was jettisoned.", S)
        If A.Length = 2 AndAlso op = "repaircost" Then Return Ok("DEVICE_REPAIR_COST", $"Repair costs {cost} credits.", cost, CStr(cost))
        If A.Length = 2 AndAlso op = "repair" Then
            If d.Damage = 0 Then Return No("DEVICE_REPAIR_FAILED", $"{d.Name} is not damaged.")
            If cost > S.Credits Then Return No("DEVICE_REPAIR_FAILED", "Not enough credits.")
            S.Credits -= cost : d.Damage = 0 : Return Ok("DEVICE_REPAIR_SUCCESS", $"{d.Name} was repaired.", S)
        End If
        If A.Length = 3 AndAlso op = "bay" Then
            Dim bay = Nm(A(2))
            If bay < 1 OrElse bay > S.MaxDevicebays Then Return No("DEVICE_BAY_INVALID", $"Your ship has device bays 1 to {S.MaxDevicebays}.")
            d.BayId = CInt(bay) : Return Ok("DEVICE_BAY_UPDATED", $"{d.Name} moved to bay {bay}.", S)
        End If
        If A.Length = 3 AndAlso op = "activate" Then Return Activate(d, A(2))
        Return NotFound()
    End Function

    Private Function Activate(d As Dev, input As String) As String
        If d.BayId <> S.ActiveDeviceBay Then Return No("DEVICE_ACTIVATE_FAILED", $"{d.Name} is not in the active bay ({S.ActiveDeviceBay}).")
        If d.Damage >= 100 Then Return No("DEVICE_ACTIVATE_FAILED", $"{d.Name} is too damaged to work.")
        Dim args = input.Split(","c).Select(Function(q) q.Trim()).ToArray()
        Select Case d.DeviceId
            Case PORT_SCANNER
                Dim x = Sector(Nm(args(0)))
                If x Is Nothing Then Return No("DEVICE_ACTIVATE_FAILED", $"There is no sector {args(0)}.")
                Dim pn = If(x.Port, x.SPort)
                Return Ok("DEVICE_ACTIVATE_SUCCESS", $"Sector {x.S.Id}: {If(pn Is Nothing, "no port", pn.Name)}.", Info(x.S.Id))
            Case DRONE_COORDINATOR
                Dim x = Sector(Nm(args(0)))
                If x Is Nothing OrElse args.Length < 2 Then Return No("DEVICE_ACTIVATE_FAILED", "Give sector,amount.")
                If x.S.Id <> S.currentSector AndAlso Not WarpsOf(Here()).Contains(x.S.Id) Then Return No("DEVICE_ACTIVATE_FAILED", $"Sector {x.S.Id} is out of reach.")
                Return Deploy(False, Nm(args(1)), "ATTACK_ALL_BUT_OWNER", x.S.Id)
            Case MESSAGE_BEACON
                If input.Trim() = "" Then Return No("DEVICE_ACTIVATE_FAILED", "The beacon needs a message.")
                Here().Devices.Add(New SDev With {.SectorId = S.currentSector, .OwnerName = P.DisplayName, .DeviceId = d.DeviceId, .DeviceName = d.Name, .DeviceStatus = "ACTIVE", .data = input})
                S.Devices.Remove(d) : Return Ok("DEVICE_ACTIVATE_SUCCESS", "Beacon left in this sector.", Info(S.currentSector))
            Case FUEL_CELL
                S.fuel = Math.Min(S.maxfuel, S.fuel + 250) : S.Devices.Remove(d)
                Return Ok("DEVICE_ACTIVATE_SUCCESS", $"Fuel is now {S.fuel}.", S)
            Case Else ' devices without an action are switched on or off
                d.Status = Not d.Status
                Return Ok("DEVICE_ACTIVATE_SUCCESS", $"{d.Name} is now {If(d.Status, "on", "off")}.", S)
        End Select
    End Function

    Private Function PayDebt(id As Long, n As Long) As String
        If Not AtSPort("Off-Tera Legal") Then Return No("DEBT_PAYMENT_FAILED", "You are not at Off-Tera Legal.")
        Dim dt = U.Debts.Find(Function(q) q.Id = id AndAlso q.UserId = P.Id)
        If dt Is Nothing Then Return No("DEBT_PAYMENT_FAILED", $"You have no debt {id}.")
        If dt.CurrentAmount <= 0 Then Return No("DEBT_PAYMENT_FAILED", "This debt is already paid.")
        If n < 1 OrElse n > dt.CurrentAmount Then Return No("DEBT_PAYMENT_FAILED", $"Pay 1 to {dt.CurrentAmount} credits.")
        If n > S.Credits Then Return No("DEBT_PAYMENT_FAILED", "Not enough credits.")
        S.Credits -= n : dt.CurrentAmount -= n
        Return Ok("DEBT_PAYMENT_SUCCESS", $"Paid {n} credits; {dt.CurrentAmount} remain.", dt)
    End Function

    Private Function RemoveCremlins() As String
        Const FEE = 5000
        If Not AtSPort("Galactic Teamsters") Then Return No("GT_REMOVE_CREMLINS", "You are not at the Galactic Teamsters.")
        If Not S.IsInfected Then Return No("GT_REMOVE_CREMINS_NOT_INFECTED", "Your ship has no cremlins.")
        If S.Credits < FEE Then Return No("GT_REMOVE_CREMINS_NOT_ENOUGH_CREDITS", $"Removal costs {FEE} credits.")
        S.Credits -= FEE : S.IsInfected = False
        Return Ok("GT_REMOVE_CREMLINS_SUCCESS", "Your ship is cremlin free.", S)
    End Function

    ' ---- planets ----
    Private Function LandedPlanet() As Planet
        Return U.Planets.Find(Function(q) q.Id = S.Landed AndAlso q.Sector = S.currentSector)
    End Function
    ' Moves the amounts given in the planet_ body between the landed planet and the ship, all or nothing.
    Private Function Transfer(toShip As Boolean) As String
        Dim code = If(toShip, "PLANET_TRANSFER_TO_SHIP", "PLANET_TRANSFER_TO_PLANET"), pl = LandedPlanet(), b = Body()
        If pl Is Nothing Then Return No(code & "_FAILED", "You have not landed on a planet.")
        If pl.PlayerId <> P.Id Then Return No(code & "_FAILED", $"{pl.Name} is not your planet.")
        Dim keys = CargoKeys.Concat({"Fuel", "Credits"}).Concat(S.ForwardBays.Keys).ToList(), moved As New List(Of String)
        Dim src As Object = If(toShip, pl, S), dest As Object = If(toShip, S, pl)
        For Each k In keys
            Dim n = JNum(b, k)
            If n < 0 Then Return No(code & "_FAILED", $"Negative amount of {k}.")
            If n > Amt(src, k) Then Return No(code & "_FAILED", $"Not enough {k}: {Amt(src, k)} available.")
        Next
        Dim cargo = CargoKeys.Sum(Function(k) JNum(b, k))
        If toShip AndAlso cargo > S.holds - HoldsUsed(S) Then Return No(code & "_FAILED", $"Only {S.holds - HoldsUsed(S)} holds are free.")
        If toShip AndAlso S.fuel + JNum(b, "Fuel") > S.maxfuel Then Return No(code & "_FAILED", "The fuel tanks are too small.")
        For Each k In keys
            Dim n = JNum(b, k)
            If n > 0 Then AddAmt(src, k, -n) : AddAmt(dest, k, n) : moved.Add($"{n} {k}")
        Next
        If moved.Count = 0 Then Return No(code & "_FAILED", "Nothing to transfer.")
        Return Ok(code & "_SUCCESS", "Transferred " & String.Join(", ", moved) & ".", pl)
    End Function

    ' ---- bank ----
    Private Function CreateAccount(type As String, days As Long, n As Long) As String
        If type <> "savings" AndAlso type <> "cd" Then Return No("BANK_FAILED", "Account types are savings and cd.")
        If type = "cd" AndAlso days < 1 Then Return No("BANK_FAILED", "A cd account needs at least 1 day.")
        If n < 1 OrElse n > S.Credits Then Return No("BANK_FAILED", "Not enough credits.")
        Dim ac As New Acct With {.Id = U.NewId(), .PlayerId = P.Id, .ShipId = S.id, .AccountType = type, .Balance = n,
            .InterestRate = If(type = "savings", 2, 5 + CInt(Math.Min(days, 365) \ 90)), .MatureDate = If(type = "savings", Now, Now.AddDays(days))}
        U.Accounts.Add(ac) : S.Credits -= n
        Return Ok("BANK_ACCOUNT_CREATED", $"Account {ac.Id} was opened with {n} credits.", ac)
    End Function
    ' /game/bank/account/{id}/deposit/{n} | withdraw/{n} | close
    Private Function BankCall() As String
        Dim ac = U.Accounts.Find(Function(q) q.Id = Nm(Segs(3)) AndAlso q.PlayerId = P.Id), n = If(Segs.Length > 5, Nm(Segs(5)), 0)
        If ac Is Nothing Then Return No("BANK_NO_SUCH_ACCOUNT", $"You have no account {Segs(3)}.")
        Select Case Segs(4).ToLowerInvariant() & If(Segs.Length > 5, "/", "")
            Case "deposit/"
                If n < 1 OrElse n > S.Credits Then Return No("BANK_FAILED", "Not enough credits.")
                S.Credits -= n : ac.Balance += n : Return Ok("BANK_DEPOSIT_SUCCESS", $"Deposited {n} credits.", ac)
            Case "withdraw/"
                If n < 1 OrElse n > ac.Balance Then Return No("BANK_FAILED", $"The balance is {ac.Balance}.")
                S.Credits += n : ac.Balance -= n : Return Ok("BANK_WITHDRAW_SUCCESS", $"Withdrew {n} credits.", ac)
            Case "close"
                U.Accounts.Remove(ac) : S.Credits += ac.Balance
                Return Ok("BANK_ACCOUNT_CLOSED", $"Closed; paid out {ac.Balance} credits.", ac)
        End Select
        Return NotFound()
    End Function

    ' ---- Mars ----
    Private Function CoinFlip(n As Long) As String
        If n < 1 OrElse n > S.Credits Then Return No("COINFLIP_FAILED", "Not enough credits.")
        Dim side = If(Rnd.Next(2) = 0, "HEADS", "TAILS"), won = side = "HEADS"
        S.Credits += If(won, n, -n)
        Return Ok(If(won, "COINFLIP_WIN", "COINFLIP_LOSE"), $"The coin shows {side}.",
                 New With {.Side = side, .Won = won, .BetAmount = n, .PayoutAmount = If(won, 2 * n, 0)})
    End Function
    Private Function Roulette(type As String, n As Long) As String
        Dim num As Long = Nm(type), reds = {1, 3, 5, 7, 9, 12, 14, 16, 18, 19, 21, 23, 25, 27, 30, 32, 34, 36}
        If Not {"RED", "BLACK", "ODD", "EVEN"}.Contains(type) AndAlso (num < 0 OrElse num > 36) Then Return No("ROULETTE_FAILED", "Bet RED, BLACK, ODD, EVEN or 0 to 36.")
        If n < 1 OrElse n > S.Credits OrElse n > Integer.MaxValue \ 36 Then Return No("ROULETTE_FAILED", "Not enough credits.")
        Dim spin = Rnd.Next(37), red = reds.Contains(spin)
        Dim won = If(num >= 0, spin = num, spin > 0 AndAlso If(type = "RED", red, If(type = "BLACK", Not red, (spin Mod 2 = 1) = (type = "ODD"))))
        Dim payout = If(won, If(num >= 0, 36 * n, 2 * n), 0)
        S.Credits += payout - n
        Return Ok(If(won, "ROULETTE_WIN", "ROULETTE_LOSE"), $"The ball lands on {spin}.",
                 New With {.BetType = type, .BetAmount = n, .PayoutAmount = payout, .SpinPosition = CStr(spin)})
    End Function
End Module

Public Class Battle ' attackResult_
    Public attackSector As Integer, attackDronesLost, defenseDronesLost, attackMinesLost, defenseMinesLost, totalAttackPower, totalDefensePower As Long
    Public AttackerWon As Boolean, AttackResult As String, DamagedDevices As List(Of Object)
End Class
