Imports Xunit

''' <summary>
''' Tableno.TableNumber and ShopInfo.ProductLevelOrder keep text through an Integer (jobs 9 and 5).
''' </summary>
Public Class TextAsIntegerRuleTests

    ''' <summary>
    ''' The expected texts follow Visual Basic's Integer conversion. It drops leading zeros and
    ''' rounds halves to even, so 12.5 gives 12 and 13.5 gives 14. Nothing reads "0".
    ''' </summary>
    <Theory>
    <InlineData("007", "7")>
    <InlineData("12.5", "12")>
    <InlineData("13.5", "14")>
    <InlineData(Nothing, "0")>
    Public Sub TextIsNormalisedThroughInteger(text As String, expected As String)
        Assert.Equal(expected, New Tableno With {.TableNumber = text}.TableNumber)
        Assert.Equal(expected, New ShopInfo With {.ProductLevelOrder = text}.ProductLevelOrder)
    End Sub

    <Fact>
    Public Sub UnsetTextReadsZero()
        ' A record whose text property was never assigned reads "0" rather than Nothing.
        Assert.Equal("0", New Tableno().TableNumber)
        Assert.Equal("0", New ShopInfo().ProductLevelOrder)
    End Sub

    ''' <summary>
    ''' Text that is not a number, the empty string included, throws InvalidCastException.
    ''' 2147483648 is one above Integer.MaxValue, so it throws OverflowException.
    ''' </summary>
    <Theory>
    <InlineData("A1", GetType(InvalidCastException))>
    <InlineData("", GetType(InvalidCastException))>
    <InlineData("2147483648", GetType(OverflowException))>
    Public Sub TextThatIsNoIntegerThrows(text As String, expected As Type)
        Dim table As New Tableno, shop As New ShopInfo
        ' The setter itself must throw, not a later read.
        Assert.Throws(expected, Sub() table.TableNumber = text)
        Assert.Throws(expected, Sub() shop.ProductLevelOrder = text)
    End Sub

End Class
