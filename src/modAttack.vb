' Turns a server attack result into sounds, active-log entries and, for sector attacks, an HTML
' battle report. Both functions deserialize result.data into attackResult_ and start with three
' laser sounds. The sector version chooses its outcome text from result.code and returns an HTML
' report. The ship version chooses its outcome from payload.AttackResult and writes each line
' straight to the active log. When the attacking ship is destroyed it also closes FrmAttackShip
' and tells frmMain.
Imports System.Threading
Module modAttack

    ''' <summary>
    ''' Display the results of a planet/fighter attack.
    ''' </summary>
    Friend Function DisplayAttackResults(ByVal result As sr, ByVal clearOutputLog As Boolean) As String

        Dim sHTML As String = "<html><body style=""background-color:#00253F;""" &
            "><basefont face = ""arial, verdana, sans-serif"" size = ""3"" color = ""#edf2f7"">"
        Dim battleReport As String = ""
        Dim combatLog As String = ""
        Dim battleOutcome As String = ""

        ' When clearOutputLog is False the report starts empty, so the returned HTML is a fragment
        ' with no opening html or body tags.
        If clearOutputLog = True Then
            battleReport = sHTML
        End If

        ' Description of the payload follows....
        ' payload.code = ATTACK_SECTOR_FAILED, ATTACK_SECTOR_SUCCESS, or ATTACK_SECTOR_DRAW
        ' payload.data = attackResult_ in json
        Dim payload As attackResult_ = Newtonsoft.Json.JsonConvert.DeserializeObject(Of attackResult_)(result.data)

        Call PlayList("Sounds\LaserGun_9.wav",
                      "Sounds\LaserGun_9.wav",
                      "Sounds\LaserGun_9.wav")

        ' The codes are matched exactly, case included. Any other code leaves battleOutcome empty,
        ' but the losses below are still reported.
        If result.code = "ATTACK_SECTOR_FAILED" Then

            ' The failure branch blocks the calling thread for about three seconds in total: one
            ' second before the alarm and explosion, two seconds after.
            battleOutcome = $"Your attack on sector {payload.attackSector} has ended in <span style=""color: #e26e77;"">defeat!</span>"

            ' Play a sound to compliment the result
            Thread.Sleep(1000)
            Call PlayList("Sounds\alarm-loop_02.wav",
                          "Sounds\close_explosion_02.wav",
                          "")
            Thread.Sleep(2000)

        ElseIf result.code = "ATTACK_SECTOR_SUCCESS" Then

            ' Success and draw play the same drone sound. Only their text differs.
            battleOutcome = $"Your attack on sector {payload.attackSector} has ended <span style=""color: #6ee282;"">victorious!</span>"
            ' Play a sound to compliment the result
            Call PlayAudio("Sounds\drone_attack.wav", False)

        ElseIf result.code = "ATTACK_SECTOR_DRAW" Then

            battleOutcome = $"Your attack on sector {payload.attackSector} has ended in a draw, neither side was able to claim victory in this battle."
            ' Play a sound to compliment the result
            Call PlayAudio("Sounds\drone_attack.wav", False)

        End If

        ' Update the "Combat" log
        combatLog &= battleOutcome &
        $"<p><strong><span style=""color: #ffff00"">Battle Losses:</span></strong></p>" &
        $"<p>&nbsp;&nbsp;&nbsp; <span style=""color: #c293c2"">Drones:</span> <span style=""color: #ff8000"">{payload.attackDronesLost}</span><br />" &
        $"&nbsp;&nbsp;&nbsp; <span style=""color: #c293c2"">Mines&nbsp; :</span> <span style=""color: #ff8000"">{payload.attackMinesLost}</span></p>"

        ' Update the "Battle Report" log
        ' or the current log.
        battleReport &= battleOutcome &
        $"<p style=""text-align: center;""><span style=""color: #ff9900;""><strong>Battle Results</strong></span></p>
<p>Your Losses</p>
<p style=""padding-left: 40px;"">Drones: <span style=""color: #96CED6"">{payload.attackDronesLost}</span><br /></p>
<p>Their Losses</p>
<p style=""padding-left: 40px;"">Drones: <span style=""color: #96CED6"">{payload.defenseDronesLost}</span><br />Mines: <span style=""color: #96CED6"">{payload.defenseMinesLost}</span></p>
"

        ' Update the Combat log
        Call UpdateActiveLog(combatLog, "COMBAT", 11, "", "new", Date.MinValue, 0)

        ' The combat log entry lists the attacker's lost mines, while the returned report lists
        ' the defender's drones and mines. The closing tags are always appended, even when
        ' clearOutputLog left out the opening ones.
        Return battleReport & "<span name=""combat_log""></span></body></html>"

    End Function

    ''' <summary>
    ''' Items of attackResult_.DamagedDevices. Only Name and Damage are read when damage is logged.
    ''' </summary>
    Structure deviceBayStatus_
        Property ShipDeviceId As Integer
        Property Name As String
        Property Damage As Integer
        Property NewDamage As Integer
    End Structure

    ''' <summary>
    ''' Filled from the JSON in result.data, so property names must match the payload's keys. The
    ''' sector display reads the loss counts and attackSector, and the ship display also reads
    ''' AttackResult and DamagedDevices.
    ''' </summary>
    Structure attackResult_
        Property attackSector As Integer
        Property attackDronesLost As Long
        Property defenseDronesLost As Long
        Property attackMinesLost As Long
        Property defenseMinesLost As Long
        Property totalAttackPower As Long
        Property totalDefensePower As Long
        Property AttackerWon As Boolean
        Property AttackResult As String
        Property DamagedDevices As List(Of deviceBayStatus_)
    End Structure

    Structure attackPayload_
        Property sectorId As Integer
        Property drones As Integer
    End Structure

    ''' <summary>
    ''' Writes to the active log in a fixed order: start banner, the attacker's losses and damaged
    ''' devices, the defender's losses, end banner, then one outcome sentence.
    ''' </summary>
    Friend Async Function DisplayShipAttackResults(ByVal result As sr, ByVal clearOutputLog As Boolean) As Task(Of String)

        Dim sHTML As String = "<html><body style=""background-color:#00253F;""" &
            "><basefont face = ""arial, verdana, sans-serif"" size = ""3"" color = ""#edf2f7"">"
        Dim battleReport As String = ""
        Dim combatLog As String = ""
        Dim bullet As String = "<strong>-----[ Battle Result ] -----</strong>"


        Dim payload As attackResult_ = Newtonsoft.Json.JsonConvert.DeserializeObject(Of attackResult_)(result.data)

        ' PlayList is awaited here, so no log line is written until the task it returns completes.
        Await PlayList("Sounds\LaserGun_9.wav", "Sounds\LaserGun_9.wav", "Sounds\LaserGun_9.wav")

        Call UpdateActiveLog(bullet, "#EF7707", 14, "", "new", Date.MinValue, 0)

        ' Three non-breaking spaces. Two copies give a six-space indent for loss lines, and four
        ' give twelve for device lines.
        Dim lineSpacer As String = "&nbsp;&nbsp;&nbsp;"

        ' Update the combat log of the attacker,
        ' who ever that is, me or the other schmoe.

        Call UpdateActiveLog("Your Losses", "#D8CE04", 11, "", "new", Date.MinValue, 0)
        Call UpdateActiveLog($"{lineSpacer}{lineSpacer}<span style=""color: #339680"">Drones:</span> <span style=""color: #96CED6"">{payload.attackDronesLost}</span>", "#F1F1F1", 11, "", "new", Date.MinValue, 0)

        ' A payload without DamagedDevices deserializes it as Nothing and skips this section. An
        ' empty list still writes the "Device Damage" heading with no items.
        If Not IsNothing(payload.DamagedDevices) Then
            Call UpdateActiveLog($"{lineSpacer}{lineSpacer}Device Damage", "#339680", 11, "", "new", Date.MinValue, 0)
            For Each device In payload.DamagedDevices
                ' For example, a device named Shield with Damage 20 is logged as "Shield (20)".
                Call UpdateActiveLog($"{lineSpacer}{lineSpacer}{lineSpacer}{lineSpacer}{device.Name} ({device.Damage})", "#96CED6", 11, "", "new", Date.MinValue, 0)
            Next
        End If

        Call UpdateActiveLog("Defender Losses", "#29CE7B", 11, "", "new", Date.MinValue, 0)
        Call UpdateActiveLog($"{lineSpacer}{lineSpacer}<span style=""color: #339680"">Drones:</span> <span style=""color: #96CED6"">{payload.defenseDronesLost}</span>", "#F1F1F1", 11, "", "new", Date.MinValue, 0)
        Call UpdateActiveLog($"{lineSpacer}{lineSpacer}<span style=""color: #339680"">Mines:</span> <span style=""color: #96CED6"">{payload.defenseMinesLost}</span>", "#F1F1F1", 11, "", "new", Date.MinValue, 0)
        Call UpdateActiveLog("<strong>-----[ Battle End ] -----</strong>", "#EF7707", 14, "", "new", Date.MinValue, 0)

        ' Upper-casing makes the match below case-insensitive. AttackResult must not be Nothing,
        ' or ToUpper throws.
        Dim attackString As String = payload.AttackResult.ToUpper

        ' A value matching none of these cases writes no outcome sentence and leaves the windows
        ' as they are.
        Select Case attackString

            ' The attack window is closed before frmMain handles the ship's destruction, and only
            ' then is the loss message logged.
            Case "ATTACKER_DESTROYED"
                Call FrmAttackShip.Close()
                Call frmMain.ShipDestroyed()
                Call UpdateActiveLog("You lost the battle, and your warship was totally destroyed.", "#F1F1F1", 11, "", "new", Date.MinValue, 0)
            Case "DEFENDER_DESTROYED"
                Call UpdateActiveLog("You won the battle, and were able to destroy the enemy warship!", "#F1F1F1", 11, "", "new", Date.MinValue, 0)
            Case "ATTACKER_ESCAPED_EMERGENCY_WARP"
                Call UpdateActiveLog("Your attack against another warship failed miserably.  However you were able to escape using the Emergency Warp device, and were transported to a random sector in the universe.", "#F1F1F1", 11, "", "new", Date.MinValue, 0)
            Case "DEFENDER_ESCAPED_EMERGENCY_WARP"
                Call UpdateActiveLog("You won the battle, but your opponent was able to escape using the Emergency Warp device, and they were transported to a random sector in the universe.", "#F1F1F1", 11, "", "new", Date.MinValue, 0)

        End Select

    End Function

End Module
