''' <summary>
''' Holds plain data records for cash-out transactions, product departments, products with their
''' prices and barcodes, drink settings and drink calculations, order transactions and tables.
''' Almost every member is an auto-implemented property with no validation. Records point to one
''' another through repeated key values such as ProductID, DrinkTypeID, TableID and the
''' TransactionID plus ComputerID pair. Products and DrinkCalculateTransactionDetail are the
''' exceptions: they carry their child rows directly in List properties, which start as Nothing
''' until a caller assigns a list. The only property that converts its value is Tableno.TableNumber,
''' which stores an integer behind a string interface.
''' </summary>
Public Class CashOutOrderTransaction
    Public Overloads Property TransactionID As Integer
    Public Overloads Property ComputerID As Integer
    Public Overloads Property SessionID As Integer
    ''' <summary>
    ''' Date is a value type, so an unset CashOutDate is never Nothing but Date.MinValue (1/1/0001),
    ''' and callers must test for that value instead of Nothing.
    ''' </summary>
    Public Overloads Property CashOutDate As Date
    Public Overloads Property CashOutStaffID As Integer
    Public Overloads Property TransactionStatusID As Integer
    Public Overloads Property CashMovement As Integer
    Public Overloads Property DocType As Integer
    Public Overloads Property ReceiptYear As Integer
    Public Overloads Property ReceiptMonth As Integer
    Public Overloads Property ReceiptID As Integer
    ''' <summary>
    ''' Backs TransactionNote, which reads and writes it unchanged, so the note behaves like the
    ''' auto-properties around it and starts as Nothing.
    ''' </summary>
    Private _TransactionNote As String
    Public Overloads Property TransactionNote() As String
        Get
            Return _TransactionNote
        End Get
        Set(value As String)
            _TransactionNote = value
        End Set
    End Property
    Public Overloads Property CashOutReference As String
    ''' <summary>
    ''' Until a void is recorded, VoidStaffID is 0, VoidReason is Nothing and VoidDateTime is
    ''' Date.MinValue, so these defaults are the only sign that no void data was set.
    ''' </summary>
    Public Overloads Property VoidStaffID As Integer
    Public Overloads Property VoidReason As String
    Public Overloads Property VoidDateTime As Date
End Class

''' <summary>
''' Shares the CashMovement field with CashOutOrderTransaction; both are plain Integers with no
''' range check, so any matching between a department and a transaction is left to callers.
''' </summary>
Public Class CashOutProductDept
    Public Overloads Property ProductDeptID As Integer
    Public Overloads Property ProductDeptName As String
    Public Overloads Property CashMovement As Integer
    Public Overloads Property Deleted As Integer
    Public Overloads Property ProductDeptOrdering As Integer
End Class

''' <summary>
''' ProductID is the key that every ProductPrice and ProductBarCode row repeats, and nothing here
''' checks that a child's ProductID matches the product whose list holds it.
''' </summary>
Public Class Products
    Public Overloads Property ProductID As Integer
    Public Overloads Property ItemID As String
    Public Overloads Property InventDimID As String
    Public Overloads Property DataAreaID As String
    Public Overloads Property RecID As Integer
    Public Overloads Property ProductCode As String
    Public Overloads Property ProductName As String
    Public Overloads Property ProductName1 As String
    Public Overloads Property ProductPictureServer As String
    Public Overloads Property ProductPictureClient As String
    Public Overloads Property DiscountAllow As Integer
    Public Overloads Property ZeroPriceAllow As Integer
    Public Overloads Property CommRate As Integer
    Public Overloads Property ProductActivate As Integer
    Public Overloads Property ProductSet As Integer
    ''' <summary>
    ''' Both discount limits are Decimal, so fractional amounts and percentages such as 12.5 are
    ''' kept exactly, with no rounding.
    ''' </summary>
    Public Overloads Property LimitDiscountAmount As Decimal
    Public Overloads Property LimitDiscountPercent As Decimal
    Public Overloads Property VATType As Integer
    Public Overloads Property HasServiceCharge As Integer
    Public Overloads Property ProductDesp As String
    Public Overloads Property ProductOrdering As Integer
    Public Overloads Property IsOutOfStock As Integer
    Public Overloads Property IncreaseMaterialInStock As Integer
    Public Overloads Property CanReturnProduct As Integer
    ''' <summary>
    ''' The enable and expire times default to Date.MinValue when unset, and nothing here checks
    ''' that the expire time comes after the enable time.
    ''' </summary>
    Public Overloads Property ProductEnableDateTime As Date
    Public Overloads Property ProductExpireDateTime As Date
    Public Overloads Property ProductVATRate As Decimal
    Public Overloads Property ProductSaleTypeCode As String
    Public Overloads Property ProductColorCode As String
    Public Overloads Property ProductSizeCode As String
    Public Overloads Property ProductBrandCode As String
    Public Overloads Property ProductModelCode As String
    Public Overloads Property ProductDeptCode As String
    Public Overloads Property ProductGroupCode As String
    Public Overloads Property ProductSubDeptCode As String
    Public Overloads Property ProductClassCode As String
    Public Overloads Property ProductSubClassCode As String
    Public Overloads Property ProductYear As String
    Public Overloads Property ProductSeason As String
    Public Overloads Property ProductDcsCode As String
    Public Overloads Property InsertDate As Date
    Public Overloads Property InsertStaffName As String
    Public Overloads Property UpdateDate As Date
    Public Overloads Property UpdateStaffName As String
    Public Overloads Property ProductUnitName As String
    Public Overloads Property SystemInsertDate As Date
    Public Overloads Property SystemUpdateDate As Date
    Public Overloads Property InsertStaffID As Integer
    Public Overloads Property UpdateStaffID As Integer
    Public Overloads Property Deleted As Integer
    ''' <summary>
    ''' Both lists default to Nothing, so a caller must create them before adding entries, and code
    ''' reading them must treat an unassigned list differently from an empty one.
    ''' </summary>
    Public Overloads Property ProductPrice() As List(Of ProductPrice)
    Public Overloads Property ProductBarCode() As List(Of ProductBarCode)
