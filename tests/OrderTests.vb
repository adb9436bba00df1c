''' <summary>
''' Checks Form3's customer and order views end to end on the UI thread entered through UI.Run. Each
''' test empties the tables with UI.Clean, then stores customers and orders through Form3's own save
''' methods via UI.AddCustomer and UI.AddOrder, and triggers buttons by calling their handlers.
''' Results are read back from the list views, from task.db through UI.Sql, or from export files
''' named by today's date. UI.Answer closes every message box and returns its text, so a wrong
''' message fails an assertion instead of blocking the run.
''' </summary>
Public Class OrderTests
    ''' <summary>
    ''' Builds the export file name from today's date without zero padding. On 7 March 2026 with
    ''' ".csv" it is 2026-3-7.csv in the startup folder.
    ''' </summary>
    Private Shared Function Today(ByVal ext As String) As String
        Return UI.AppFile(Year(Now) & "-" & Month(Now) & "-" & DateAndTime.Day(Now) & ext)
    End Function

    <Fact>
    Public Sub FiltersCustomersAndOrdersByDomainAndDate()
        UI.Run(Sub()
                   UI.Clean()
                   UI.AddInterface("http://a.example", "/jk.php", "secret")
                   UI.AddInterface("http://b.example", "/jk.php", "secret")
                   UI.AddCustomer("http://a.example", "in@a.example", "2026-11-15 10:00:00")
                   UI.AddCustomer("http://a.example", "early@a.example", "2026-10-15 10:00:00")
                   UI.AddCustomer("http://b.example", "in@b.example", "2026-11-15 10:00:00")
                   UI.AddCustomer("http://a.example", "last@a.example", "2026-11-30 09:00:00")
                   UI.AddOrder("http://a.example", "1", "In", "2026-11-15 10:00:00", "Shirt")
                   UI.AddOrder("http://a.example", "2", "Late", "2026-12-15 10:00:00", "Shirt")
                   UI.AddOrder("http://b.example", "3", "Other", "2026-11-15 10:00:00", "Shirt")
                   UI.AddOrder("http://a.example", "4", "Last", "2026-11-30 10:00:00", "Shirt")
                   ' All four customers show before any filter.
                   Assert.Equal(4, UI.Main.ListView2.Items.Count)
                   UI.Click(UI.Main, "PictureBox5_Click")
                   UI.Main.ComboBox2.SelectedIndex = 0
                   UI.Main.DateTimePicker1.Value = #11/1/2026#
                   UI.Main.DateTimePicker2.Value = #11/30/2026#
                   UI.Click(UI.Main, "Button6_Click")
                   Assert.Equal({"last@a.example", "in@a.example"}, UI.Main.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(7).Text))
                   UI.Click(UI.Main, "PictureBox6_Click")
                   UI.Main.ComboBox3.SelectedIndex = 0
                   UI.Main.DateTimePicker4.Value = #11/1/2026#
                   ' The end value is midnight of 30 November, yet order 4 placed at 10:00 that
                   ' day still appears, so the whole last day counts. Order 2 (December) and order
                   ' 3 (other shop) drop out.
                   UI.Main.DateTimePicker3.Value = #11/30/2026#
                   UI.Click(UI.Main, "Button10_Click")
                   ' SubItems(3) is the order id, newest first.
                   Assert.Equal({"4", "1"}, UI.Main.ListView3.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletesCheckedCustomersAndCheckedOrdersWithTheirProducts()
        UI.Run(Sub()
                   UI.Clean()
                   UI.AddCustomer("http://a.example", "one@a.example", "2026-11-15")
                   UI.AddCustomer("http://a.example", "two@a.example", "2026-11-15")
                   UI.AddOrder("http://a.example", "1", "One", "2026-11-15", "Shirt", "Hat")
                   UI.AddOrder("http://b.example", "1", "Other", "2026-11-15", "Cap")
                   UI.Main.ListView2.Items(0).Checked = True
                   UI.Click(UI.Main, "Button8_Click")
                   Assert.Equal("one@a.example", UI.Sql("select group_concat(customers_email_address) from customer"))
                   ' Item 1 is a.example's order 1. The b.example order with the same id was added
                   ' later and is item 0.
                   Assert.Equal("http://a.example", UI.Main.ListView3.Items(1).SubItems(2).Text)
                   UI.Main.ListView3.Items(1).Checked = True
                   UI.Click(UI.Main, "Button12_Click")
                   ' Deleting that order removes its Shirt and Hat rows but keeps the other shop's
                   ' order 1 and its Cap, so rows are matched by id and domain together.
                   Assert.Equal("http://b.example", UI.Sql("select group_concat(domain) from orders"))
                   Assert.Equal("Cap", UI.Sql("select group_concat(products_name) from order_pro"))
                   Assert.Single(UI.Main.ListView3.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportsTheCheckedOrdersToCsv()
        UI.Run(Sub()
                   UI.Clean()
                   UI.AddOrder("http://b.example", "1001", "Zed", "2026-11-15", "Boot")
                   UI.AddOrder("http://a.example", "1001", "Ann", "2026-11-15", "Shirt", "Hat")
                   UI.AddOrder("http://a.example", "1002", "Bob", "2026-11-15", "Cap")
                   UI.AddOrder("http://a.example", "1003", "Cid", "2026-11-15", "Sock")
                   ' Newest first, the list reads 1003, 1002, a.example's 1001, then b.example's
                   ' 1001. Items 0 and 2 are therefore Cid's and Ann's orders.
                   UI.Main.ListView3.Items(0).Checked = True
                   UI.Main.ListView3.Items(2).Checked = True
                   Assert.Equal("创建CSV完毕", UI.Answer(Sub() UI.Click(UI.Main, "Button18_Click")))
                   Dim lines = File.ReadAllLines(Today(".csv"))
                   Assert.StartsWith("""订单号"",""商品交易号"",""商品名称""", lines(0))
                   ' One line per product follows the header. Field 0 is the order id and field 2
                   ' the product name, and Ann's products come out Hat before Shirt.
                   Assert.Equal({"""1003"",""Sock""", """1001"",""Hat""", """1001"",""Shirt"""}, lines.Skip(1).Select(Function(l) l.Split(","c)(0) & "," & l.Split(","c)(2)))
                   ' Ann's suburb is empty, so an empty quoted field follows the street.
                   Assert.Contains("""Ann"",""1 Main St"",""""", lines(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportsTheCheckedOrdersToWord()
        UI.Run(Sub()
                   UI.Clean()
                   UI.AddOrder("http://b.example", "1001", "Zed", "2026-11-15", "Boot")
                   UI.AddOrder("http://a.example", "1001", "Ann", "2026-11-15", "Shirt", "Hat")
                   UI.AddOrder("http://a.example", "1002", "Bob", "2026-11-15", "Cap")
                   ' Item 1 is Ann's order 1001 of a.example, listed between 1002 and Zed's 1001.
                   UI.Main.ListView3.Items(1).Checked = True
                   Assert.Equal("创建word完毕", UI.Answer(Sub() UI.Click(UI.Main, "Button17_Click")))
                   Dim text = File.ReadAllText(Today(".doc"))
                   Assert.Contains("订单号：1001", text)
                   Assert.Contains("收货人姓名：Ann", text)
                   Assert.Contains("产品名称：Shirt", text)
                   Assert.Contains("产品名称：Hat", text)
                   ' Product pictures are addressed as the order's domain, then /images/, then the
                   ' image file name.
                   Assert.Contains("http://a.example/images/Hat.jpg", text)
                   Assert.DoesNotContain("1002", text)
                   ' Zed's Boot shares order id 1001 but belongs to b.example, so it is left out.
                   Assert.DoesNotContain("Boot", text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form6ShowsThePickedOrderOfItsShop()
        UI.Run(Sub()
                   UI.Clean()
                   UI.Click(UI.Main, "Button13_Click")
                   ' With no order picked, Button13 opens no Form6.
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is Form6)
                   UI.AddOrder("http://a.example", "7", "Ann", "2026-11-15", "Shirt")
                   UI.AddOrder("http://b.example", "7", "Bob", "2026-11-16", "Cap", "Hat")
                   ' Both orders have id 7. Bob's from b.example was added later and is item 0, so
                   ' Form6 must show it and not Ann's.
                   UI.Main.ListView3.Items(0).Selected = True
                   UI.Click(UI.Main, "ListView3_Click")
                   UI.Click(UI.Main, "Button13_Click")
                   Dim details As Form6 = UI.Forms.Form6
                   Dim fields = UI.Rows(details.ListView1)
                   Assert.Contains("客户姓名|Bob", fields)
                   ' The delivery address comes from address(), with the empty suburb and state
                   ' left as blank parts.
                   Assert.Contains("送货地址|1 Main St, , Springfield, , 12345, US", fields)
                   Assert.Contains("下单时间|2026-11-16", fields)
                   Assert.Contains("送货与账单地址一致性|一致", fields)
                   ' Only b.example's products appear, in the order they were stored.
                   Assert.Equal({"M-Cap|Cap|10.0000|10.0000|2|Size:L|Cap.jpg", "M-Hat|Hat|10.0000|10.0000|2|Size:L|Hat.jpg"}, UI.Rows(details.ListView2))
                   ' Closing the default Form6 lets the next access to it create a fresh one.
                   details.Close()
               End Sub)
    End Sub
End Class
