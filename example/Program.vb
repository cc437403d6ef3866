''' <summary>
''' Builds a few records of the Models library and prints what they read back.
''' </summary>
Module Program
    Sub Main()
        ' The table is tied to the zone only by copying zone.ZoneID. The two objects hold no
        ' reference to each other.
        Dim zone As New TableZone With {.ZoneID = 1, .ZoneName = "Garden"}
        Dim table As New Tableno With {.TableID = 5, .ZoneID = zone.ZoneID, .TableNumber = "007"}
        ' The rule tests expect a TableNumber of "007" to read back as "7", so this line prints
        ' the number without its leading zeros.
        Console.WriteLine($"Table {table.TableNumber} in zone {zone.ZoneName}")

        Dim product As New Products With {.ProductID = 100, .ProductName = "Iced tea",
            .ProductPrice = New List(Of ProductPrice) From {
                New ProductPrice With {.ProductID = 100, .ProductPrice = 2.5D, .PriceCode = "A"},
                New ProductPrice With {.ProductID = 100, .ProductPrice = 2.25D, .PriceCode = "B"}},
            .ProductBarCode = New List(Of ProductBarCode) From {New ProductBarCode With {.ProductID = 100, .ProductBarCode = "885000100"}}}
        ' The prices print in list order, A and then B, because the loop walks ProductPrice as it
        ' was built.
        For Each price In product.ProductPrice
            Console.WriteLine($"{product.ProductName} price {price.PriceCode}: {price.ProductPrice}")
        Next
        ' Index 0 takes the first barcode in the list. This line throws if ProductBarCode is
        ' Nothing or has no entries.
        Console.WriteLine($"{product.ProductName} barcode: {product.ProductBarCode(0).ProductBarCode}")

        ' The bill links to the table only through the copied TableID. Staff and member, by
        ' contrast, are embedded as whole objects.
        Dim bill As New DrinkCalculateTransactionDetail With {.TransactionID = 1, .TableID = table.TableID,
            .StaffInfo = New Staffs With {.StaffID = 7, .StaffFirstName = "Lee"},
            .MemberInfo = New Members With {.MemberID = 21, .MemberFirstName = "Ann"},
            .DrinkCalculateOrderDetail = New List(Of DrinkCalculateOrderDetail) From {
                New DrinkCalculateOrderDetail With {.DrinkOrderID = 1, .ProductID = 100, .TotalDrink = 2, .ProductPrice = 2.5D},
                New DrinkCalculateOrderDetail With {.DrinkOrderID = 2, .ProductID = 100, .TotalDrink = 1, .ProductPrice = 2.5D}}}
        Console.WriteLine($"Drink bill {bill.TransactionID} served by {bill.StaffInfo.StaffFirstName} for member {bill.MemberInfo.MemberFirstName}")
        ' Each order line prints its count and unit price. No line total or bill total is worked
        ' out here.
        For Each line In bill.DrinkCalculateOrderDetail
            Console.WriteLine($"  line {line.DrinkOrderID}: {line.TotalDrink} x {line.ProductPrice}")
        Next
    End Sub
End Module