End Class

''' <summary>
''' One price row for a product; FromDate and ToDate bound a period, but the class does not check
''' their order or whether periods overlap across rows.
''' </summary>
Public Class ProductPrice
    Public Overloads Property ProductID As Integer
    Public Overloads Property ProductPrice As Decimal
    Public Overloads Property MainPrice As Integer
    Public Overloads Property PriceRemark As String
    Public Overloads Property PrepaidPrice As Decimal
    Public Overloads Property FromDate As Date
    Public Overloads Property ToDate As Date
    Public Overloads Property PriceCode As String
    Public Overloads Property UpdateDate As Date
End Class
''' <summary>
''' Pairs one barcode string with a ProductID, so a product with three barcodes needs three of these
''' rows in its ProductBarCode list.
''' </summary>
Public Class ProductBarCode
    Public Overloads Property ProductID As Integer
    Public Overloads Property ProductBarCode As String
End Class

''' <summary>
''' Lookup row whose DrinkTypeID is repeated in DrinkProductSetting and DrinkCalculateOrderDetail.
''' </summary>
Public Class DrinkType
    Public Overloads Property DrinkTypeID As Integer
    Public Overloads Property Description As String
End Class

''' <summary>
''' Setting keyed by the ProductID and DrinkTypeID pair; DurationTime and RoundUpAfterTime are whole
''' numbers, and this class fixes no unit for them.
''' </summary>
Public Class DrinkProductSetting
    Public Overloads Property ProductID As Integer
    Public Overloads Property DrinkTypeID As Integer
    Public Overloads Property DurationTime As Integer
    Public Overloads Property RoundUpAfterTime As Integer
End Class

''' <summary>
''' Header of a drink calculation, keyed by TransactionID plus ComputerID, the same pair each
''' DrinkCalculateOrderDetail row in its list repeats.
''' </summary>
Public Class DrinkCalculateTransactionDetail
    Public Overloads Property TransactionID As Integer
    Public Overloads Property ComputerID As Integer
    Public Overloads Property MemberID As Integer
    Public Overloads Property SaleDate As Date
    Public Overloads Property TableID As Integer
    Public Overloads Property TableName As String
    Public Overloads Property TransactionStatusID As Integer
    Public Overloads Property UpdateStaffID As Integer
    Public Overloads Property UpdateDate As Date
    Public Overloads Property DrinkCalculateOrderDetail() As List(Of DrinkCalculateOrderDetail)
    ''' <summary>
    ''' StaffInfo and MemberInfo are object references that stay Nothing until set, so reading their
    ''' members without a check throws NullReferenceException.
    ''' </summary>
    Public Overloads Property StaffInfo As Staffs
    Public Overloads Property MemberInfo As Members
End Class

Public Class DrinkCalculateOrderDetail
    Public Overloads Property TransactionID As Integer
    Public Overloads Property ComputerID As Integer
    Public Overloads Property DrinkOrderID As Integer
    Public Overloads Property StaffID As Integer
    Public Overloads Property ProductID As Integer
    Public Overloads Property DrinkTypeID As Integer
    Public Overloads Property StartDrinkTime As Date
    Public Overloads Property EndDrinkTime As Date
    Public Overloads Property TotalDrink As Integer
    ''' <summary>
    ''' Each detail row carries its own StaffInfo and MemberInfo, separate from the header's, and
    ''' nothing keeps the two in step.
    ''' </summary>
    Public Overloads Property StaffInfo As Staffs
    Public Overloads Property MemberInfo As Members
    Public Overloads Property TotalTime As Integer
    Public Overloads Property TotalDrinkFromTime As Integer
    Public Overloads Property RoundDrink As Integer
    Public Overloads Property StartDrink As Integer
    Public Overloads Property Deleted As Integer
    ''' <summary>
    ''' Amount is an Integer and ProductPrice a Decimal, so a line total built from them, for
    ''' example 3 * 45.50D = 136.50, comes out as a Decimal without rounding.
    ''' </summary>
    Public Overloads Property Amount As Integer
    Public Overloads Property ProductPrice As Decimal
End Class

''' <summary>
''' Order header keyed by TransactionIDa and ComputerID; it keeps a timestamp for each stage
''' (reserve, open, paid, close, void), with a staff id beside most of them, and each defaults to 0
''' or Date.MinValue when unset.
''' </summary>
Public Class Ordertransaction
    Public Overloads Property TransactionIDa As Integer
    Public Overloads Property ComputerID As Integer
    Public Overloads Property ReserveTime As Date
    Public Overloads Property ReserveStaffID As Integer
    Public Overloads Property OpenTime As Date
    Public Overloads Property OpenStaffID As Integer
    Public Overloads Property PaidTime As Date
    Public Overloads Property PaidStaffID As Integer
    Public Overloads Property CloseTime As Date
    Public Overloads Property CommStaffID As Integer
    Public Overloads Property OtherPercentDiscount As Decimal
    Public Overloads Property OtherAmountDiscount As Decimal
    Public Overloads Property TransactionStatusID As Integer
    Public Overloads Property TransactionName As String
    Public Overloads Property Deleted As Integer
    Public Overloads Property NoCustomer As Integer
    Public Overloads Property DocType As Integer
    Public Overloads Property ReceiptYear As Integer
    Public Overloads Property ReceiptMonth As Integer
    Public Overloads Property ReceiptID As Integer
    Public Overloads Property SaleDate As Date
    Public Overloads Property ShopID As Integer
    Public Overloads Property StockInvID As Integer
    ''' <summary>
    ''' The VAT and service charge amounts and their percents are separate Decimal fields, and
    ''' nothing here recomputes an amount when a percent changes.
    ''' </summary>
    Public Overloads Property TransactionVAT As Decimal
    Public Overloads Property TransactionExcludeVAT As Decimal
    Public Overloads Property ServiceCharge As Decimal
    Public Overloads Property ServiceChargeVAT As Decimal
    Public Overloads Property TransactionVATable As Decimal
    Public Overloads Property VATPercent As Decimal
    Public Overloads Property ServiceChargePercent As Decimal
    Public Overloads Property IsCalculateServiceCharge As Integer
    Public Overloads Property SessionID As Integer
    Public Overloads Property CloseComputerID As Integer
    Public Overloads Property VoidStaffID As Integer
    Public Overloads Property VoidReason As String
    Public Overloads Property VoidTime As Date
    Public Overloads Property MemberDiscountID As Integer
    Public Overloads Property MemberPriceDiscountID As Integer
    Public Overloads Property StaffDiscountID As Integer
    Public Overloads Property CouponDiscountID As Integer
    Public Overloads Property CouponDiscountTypeID As Integer
    Public Overloads Property MemberPriceGroupID As Integer
    Public Overloads Property StaffPriceGroupID As Integer
    Public Overloads Property CalculateProductFromMainPrice As Integer
    Public Overloads Property HasOrder As Integer
    Public Overloads Property NoPrintBillDetail As Integer
    Public Overloads Property TransactionNote As String
    Public Overloads Property CurrentAccessComputer As Integer
    Public Overloads Property UpdateDate As Date
    Public Overloads Property AlreadyCalculateStock As Integer
    Public Overloads Property TableID As Integer
    Public Overloads Property IsSplitTransaction As Integer
End Class

Public Class Tableno
    Public Overloads Property TableID As Integer
    Public Overloads Property ZoneID As Integer
    ''' <summary>
    ''' Holds the table number as an integer even though TableNumber exposes it as a string, so any
    ''' text stored in it must parse as a number.
    ''' </summary>
    Private _TableNumber As Integer
    Public Overloads Property TableNumber() As String
        Get
            ' Converts the stored integer back to text, so leading zeros are lost: setting "07"
            ' reads back "7", and a table never set reads "0".
            Return CStr(_TableNumber)
        End Get
        Set(value As String)
            ' CInt throws InvalidCastException on text such as "" or "A5". It rounds fractional
            ' text to the nearest integer, with halves going to the even neighbour, so "2.5"
            ' stores 2.
            _TableNumber = CInt(value)
        End Set
    End Property
    Public Overloads Property TableName As String
    Public Overloads Property Capacity As Integer
    Public Overloads Property Status As Integer
    Public Overloads Property Deleted As Integer
    Public Overloads Property CurrentTransName As String
    ''' <summary>
    ''' CurrentAccessComputer also appears on Ordertransaction, and this class does nothing to keep
    ''' the two values the same.
    ''' </summary>
    Public Overloads Property CurrentAccessComputer As Integer
End Class
