''' <summary>
''' Plain holder of two integer codes and a text description, with no logic.
''' </summary>
Public Class CashInOutType
    Property CashInOutType As Integer
    Property CashInOutMovement As Integer
    Property Description As String
End Class
