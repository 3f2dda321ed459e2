Imports System.IO
Imports Newtonsoft.Json
Imports Ralderia
Imports Xunit

Public Class JsonReplyTests
    Private Shared Function WriteJson(json As String) As String
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllText(file, json)
        Return file
    End Function

    <Fact>
    Public Sub RepliesBindUnderTheirJsonPropertyNames()
        ' Each assertion pairs a JSON key with the property it must fill, such as "pdc" with
        ' PreviousDayClose; the numeric-looking values stay strings.
        Dim master = Form8.ReadFromJsonFile(Of ContainerNSE)(WriteJson(
            "{""NSE"":[{""exch"":""NSE"",""pdc"":""101.5"",""token"":""2885"",""trading_symbol"":""RELIANCE-EQ""}]}"))
        Assert.Equal("NSE", master.Customers(0).Exchange)
        Assert.Equal("101.5", master.Customers(0).PreviousDayClose)
        Assert.Equal("RELIANCE-EQ", master.Customers(0).trading_symbol)

        Dim order = Form8.ReadFromJsonFile(Of NORDERS)(WriteJson("{""stat"":""Ok"",""NOrdNo"":""250101000012345""}"))
        Assert.Equal("Ok", order.Status)
        Assert.Equal("250101000012345", order.OrderNumber)

        Dim book = Form8.ReadFromJsonFile(Of netposition)(WriteJson("{""positions"":[{""m2m"":""-42.75"",""net_quantity"":""50""}]}"))
        Assert.Equal("-42.75", book.positions(0).MarkToMarket)
        Assert.Equal("50", book.positions(0).net_quantity)

        Dim orders = Form8.ReadFromJsonFile(Of Orders)(WriteJson("{""pending_orders"":[{""trading_symbol"":""SBIN-EQ"",""remaining_quantity"":10}]}"))
        Assert.Equal("SBIN-EQ", orders.pending_orders(0).trading_symbol)
        ' Here the JSON value is a number, and it binds as the integer 10.
        Assert.Equal(10, orders.pending_orders(0).remaining_quantity)
    End Sub

    <Fact>
    Public Sub ReadingFailsOnAMissingFileAndOnATimeBeyondInteger()
        ' A fresh GUID name guarantees the file is absent.
        Assert.Throws(Of FileNotFoundException)(Function() Form8.ReadFromJsonFile(Of NORDERS)(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".json")))
        ' 2147483648 is one more than Integer.MaxValue, so the test expects binding
        ' order_entry_time to fail; ThrowsAny accepts any subclass of JsonException.
        Dim tooLate As String = WriteJson("{""order_entry_time"":2147483648}")
        Assert.ThrowsAny(Of JsonException)(Function() Form8.ReadFromJsonFile(Of cOrders)(tooLate))
    End Sub
End Class
