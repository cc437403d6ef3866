Imports Xunit

''' <summary>
''' One test per job of ../shared/JOBS.md: each builds the job's records the way a caller joins them
''' and reads them back.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Job1_StaffRecordKeepsItsValuesApart()
        ' The two password fields get different texts so the asserts can show that each one holds
        ' its own value. The Integer fields use values that mostly differ, so a swap between two
        ' of them shows up.
        Dim staff As New Staffs With {.StaffID = 7, .StaffRoleID = 2, .StaffPassword = "front", .StaffPasswordPocket = "pocket",
            .BasedSalary = 1234.56D, .Activated = 1, .Deleted = 1, .AddingFromBranch = 3, .StartDrink = 4,
            .StaffBirthDay = New Date(1990, 5, 17)}
        Assert.Equal("front", staff.StaffPassword)
        Assert.Equal("pocket", staff.StaffPasswordPocket)
        Assert.Equal(1234.56D, staff.BasedSalary)
        Assert.Equal(New Date(1990, 5, 17), staff.StaffBirthDay)
        ' StaffIDExpiration and LastUseDate are never assigned, so they must read as the Date
        ' default, Date.MinValue.
        Assert.Equal(New Date(1, 1, 1), staff.StaffIDExpiration)
        Assert.Equal(New Date(1, 1, 1), staff.LastUseDate)
        ' Arrays are compared element by element and in order. A swap such as AddingFromBranch 3
        ' with StartDrink 4 would fail here.
        Assert.Equal({7, 2, 1, 1, 3, 4}, {staff.StaffID, staff.StaffRoleID, staff.Activated, staff.Deleted, staff.AddingFromBranch, staff.StartDrink})
    End Sub

    <Fact>
    Public Sub Job2_RoleReachesLevelsPermissionsAndStartDrink()
        ' The role is joined to its access, permission and drink records only by copying
        ' StaffRoleID 3 into each of them.
        Dim role As New StaffRole With {.StaffRoleID = 3, .StaffRoleLevel = 2, .StaffRoleName = "Cashier", .AddingFromBranch = 1, .StartDrink = 5}
        Dim access = {New StaffAccess With {.StaffRoleID = role.StaffRoleID, .ProductLevelID = 10},
                      New StaffAccess With {.StaffRoleID = role.StaffRoleID, .ProductLevelID = 11}}
        Dim permission As New StaffPermission With {.StaffPermissionID = 1, .StaffRoleID = role.StaffRoleID, .PermissionItemID = 40}
        Dim roleDrink As New DrinkStaffRole With {.StaffRoleID = role.StaffRoleID, .StartDrink = role.StartDrink}
        Dim staffDrink As New DrinkStaff With {.StaffID = 7, .StartDrink = 6}
        Assert.Equal(2, role.StaffRoleLevel)
        Assert.Equal("Cashier", role.StaffRoleName)
        ' Where keeps the rows whose StaffRoleID is 3. Both rows match, so the expected sequence
        ' is 10 then 11, in insertion order.
        Assert.Equal({10, 11}, access.Where(Function(a) a.StaffRoleID = 3).Select(Function(a) a.ProductLevelID))
        Assert.Equal({1, 3, 40}, {permission.StaffPermissionID, permission.StaffRoleID, permission.PermissionItemID})
        ' roleDrink copies role.StartDrink (5), while staffDrink carries its own StartDrink (6).
        ' This shows that the staff value is stored apart from the role value.
        Assert.Equal({3, 5}, {roleDrink.StaffRoleID, roleDrink.StartDrink})
        Assert.Equal({7, 6}, {staffDrink.StaffID, staffDrink.StartDrink})
    End Sub

    <Fact>
    Public Sub Job3_PermissionCatalogueInTwoLanguages()
        ' The group holds the base names. The separate PermissionGroupName and PermissionItemName
        ' records hold the LangID 2 translations and are linked only by ID.
        Dim group As New PermissionGroup With {.PermissionGroupID = 4, .PermissionGroupName = "Sales",
            .PermissionItems = New List(Of PermissionItem) From {
                New PermissionItem With {.PermissionItemID = 40, .PermissionGroupID = 4, .PermissionItemName = "Void", .PermissionItemParam = "v", .PermissionItemUrl = "/void"}}}
        Dim groupName As New PermissionGroupName With {.PermissionGroupNameID = 8, .PermissionGroupID = 4, .PermissionGroupName = "Ventes", .LangID = 2}
        Dim itemName As New PermissionItemName With {.PermissionItemNameID = 5, .PermissionItemID = 40, .PermissionItemName = "Annuler", .LangID = 2}
        ' Assert.Single fails unless the list has exactly one item, and it returns that item for
        ' the checks that follow.
        Dim item = Assert.Single(group.PermissionItems)
        Assert.Equal({"Sales", "Void", "v", "/void"}, {group.PermissionGroupName, item.PermissionItemName, item.PermissionItemParam, item.PermissionItemUrl})
        ' The item's PermissionGroupID is set by hand to 4. Nothing ties it to the group, so this
        ' checks that the caller kept the two in step.
        Assert.Equal(group.PermissionGroupID, item.PermissionGroupID)
        Assert.Equal({8, 4, 2}, {groupName.PermissionGroupNameID, groupName.PermissionGroupID, groupName.LangID})
        Assert.Equal("Ventes", groupName.PermissionGroupName)
        Assert.Equal({5, 40, 2}, {itemName.PermissionItemNameID, itemName.PermissionItemID, itemName.LangID})
        Assert.Equal("Annuler", itemName.PermissionItemName)
    End Sub

    <Fact>
    Public Sub Job4_MemberRecord()
        Dim member As New Members With {.MemberID = 21, .MemberCode = "M021", .MemberFirstName = "Ann", .MemberBirthDay = New Date(1985, 2, 3),
            .MemberExpiration = New Date(2027, 12, 31), .Activated = 1, .MemberMainPrice = 2}
        Assert.Equal({"M021", "Ann"}, {member.MemberCode, member.MemberFirstName})
        Assert.Equal(New Date(1985, 2, 3), member.MemberBirthDay)
        Assert.Equal(New Date(2027, 12, 31), member.MemberExpiration)
        ' LastUseDate is never assigned, so it is expected to hold Date.MinValue.
        Assert.Equal(Date.MinValue, member.LastUseDate)
        Assert.Equal({21, 1, 2}, {member.MemberID, member.Activated, member.MemberMainPrice})
    End Sub

    <Fact>
    Public Sub Job5_OutletSettings()
        Dim kind As New ShopType With {.ShopTypeID = 1, .ShopTypeCode = "R", .ShopTypeName = "Restaurant", .ShopTypeOrdering = "1", .Deleted = "0"}
        ' ProductLevelOrder is given as "03" and goes through the text-as-integer rule. ShopTypeID
        ' is copied from the ShopType record.
        Dim shop As New ShopInfo With {.ProductLevelID = 9, .ProductLevelName = "Main", .ShopTypeID = kind.ShopTypeID, .IsShop = 1,
            .ProductLevelOrder = "03", .OpenHour = New Date(2026, 1, 1, 10, 0, 0), .CloseHour = New Date(2026, 1, 1, 22, 30, 0)}
        Dim bank As New BankName With {.BankNameID = 2, .BankName = "City Bank"}
        Dim cashType As New CashInOutType With {.CashInOutType = 1, .CashInOutMovement = -1, .Description = "Petty cash"}
        ' The leading zero of "03" is dropped by the Integer round trip, leaving "3".
        Assert.Equal("3", shop.ProductLevelOrder)
        ' Only TimeOfDay is compared, so the day part of OpenHour and CloseHour has no effect on
        ' these checks.
        Assert.Equal(New TimeSpan(10, 0, 0), shop.OpenHour.TimeOfDay)
        Assert.Equal(New TimeSpan(22, 30, 0), shop.CloseHour.TimeOfDay)
        ' HasBuffetFeature is never assigned and is expected to read 0.
        Assert.Equal({1, 1, 0}, {shop.ShopTypeID, shop.IsShop, shop.HasBuffetFeature})
        Assert.Equal({"Restaurant", "City Bank", "Petty cash"}, {kind.ShopTypeName, bank.BankName, cashType.Description})
        Assert.Equal({1, -1}, {cashType.CashInOutType, cashType.CashInOutMovement})
    End Sub

    <Fact>
    Public Sub Job6_ProductWithPricesAndBarcodes()
        Dim product As New Products With {.ProductID = 100, .ProductCode = "P100", .ProductName = "Tea",
            .ProductPrice = New List(Of ProductPrice) From {
                New ProductPrice With {.ProductID = 100, .ProductPrice = 2.5D, .MainPrice = 1, .PriceCode = "A"},
                New ProductPrice With {.ProductID = 100, .ProductPrice = 2.25D, .PriceCode = "B", .FromDate = New Date(2026, 12, 1)}},
            .ProductBarCode = New List(Of ProductBarCode) From {New ProductBarCode With {.ProductID = 100, .ProductBarCode = "885000100"}}}
        ' Select keeps list order, so the prices are compared as 2.5 then 2.25.
        Assert.Equal({2.5D, 2.25D}, product.ProductPrice.Select(Function(p) p.ProductPrice))
        Assert.Equal({"A", "B"}, product.ProductPrice.Select(Function(p) p.PriceCode))
        Assert.Equal("885000100", Assert.Single(product.ProductBarCode).ProductBarCode)
        ' Assert.All runs the check on every price. It passes only if each ProductID equals the
        ' product's own ID, 100.
        Assert.All(product.ProductPrice, Sub(p) Assert.Equal(product.ProductID, p.ProductID))
    End Sub

    <Fact>
    Public Sub Job7_CashOutOrderWithLines()
        Dim dept As New CashOutProductDept With {.ProductDeptID = 3, .ProductDeptName = "Supplies", .CashMovement = -1}
        ' The header's CashMovement is copied from the department. The detail line then copies
        ' TransactionID 50 and ComputerID 1 from the header to form its key.
        Dim header As New CashOutOrderTransaction With {.TransactionID = 50, .ComputerID = 1, .CashOutDate = New Date(2026, 12, 15),
            .CashMovement = dept.CashMovement, .TransactionNote = "Ice"}
        Dim line As New CashOutOrderDetail With {.TransactionID = header.TransactionID, .ComputerID = header.ComputerID, .OrderDetailID = 1,
            .ProductID = 9, .ProductName = "Ice bag", .CashOutPrice = "45.50"}
        Assert.Equal("Ice", header.TransactionNote)
        ' VoidDateTime is never assigned and is expected to read Date.MinValue.
        Assert.Equal(Date.MinValue, header.VoidDateTime)
        ' CashOutPrice is plain text and is kept as given, trailing zero included. This differs
        ' from TableNumber, which is normalised.
        Assert.Equal("45.50", line.CashOutPrice)
        Assert.Equal({50, 1, 9}, {line.TransactionID, line.ComputerID, line.ProductID})
        Assert.Equal(-1, header.CashMovement)
    End Sub

    <Fact>
    Public Sub Job8_TimedDrinkBill()
        Dim drinkType As New DrinkType With {.DrinkTypeID = 1, .Description = "Hourly"}
        ' The setting is linked to the drink type by the copied DrinkTypeID. Its ProductID is
        ' reused by both order lines of the bill.
        Dim setting As New DrinkProductSetting With {.ProductID = 100, .DrinkTypeID = drinkType.DrinkTypeID, .DurationTime = 60, .RoundUpAfterTime = 10}
        Dim staff As New Staffs With {.StaffID = 7, .StaffFirstName = "Lee"}
        Dim member As New Members With {.MemberID = 21, .MemberFirstName = "Ann"}
        ' StaffInfo and MemberInfo hold the same objects built above, while MemberID carries only
        ' the copied number.
        Dim bill As New DrinkCalculateTransactionDetail With {.TransactionID = 60, .ComputerID = 1, .MemberID = member.MemberID,
            .TableName = "7", .StaffInfo = staff, .MemberInfo = member, .DrinkCalculateOrderDetail = New List(Of DrinkCalculateOrderDetail) From {
                New DrinkCalculateOrderDetail With {.TransactionID = 60, .DrinkOrderID = 1, .StaffID = 7, .ProductID = setting.ProductID, .TotalDrink = 2, .ProductPrice = 3.5D},
                New DrinkCalculateOrderDetail With {.TransactionID = 60, .DrinkOrderID = 2, .StaffID = 7, .ProductID = setting.ProductID, .TotalDrink = 1, .ProductPrice = 3.5D}}}
        Assert.Equal("Lee", bill.StaffInfo.StaffFirstName)
        Assert.Equal("Ann", bill.MemberInfo.MemberFirstName)
        ' The counts sum to 2 + 1 = 3.
        Assert.Equal(3, bill.DrinkCalculateOrderDetail.Sum(Function(d) d.TotalDrink))
        ' The total is worked out by the test, not by the model: 2 × 3.5 + 1 × 3.5 = 10.5.
        Assert.Equal(10.5D, bill.DrinkCalculateOrderDetail.Sum(Function(d) d.TotalDrink * d.ProductPrice))
        ' TransactionID and DurationTime are both 60 but come from different records, so the array
        ' also checks DrinkTypeID 1 between them.
        Assert.Equal({60, 1, 60}, {bill.TransactionID, setting.DrinkTypeID, setting.DurationTime})
    End Sub

    <Fact>
    Public Sub Job9_SaleOrderAtTableInZone()
        Dim zone As New TableZone With {.ZoneID = 2, .ShopID = 9, .ZoneName = "Terrace"}
        ' The table joins the zone by copying ZoneID 2. The order then takes ShopID from the zone
        ' and TableID from the table.
        Dim table As New Tableno With {.TableID = 15, .ZoneID = zone.ZoneID, .TableNumber = "007", .Capacity = 4, .CurrentTransName = "T-70"}
        Dim order As New Ordertransaction With {.TransactionIDa = 70, .ShopID = zone.ShopID, .TableID = table.TableID, .TransactionName = "T-70",
            .NoCustomer = 3, .ServiceCharge = 12.3D, .OpenTime = New Date(2026, 12, 15, 19, 0, 0)}
        ' "007" is normalised through an Integer and reads back as "7".
        Assert.Equal("7", table.TableNumber)
        Assert.Equal(zone.ZoneID, table.ZoneID)
        Assert.Equal({70, 15, 9, 3}, {order.TransactionIDa, order.TableID, order.ShopID, order.NoCustomer})
        ' Both names were set to "T-70" separately. The assert checks that the caller kept the
        ' table's current transaction name in step with the order.
        Assert.Equal(table.CurrentTransName, order.TransactionName)
        Assert.Equal(12.3D, order.ServiceCharge)
        ' PaidTime is never assigned, so it is expected to read Date.MinValue.
        Assert.Equal(Date.MinValue, order.PaidTime)
    End Sub

    <Fact>
    Public Sub Job10_PrintersAndProgramProperties()
        Dim bar As New Printers With {.PrinterID = 2, .PrinterName = "Bar"}
        ' ListPrinterNotIncludeOfPrinterID gets an empty list rather than Nothing, so Assert.Empty
        ' has a collection to inspect.
        Dim cashier As New Printers With {.PrinterID = 1, .PrinterName = "Cashier", .PaperWidth = 80.5D,
            .PrinterType = New List(Of PrinterTypeDescription) From {New PrinterTypeDescription With {.PrinterTypeID = 1, .PrinterTypeDescription = "Receipt"},
                                                                       New PrinterTypeDescription With {.PrinterTypeID = 2, .PrinterTypeDescription = "Kitchen"}},
            .ListPrinterSummaryOfPrinterID = New List(Of Printers) From {bar}, .ListPrinterNotIncludeOfPrinterID = New List(Of Printers)}
        Dim prop As New ProgramProperty With {.ProgramTypeID = 1, .PropertyID = 5, .PropertyName = "Copies"}
        ' The value is keyed to its property by copying ProgramTypeID and PropertyID. The numeric
        ' value 2 and the text "two" are stored side by side.
        Dim value As New ProgramPropertyValue With {.ProgramTypeID = prop.ProgramTypeID, .PropertyID = prop.PropertyID, .KeyID = 1, .PropertyValue = 2, .PropertyValueText = "two"}
        Assert.Equal({"Receipt", "Kitchen"}, cashier.PrinterType.Select(Function(t) t.PrinterTypeDescription))
        ' Assert.Same checks reference identity, so the summary list must hold the bar instance
        ' itself and not an equal copy.
        Assert.Same(bar, Assert.Single(cashier.ListPrinterSummaryOfPrinterID))
        Assert.Empty(cashier.ListPrinterNotIncludeOfPrinterID)
        Assert.Equal(80.5D, cashier.PaperWidth)
        Assert.Equal({5, 2}, {value.PropertyID, value.PropertyValue})
        Assert.Equal({"Copies", "two"}, {prop.PropertyName, value.PropertyValueText})
    End Sub

End Class
