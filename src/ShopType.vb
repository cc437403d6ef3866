''' <summary>
''' Plain holder where ordering and Deleted are strings, not numbers or Booleans.
''' </summary>
Public Class ShopType
    Property ShopTypeID As Integer
    Property ShopTypeCode As String
    Property ShopTypeName As String
    Property ShopTypeOrdering As String
    Property Deleted As String
End Class
