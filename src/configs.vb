''' <summary>
''' What the server told the client about the logged-in player.
''' </summary>
Module configs

    Friend userInfo As userInfo_

    Friend Structure userInfo_
        Public Property DisplayName As String
        Public Property ExternalIP As String
    End Structure

End Module

Module account
    Friend isLoggedIn As Boolean = False
End Module
