' Places Mars coin-flip and roulette bets: each builds a request path from its arguments, awaits
' GetData, and wraps the parsed JSON reply in sr.
Imports Newtonsoft.Json.Linq
Imports System.Web

Module modMars
    Friend Async Function PlaceCoinFlipBet(BetAmount As ULong) As Task(Of sr)
        ' If the reply is not valid JSON, JObject.Parse throws before any sr is built.
        Dim data As String = Await GetData($"/game/mars/coinflip/amount/{BetAmount}")
        Dim result As sr = New sr(JObject.Parse(data))
        If result.success Then
        End If
        Return result
    End Function

    Structure rouletteResult_
        Public Property BetType As String
        Public Property BetAmount As Integer
        Public Property PayoutAmount As Integer
        Public Property SpinPosition As String
    End Structure

    Friend Async Function PlaceRouletteBet(BetType As String, BetAmount As ULong) As Task(Of sr)
        ' BetType and BetAmount each fill one path segment exactly as given.
        Dim data As String = Await GetData($"/game/mars/roulette/type/{BetType}/amount/{BetAmount}")
        Return New sr(JObject.Parse(data))
    End Function
End Module
