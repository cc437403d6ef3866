''' <summary>
''' Plain holder for one order detail line with integer IDs, product code and name, and a cash-out
''' price kept as text in a private field behind a pass-through property with no validation or
''' conversion.
''' </summary>
Public Class CashOutOrderDetail
    Property TransactionID As Integer
    Property ComputerID As Integer
    Property OrderDetailID As Integer
    Property ProductID As Integer
    Property ProductCode As String
    Property ProductName As String
    Private _CashOutPrice As String
    Property CashOutPrice() As String
        Get
            Return _CashOutPrice
        End Get
        Set(value As String)
            _CashOutPrice = value
        End Set
    End Property
    Property CashOutType As Integer
    Property OrderStatusID As Integer
End Class
