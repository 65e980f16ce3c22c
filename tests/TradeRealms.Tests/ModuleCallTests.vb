Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' The module calls that no screen reaches, made after logging in as a caller would make them;
''' each result is what its caller reads, and the ship is fetched again to see what the stand-in did.
''' </summary>
Public Class ModuleCallTests

    ''' <summary>
    ''' Fetches the ship again before reading Credits, so each check sees the balance the server
    ''' holds after the previous call.
    ''' </summary>
    Private Shared Async Function Credits() As Task(Of Double)
        Await modShip.GetShip()
        Return CurrentShip.Credits
    End Function

    ''' <summary>The last token the stand-in mailed (its [mail] lines in TR_STUB_LOG stand for the e-mails).</summary>
    Private Shared Function MailedToken(what As String) As String
        Dim lines = IO.File.ReadAllLines(Environment.GetEnvironmentVariable("TR_STUB_LOG"))
        ' The token is the last space-separated word of the newest matching line, so a re-sent
        ' mail's token takes precedence over an older one. Last throws if no such line exists.
        Return lines.Last(Function(l) l.Contains("[mail] to rookie@localhost: " & what)).Split(" "c).Last()
    End Function

    <Fact>
    Public Sub BankAccountsMoveCreditsBetweenShipAndAccount()
        Run(Async Function()
                Await Login()
                Dim r = Await modBank.CreateAccount("savings", "0", "2000")
                Assert.Equal("BANK_ACCOUNT_CREATED", r.code)
                Dim id = JsonConvert.DeserializeObject(Of bankAccount_)(r.data).Id
                ' Opening the account takes its 2,000 from the ship: 50,000 − 2,000 = 48,000.
                Assert.Equal(48000.0, Await Credits())
                r = Await modBank.Deposit(id, "1000")
                Assert.Equal(3000, JsonConvert.DeserializeObject(Of bankAccount_)(r.data).Balance)
                r = Await modBank.Withdraw(id, "500")
                Assert.Equal(2500, JsonConvert.DeserializeObject(Of bankAccount_)(r.data).Balance)
                ' After depositing 1,000 and withdrawing 500, the ship holds 48,000 − 1,000 + 500
                ' = 47,500 and the account holds 2,000 + 1,000 − 500 = 2,500.
                Assert.Equal(47500.0, Await Credits())

                Dim grid As New Telerik.WinControls.UI.RadGridView()
                ' The grid gets six text columns before DisplayAccounts fills it, one for each of
                ' the six cell values read from a row.
                For i = 1 To 6 : grid.Columns.Add(New Telerik.WinControls.UI.GridViewTextBoxColumn()) : Next
                modBank.DisplayAccounts(grid)
                Await WaitFor(Function() grid.Rows.Count = 3)
                ' Row 0 is an account already present, number 1, holding 10,000. Row 1 is a cd
                ' whose fifth cell is not empty. Row 2 is the new account with its 2,500.
                Assert.Equal({"1", "1", "savings", "2", "", "10,000"}, grid.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
                Assert.Equal("cd", grid.Rows(1).Cells(2).Value)
                Assert.NotEqual("", grid.Rows(1).Cells(4).Value)
                Assert.Equal("2,500", grid.Rows(2).Cells(5).Value)

                r = Await modBank.CloseAccount(id)
                Assert.Equal("BANK_ACCOUNT_CLOSED", r.code)
                ' Closing pays the 2,500 balance back: 47,500 + 2,500 = 50,000.
                Assert.Equal(50000.0, Await Credits())

                ' Refusals: no such account, more than the balance, more than the ship holds.
                r = Await modBank.Deposit(id, "100")
                Assert.Equal({"BANK_NO_SUCH_ACCOUNT", "False", "You have no account " & id & "."}, {r.code, r.success.ToString(), r.desc})
                ' Account 1 holds 10,000, so a withdrawal of 20,000 is refused.
                r = Await modBank.Withdraw("1", "20000")
                Assert.Equal({"BANK_FAILED", "The balance is 10000."}, {r.code, r.desc})
                ' A 60,000 cd is more than the ship's 50,000 credits.
                r = Await modBank.CreateAccount("cd", "30", "60000")
                Assert.Equal({"False", "Not enough credits."}, {r.success.ToString(), r.desc})
            End Function)
    End Sub

    <Fact>
    Public Sub MarsBetsWinOrLoseTheStakeAsTheStandInDraws()
        Run(Async Function()
                Await Login()
                Dim r = Await modMars.PlaceCoinFlipBet(100)
                ' Won is read from the reply's data, so either outcome is checked: winning or
                ' losing 100 on 50,000 gives 50,100 or 49,900.
                Dim won = CBool(JObject.Parse(r.data)("Won"))
                Assert.Equal(If(won, "COINFLIP_WIN", "COINFLIP_LOSE"), r.code)
                Assert.Equal(If(won, 50100.0, 49900.0), Await Credits())

                Dim before = CurrentShip.Credits
                r = Await modMars.PlaceRouletteBet("RED", 200)
                Dim spin = JsonConvert.DeserializeObject(Of modMars.rouletteResult_)(r.data)
                Assert.Equal(If(spin.PayoutAmount > 0, "ROULETTE_WIN", "ROULETTE_LOSE"), r.code)
                Assert.Equal("The ball lands on " & spin.SpinPosition & ".", r.desc)
                ' The expected balance takes off the 200 stake and adds the payout. With a payout
                ' of 0 the spin costs 200 and the code is ROULETTE_LOSE.
                Assert.Equal(before + spin.PayoutAmount - 200, Await Credits())

                ' A stake of 1,000,000 is more than the ship holds.
                r = Await modMars.PlaceCoinFlipBet(1000000)
                Assert.Equal({"COINFLIP_FAILED", "False", "Not enough credits."}, {r.code, r.success.ToString(), r.desc})
                ' PURPLE is not a roulette colour, so the bet fails.
                r = Await modMars.PlaceRouletteBet("PURPLE", 10)
                Assert.Equal({"ROULETTE_FAILED", "False"}, {r.code, r.success.ToString()})
            End Function)
    End Sub

    <Fact>
    Public Sub PlanetTransfersMoveResourcesBetweenLandedPlanetAndShip()
        Run(Async Function()
                Await Login()
                ' To sector 10 as the helm's warp buttons move: move, fetch the ship, show the result.
                Dim moved = Await moveShip(10)
                Await Main.DisplayShip()
                Await Main.ProcessShipMoveResult(moved)
                ' Not landed yet: refused, and GetPlanet_old gives an empty record.
                Dim r = Await modPlanet.getPlanetResources()
                Assert.Equal({"PLANET_NOT_LANDED", "False"}, {r.code, r.success.ToString()})
                ' The older getter reports that no planet is available as a record with Id 0, not
                ' as a failure.
                Assert.Equal(0, (Await modPlanet.GetPlanet_old()).Id)

                Assert.True((Await modPlanet.landOnPlanet()).success)
                r = Await modPlanet.GetPlanet()
                Assert.Equal("Terra Nova", JsonConvert.DeserializeObject(Of sectorInfo.planet_)(r.data).Name)
                Assert.Equal("PLANET_RESOURCES", (Await modPlanet.getPlanetResources()).code)
                Assert.Equal(300, (Await modPlanet.GetPlanet_old()).Water)

                r = Await modPlanet.TransferToShip(New sectorInfo.planet_ With {.Water = 50, .AttackDrones = 10})
                Assert.Equal("PLANET_TRANSFER_TO_SHIP_SUCCESS", r.code)
                ' Taking 50 of the planet's 300 water leaves 250 on the planet.
                Assert.Equal(250, JsonConvert.DeserializeObject(Of sectorInfo.planet_)(r.data).Water)
                r = Await modPlanet.TransferToPlanet(New sectorInfo.planet_ With {.Crystal = 20})
                ' Giving 20 crystal leaves the planet with 70.
                Assert.Equal(70, JsonConvert.DeserializeObject(Of sectorInfo.planet_)(r.data).Crystal)
                Await modShip.GetShip()
                ' The ship ends holding the 50 water it took and no crystal after giving 20 to the
                ' planet.
                Assert.Equal({50, 0}, {CurrentShip.Water, CurrentShip.Crystal})

                r = Await modPlanet.TransferToShip(New sectorInfo.planet_ With {.Water = 1000})
                ' 1,000 water is more than the planet's remaining 250, and the reply names the
                ' amount available.
                Assert.Equal({"PLANET_TRANSFER_TO_SHIP_FAILED", "False", "Not enough Water: 250 available."}, {r.code, r.success.ToString(), r.desc})
            End Function)
    End Sub

    <Fact>
    Public Sub PasswordResetAndEmailValidationNeedTheMailedToken()
        Run(Async Function()
                Await Login("rookie@localhost", "rookie1")
                Dim r = Await modUser.ValidateEmail("rookie@localhost", "wrong")
                Assert.Equal({"EMAIL_VALIDATION_FAILED", "False", "Wrong token."}, {r.code, r.success.ToString(), r.desc})
                ' The correct token is read from the validation mail line that the server logged.
                r = Await modUser.ValidateEmail("rookie@localhost", MailedToken("e-mail validation token"))
                Assert.Equal("EMAIL_VALIDATION_SUCCESS", r.code)

                r = Await modUser.RequestResetPW("nobody@localhost")
                Assert.Equal({"RESET_REQUEST_FAILED", "False", "No such account."}, {r.code, r.success.ToString(), r.desc})
                Assert.True((Await modUser.RequestResetPW("rookie@localhost")).success)
                r = Await modUser.ResetPW("rookie@localhost", "wrong", "newpass1")
                Assert.Equal({"PASSWORD_RESET_FAILED", "False", "Wrong reset token."}, {r.code, r.success.ToString(), r.desc})
                ' A password may hold characters that mean something in a path.
                r = Await modUser.ResetPW("rookie@localhost", MailedToken("password reset token"), "new/pass?1")
                Assert.Equal("PASSWORD_RESET_SUCCESS", r.code)
                ' Logging in with the new password shows the reset stored it unchanged.
                Assert.True((Await modUser.Login("rookie@localhost", "new/pass?1")).success)
            End Function)
    End Sub

    <Fact>
    Public Sub RepairCostsCreditsAndClearsTheDamage()
        Run(Async Function()
                Await Login()
                Dim r = Await modShip.GetRepairDeviceCost(106)
                ' The cost comes back as text in tdata, not as JSON in data.
                Assert.Equal({"DEVICE_REPAIR_COST", "2500"}, {r.code, r.tdata})
                r = Await modShip.RepairDevice(106)
                Assert.Equal("DEVICE_REPAIR_SUCCESS", r.code)
                Dim ship = JsonConvert.DeserializeObject(Of ship_)(r.data)
                ' Paying the 2,500 out of 50,000 leaves 47,500, and device 106's damage is cleared
                ' to 0.
                Assert.Equal(47500.0, ship.Credits)
                Assert.Equal(0, ship.Devices.Find(Function(d) d.ShipDeviceId = 106).Damage)

                ' A second repair of the now undamaged device is refused.
                r = Await modShip.RepairDevice(106)
                Assert.Equal({"DEVICE_REPAIR_FAILED", "False", "Warp Shield Detector is not damaged."}, {r.code, r.success.ToString(), r.desc})
            End Function)
    End Sub

End Class
