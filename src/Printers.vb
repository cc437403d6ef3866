''' <summary>
''' Plain data holders with only auto-properties and no methods: a table zone tied to a shop ID, a
''' printer with layout measurements, its type descriptions and two lists of other Printers objects,
''' and program properties. ProgramPropertyValue repeats ProgramProperty's ProgramTypeID and
''' PropertyID, and adds KeyID with both an integer and a text value.
''' </summary>
Public Class TableZone
    Public Property ZoneID As Integer
    Public Property ShopID As Integer
    Public Property ZoneName As String
    Public Property Deleted As Integer
    Public Property ZoneProperty As Integer
End Class

Public Class Printers
    Public Property PrinterID As Integer
    Public Property PrinterName As String
    Public Property PrinterDeviceName As String
    Public Property PaperWidth As Decimal
    Public Property TopMargin As Decimal
    Public Property NoLineAferPrint As Integer
    Public Property spaceBetweenPrintLine As Decimal
    Public Property PrinterNameForPrintHeaderInJobOrder As String
    Public Property SpaceBetweenPrintOrder As Decimal
    ''' <summary>
    ''' Nothing creates this list, so it stays Nothing until a caller assigns one.
    ''' </summary>
    Public Property PrinterType As List(Of PrinterTypeDescription)
    Public Property SummaryProperty As Integer
    ''' <summary>
    ''' These two lists hold Printers objects inside a Printers object, and both start as Nothing.
    ''' </summary>
    Public Property ListPrinterSummaryOfPrinterID As List(Of Printers)
    Public Property ListPrinterNotIncludeOfPrinterID As List(Of Printers)
End Class

Public Class PrinterTypeDescription
    Public Property PrinterTypeID As Integer
    Public Property PrinterTypeDescription As String
End Class

Public Class ProgramProperty
    Public Property ProgramTypeID As Integer
    Public Property PropertyID As Integer
    Public Property KeyTypeID As Integer
    Public Property PropertyName As String
End Class

Public Class ProgramPropertyValue
    Public Property ProgramTypeID As Integer
    Public Property PropertyID As Integer
    Public Property KeyID As Integer
    Public Property PropertyValue As Integer
    Public Property PropertyValueText As String

End Class
