''' <summary>
''' Converts a numeric drone status code into a display label; codes 0 through 3 are named, and any
''' other value returns "Unknown".
''' </summary>
Module modDrones

    Friend Function GetDroneStatus(intDroneStatus As Integer) As String

        Select Case (intDroneStatus)
            Case 0
                Return "Protect Owner"
            Case 1
                Return "Protect Team"
            Case 2
                Return "Attack Cabal"
            Case 3
                Return "Deactivated"
            Case Else
                Return "Unknown"
        End Select
    End Function

End Module
