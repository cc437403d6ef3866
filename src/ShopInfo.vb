''' <summary>
''' Settings and feature switches of one outlet. The switches are Integer rather than Boolean, so a
''' new instance starts with every switch at 0.
''' </summary>
Public Class ShopInfo
    ''' <summary>
    ''' Every property here is a plain auto-property with no validation, so any Integer, including
    ''' negatives, is stored exactly as given.
    ''' </summary>
    Property ProductLevelID As Integer
    ''' <summary>
    ''' String settings start as Nothing on a new instance, unlike the Integer switches, which start
    ''' at 0.
    ''' </summary>
    Property ProductLevelCode As String
    Property ProductLevelName As String
    ''' <summary>
    ''' Being an Integer, this flag accepts values beyond 0 and 1, and nothing here limits it to
    ''' those two.
    ''' </summary>
    Property IsShop As Integer
    Property ShowInReport As Integer
    Property ShopTypeID As Integer
    'FastFood
    Property FastFoodType As Integer
    Property TableType As Integer
    'End FastFood
    Private _ProductLevelOrder As Integer
    ''' <summary>
    ''' Reads and writes text but holds a whole number, so sorting shops by this property as text
    ''' puts "10" before "9".
    ''' </summary>
    Property ProductLevelOrder As String
        Get
            ' Never returns Nothing. An unset ordering reads as "0".
            Return CStr(_ProductLevelOrder)
        End Get
        Set(value As String)
            ' CInt rounds fractions to the nearest even number ("2.5" gives 2, "3.5" gives 4). It
            ' throws InvalidCastException on non-numeric text and OverflowException beyond the
            ' Integer range. Nothing gives 0.
            _ProductLevelOrder = CInt(value)
        End Set
    End Property
    ''' <summary>
    ''' Date carries a date part as well as the time. An unset hour reads as Date.MinValue.
    ''' </summary>
    Property OpenHour As Date
    ''' <summary>
    ''' A new instance has OpenHour and CloseHour both at Date.MinValue, so they start equal.
    ''' Nothing here requires CloseHour to fall after OpenHour.
    ''' </summary>
    Property CloseHour As Date
    Property Deleted As Integer
    Property ShopType As Integer
    Property IsInv As Integer
    Property StockToInvID As Integer
    Property IsStockAtRealTime As Integer
    Property IsBranch As Integer
    ''' <summary>
    ''' Only 0 and 1 are described by the trailing note, yet any other Integer is accepted and kept.
    ''' </summary>
    Property FranchiseType As Integer '0:ko fc, 1:fc
    Property ShowInProfitLossReport As Integer
    Property PrintVATInReceipt As Integer
    Property DisplayReceiptVATableType As Integer
    Property PrintSummaryEachPromotionDetailInBill As Integer
    Property PrintSummaryProductGroupInBill As Integer
    Property PrintAveragePricePerCustomer As Integer
    Property PrintOpenTimeInReceipt As Integer
    Property PrintReferenceBarCodeInReceipt As Integer
    Property PrintBarCodeForCouponVoucherInReciept As Integer
    Property AllowEditPrintedOrder As Integer
    Property ServiceCharge As Integer
    Property IsServiceChargeIncludeVAT As Integer
    Property ServiceChargeType As Integer
    Property CalculateServiceChargeWhenFreeBill As Integer
    Property FastFoodVoidOrder As Integer
    Property FastFoodAddCustomerDetailForNewTransaction As Integer

    Property SpaIgnoreStaffWhenReserve As Integer
    Property SpaIgnoreRoomWhenReserve As Integer
    Property SpaIgnoreStaffAtFront As Integer
    Property SpaIgnoreRoomAtFront As Integer
    Property OrderSpaStaffByQueue As Integer
    Property bufferLateTime As Integer
    ''' <summary>
    ''' DatabaseName and IPAddress are stored as given text, with no format check, and stay Nothing
    ''' until set.
    ''' </summary>
    Property DatabaseName As String
    Property IPAddress As String
    Property PrintFunction As Integer
    Property CanCustomReceiptSelectPrinter As Integer
    Property PrintCustomerDetailInBill As Integer
    Property PrintProductComponentAmountToKitchen As Integer
    Property RefreshpRoMiSeFrontTransaction As Integer
    Property DisplayTransactionTime As Integer
    Property InsertStaffWhenSubmitOrder As Integer
    Property PrintBillDetailBeforeCheckBill As Integer
    Property NoSlotInOneHour As Integer
    Property PrinterForPrintToKitchenCopy As Integer
    Property BudgetType As Integer
    Property PrintFlexibleProductDetailInBill As Integer
    Property OrderingPrintBillDetailBy As Integer
    Property PrintStockOnlyInSession As Integer
    Property AllowMemberPayByOtherCard As Integer
    Property CanVoidOnlyInOneDay As Integer
    Property VoidSearchTimeCondition As Integer
    Property VoidSearchComputerCondition As Integer
    Property ReprintSearchTimeCondition As Integer
    Property ReprintSearchComputerCondition As Integer
    Property CalculateCostType As Integer
    Property AutoCloseSessionWhenLogOff As Integer
    ''' <summary>
    ''' StartHourForCheckingCloseSession and EndHourForCheckingCloseSession are plain Integers, so
    ''' values outside 0 to 23 are kept as given. Nothing orders the start before the end.
    ''' </summary>
    Property StartHourForCheckingCloseSession As Integer
    Property EndHourForCheckingCloseSession As Integer
    Property ListMaterialSetByMonthlyStock As Integer
    Property VoidBillProduceProductOption As Integer
    Property AllowMoveOrderAfterPrintBillDetail As Integer
    Property LockEditOrderAfterPrintBillDetail As Integer
    Property AllowAddCommentInOrder As Integer
    Property RequiredNoteMoveTableAndOrder As Integer
    Property RequiredNoteForReprintTransaction As Integer
    Property RequiredNoteForVoidTransaction As Integer
    Property RequiredNoteForVoidOrder As Integer
    Property RequiredNoteForPrintBillDetail As Integer
    Property HasCheckerSystem As Integer
    Property NotPrintOrderWhenCreateOrderProcess As Integer
    Property PrintOrderAfterFinishOrderProcess As Integer
    Property HasBuffetFeature As Integer
    ''' <summary>
    ''' Nothing here keeps BuffetWarningTime below BuffetTime, and neither property carries a unit.
    ''' </summary>
    Property BuffetWarningTime As Integer
    Property BuffetTime As Integer
    Property HasReserveFeature As Integer
    Property ReleaseReserveTime As Integer
    Property HasSplitTransactionFeature As Integer
    Property HasCallForCheckBillFeature As Integer
    Property HasRedeemFeature As Integer
    Property HasBankAccountFeature As Integer
    Property SearchMemberOnline As Integer
    Property DisplayOrderBookRecord As Integer
    Property DefaultAddProductButton As Integer
    Property InsertStaffWorkingTime As Integer
    ''' <summary>
    ''' MasterShop and MasterShopLink are independent Integers. Setting one does not change the
    ''' other.
    ''' </summary>
    Property MasterShop As Integer
    Property MasterShopLink As Integer
    ''' <summary>
    ''' These synchronize settings are strings, unlike the Integer switches above.
    ''' </summary>
    Property SynchronizeMemberGroup As String
    ''' <summary>
    ''' Like SynchronizeMemberGroup, this setting holds text and reads Nothing until assigned.
    ''' </summary>
    Property SynchronizeStaffRole As String

End Class
