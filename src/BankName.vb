''' <summary>
''' Plain holder of an integer ID, a name and an integer Deleted value.
''' </summary>
Public Class BankName
    Property BankNameID As Integer
    Property BankName As String
    Property Deleted As Integer
End Class
