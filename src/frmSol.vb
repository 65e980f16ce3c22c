' Runs a port purchase form for buying ship items at Sol. On load it requests the port's inventory
' and writes each item's price into its cost label. Whenever a quantity spinner loses focus, it
' multiplies every cost label by its spinner and shows the total. Purchasing sends all twelve name
' and amount pairs as JSON, logs each per-item result the server returns, clears the spinners and
' refreshes the ship display. The cost labels and spinners are the only state shared between these
' steps, so totals depend on the inventory having loaded first.
Imports Telerik.WinControls
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class frmSol

    ''' <summary>
    ''' One handler serves all twelve spinners, and it rebuilds the total from every item each time
    ''' rather than adjusting it for the one that changed. It runs on LostFocus, so a value changed
    ''' without leaving the spinner is not yet counted.
    ''' </summary>
    Private Sub spnSolItem_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles spnSolFlashWarps.LostFocus, spnSolGateWarps.LostFocus, spnSolPlasmaWarps.LostFocus, spnSolGenesisDevices.LostFocus, spnSolAntiCloaking.LostFocus, spnSolCloakingEnergy.LostFocus, spnSolSectorMines.LostFocus, spnSolHunterDrones.LostFocus, spnSolAttackDrones.LostFocus, spnSolHolds.LostFocus, spnSolFuelUnit.LostFocus, spnSolPlanetProbes.LostFocus

        '-- Get total cost
        Dim TotalCost As Integer = 0
        ' The cost labels read "--" until GetInventory fills them; Val reads that as 0, so an
        ' item whose price has not arrived adds nothing. TotalCost is an Integer, so each
        ' addition is rounded to a whole number.
        TotalCost += Val(lblSolHoldCost.Text) * Convert.ToDouble(spnSolHolds.Value)
        TotalCost += Val(lblSolFuelCost.Text) * Convert.ToDouble(spnSolFuelUnit.Value)
        TotalCost += Val(lblSolAttackDroneCost.Text) * Convert.ToDouble(spnSolAttackDrones.Value)
        TotalCost += Val(lblSolHunterDroneCost.Text) * Convert.ToDouble(spnSolHunterDrones.Value)
        TotalCost += Val(lblSolSectorMineCost.Text) * Convert.ToDouble(spnSolSectorMines.Value)
        TotalCost += Val(lblSolCloakingCost.Text) * Convert.ToDouble(spnSolCloakingEnergy.Value)
        TotalCost += Val(lblSolAntiCloakingCost.Text) * Convert.ToDouble(spnSolAntiCloaking.Value)
        TotalCost += Val(lblSolGensisDeviceCost.Text) * Convert.ToDouble(spnSolGenesisDevices.Value)
        TotalCost += Val(lblSolPlanetProbeCost.Text) * Convert.ToDouble(spnSolPlanetProbes.Value)
        TotalCost += Val(lblSolPlasmaWarpCost.Text) * Convert.ToDouble(spnSolPlasmaWarps.Value)
        TotalCost += Val(lblSolGateWarpCost.Text) * Convert.ToDouble(spnSolGateWarps.Value)
        TotalCost += Val(lblSolFlashWarpCost.Text) * Convert.ToDouble(spnSolFlashWarps.Value)
        ' The "N" format adds group separators and two decimals, and the Replace strips the ".00",
        ' so 12345 shows as "12,345". The Replace only matches when the current culture uses a
        ' period as its decimal separator.
        lblSolTotalCost.Text = TotalCost.ToString("N").Replace(".00", "")

    End Sub

    Private Sub btnSolResetItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSolResetItems.Click
        SolResetItems()
    End Sub

    ''' <summary>
    ''' The total label is set directly because assigning Value in code does not raise LostFocus, so
    ''' the handler above would not clear it.
    ''' </summary>
    Private Sub SolResetItems()

        spnSolHolds.Value = 0
        spnSolFuelUnit.Value = 0
        spnSolAttackDrones.Value = 0
        spnSolHunterDrones.Value = 0
        spnSolSectorMines.Value = 0
        spnSolCloakingEnergy.Value = 0
        spnSolAntiCloaking.Value = 0
        spnSolGenesisDevices.Value = 0
        spnSolPlanetProbes.Value = 0
        spnSolPlasmaWarps.Value = 0
        spnSolGateWarps.Value = 0
        spnSolFlashWarps.Value = 0
        lblSolTotalCost.Text = "0"
    End Sub

    Private Sub frmSol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Drawing.Color.FromArgb(30, 30, 30)
        ' GetInventory is an Async Sub, so Load returns before the prices arrive and the labels
        ' are filled in later.
        GetInventory()
    End Sub

    Private Sub frmSol_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Async Sub btnSolPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSolPurchase.Click
        ' Every item is sent, including those with a zero amount. The Name strings must match the
        ' ones GetInventory matches on, since both describe the same server items.
        Dim Items As List(Of Object) = New List(Of Object)
        ' Convert.ToInt32 rounds the spinner's value to the nearest whole number, with halves
        ' going to the even number, so 2.5 becomes 2.
        Items.Add(New With {.Name = "HOLDS", .Amount = Convert.ToInt32(spnSolHolds.Value)})
        Items.Add(New With {.Name = "FUEL_UNIT", .Amount = Convert.ToInt32(spnSolFuelUnit.Value)})
        Items.Add(New With {.Name = "ATTACK_DRONES", .Amount = Convert.ToInt32(spnSolAttackDrones.Value)})
        Items.Add(New With {.Name = "HUNTER_DRONES", .Amount = Convert.ToInt32(spnSolHunterDrones.Value)})
        Items.Add(New With {.Name = "SECTOR_MINES", .Amount = Convert.ToInt32(spnSolSectorMines.Value)})
        Items.Add(New With {.Name = "CLOAKING_ENERGY", .Amount = Convert.ToInt32(spnSolCloakingEnergy.Value)})
        Items.Add(New With {.Name = "ANTI_CLOAKING_ENERGY", .Amount = Convert.ToInt32(spnSolAntiCloaking.Value)})
        Items.Add(New With {.Name = "GENESIS_DEVICE", .Amount = Convert.ToInt32(spnSolGenesisDevices.Value)})
        Items.Add(New With {.Name = "PLANETARY_PROBE", .Amount = Convert.ToInt32(spnSolPlanetProbes.Value)})
        Items.Add(New With {.Name = "PLASMA_WARP_DEVICE", .Amount = Convert.ToInt32(spnSolPlasmaWarps.Value)})
        Items.Add(New With {.Name = "GATE_WARP_DEVICE", .Amount = Convert.ToInt32(spnSolGateWarps.Value)})
        Items.Add(New With {.Name = "FLASH_WARP_DEVICE", .Amount = Convert.ToInt32(spnSolFlashWarps.Value)})

        ' Items serialize as an array of objects such as {"Name":"HOLDS","Amount":3}.
        Dim response As String = Await modServerAPI.PostData("/game/port/sol", System.Text.Encoding.UTF8, JsonConvert.SerializeObject(Items), "application/json")
        Dim data As New sr(JObject.Parse(response))
        If data.success = True Then
            ' The data field holds JSON text, so it is parsed a second time to get the per-item
            ' results.
            Dim JAR As JArray = JsonConvert.DeserializeObject(Of JArray)(data.data)
            If Not IsNothing(JAR) Then
                '-- We're guaranteed results since we're dealing only with results for each item requested
                For Each t As JToken In JAR
                    ' Each result token must carry Amount, Name and ItemResult. The same message
                    ' goes to the on-screen log and to modUtils.Log.
                    modLog.UpdateActiveLog("Purchase of " & t.SelectToken("Amount").ToString & " " & t.SelectToken("Name").ToString & ", " & t.SelectToken("ItemResult").ToString, "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
                    Await modUtils.Log("Purchase of " & t.SelectToken("Amount").ToString & " " & t.SelectToken("Name").ToString & ", " & t.SelectToken("ItemResult").ToString, True, False)
                Next
            End If
        End If
        ' Resetting and refreshing happen whether or not the request succeeded, so the entered
        ' quantities are cleared either way.
        SolResetItems()
        Await frmMain.DisplayShip()
    End Sub

    Private Async Sub GetInventory()
        Dim Result As sr = Await modPort.getSolInventory()
        If Result.success = True Then
            ' Deserializing without a target type yields a JArray here, and each element is cast
            ' to a JObject.
            For Each cj As JObject In JsonConvert.DeserializeObject(Result.data)
                '-- Get name and cost
                Dim Name As String = cj.SelectToken("Name").ToString
                ' Cost is kept as text and later read back with Val, which stops at the first
                ' comma, so a cost of "1,000" would count as 1.
                Dim Cost As String = cj.SelectToken("Cost").ToString
                ' ToUpper makes the name match case-insensitive. Names not listed are ignored, and
                ' items missing from the response keep their previous label text.
                Select Case Name.ToUpper
                    Case "HOLDS"
                        lblSolHoldCost.Text = Cost
                    Case "FUEL_UNIT"
                        lblSolFuelCost.Text = Cost
                    Case "ATTACK_DRONES"
                        lblSolAttackDroneCost.Text = Cost
                    Case "HUNTER_DRONES"
                        lblSolHunterDroneCost.Text = Cost
                    Case "SECTOR_MINES"
                        lblSolSectorMineCost.Text = Cost
                    Case "GENESIS_DEVICE"
                        lblSolGensisDeviceCost.Text = Cost
                    Case "PLANETARY_PROBE"
                        lblSolPlanetProbeCost.Text = Cost
                    Case "CLOAKING_ENERGY"
                        lblSolCloakingCost.Text = Cost
                    Case "ANTI_CLOAKING_ENERGY"
                        lblSolAntiCloakingCost.Text = Cost
                    Case "PLASMA_WARP_DEVICE"
                        lblSolPlasmaWarpCost.Text = Cost
                    Case "GATE_WARP_DEVICE"
                        lblSolGateWarpCost.Text = Cost
                    Case "FLASH_WARP_DEVICE"
                        lblSolFlashWarpCost.Text = Cost
                End Select
            Next
        End If
    End Sub
End Class
