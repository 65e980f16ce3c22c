''' <summary>
''' Bank account record deserialized from the accounts JSON, one per grid row.
''' </summary>
Public Structure bankAccount_
    Public Property Id As Integer
    Public Property ShipId As Int64
    Public Property AccountType As String
    Public Property MatureDate As Date
    Public Property InterestRate As Integer
    Public Property Balance As Int64
End Structure
