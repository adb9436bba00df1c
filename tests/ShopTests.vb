''' <summary>
''' Through the shop stand-in (stubs/shop/start.sh) and the sign-in stand-in (stubs/softcheck),
''' which .ci/run starts.
''' </summary>
Public Class ShopTests
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(ShopTests).Assembly.Location), "../../../.."))
    Private Const Site As String = "http://127.0.0.1:8090"

    ''' <summary>
    ''' Sh wraps the script in single quotes for sh -c, so a script must not contain a single quote
    ''' itself; callers here quote with double quotes instead.
    ''' </summary>
    Private Shared Function Sh(ByVal script As String) As String
        Dim info As New ProcessStartInfo("sh", "-c '" & script & "'") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(info)
            ' Standard output is read to its end before WaitForExit, so the child cannot block on
            ' a full pipe; standard error is not redirected and is not part of the returned text.
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ''' <summary>Runs SQL in the shop's database.</summary>
    Private Shared Function Shop(ByVal sql As String) As String
        ' With -N the client prints rows with no header and tab-separated columns, which is why
        ' callers replace tabs with "|". The SQL sits inside double quotes, so a double quote
        ' inside it must be written as \", as the insert below does.
        Return Sh("mariadb -h127.0.0.1 -P3307 -ushop -pshop shop -N -e """ & sql & """")
    End Function

    ''' <summary>The shop holds shop.sql's rows and the interface file made on the settings tab; the program has its one interface.</summary>
    Private Shared Sub Ready(ByVal password As String)
        ' The client's source command reloads shop.sql, putting the shop back to its fixed rows
        ' before every test.
        Shop("source " & Path.Combine(Root, "tests/shop.sql"))
        UI.Main.TextBox1.Text = "jk"
        UI.Main.TextBox2.Text = "secret"
        ' Button16_Click writes the interface file from the name and key typed on the settings
        ' tab. It runs under UI.Answer so the dialog it raises is answered, and its returned text
        ' is ignored.
        UI.Answer(Sub() UI.Click(UI.Main, "Button16_Click"))
        File.Copy(UI.AppFile("jiekou/jk.php"), Path.Combine(Root, "stubs/shop/www/jk.php"), True)
        UI.Clean()
        ' The interface is added after Clean, so it is the program's only interface. Its password
        ' decides whether the shop accepts requests: Ready("wrong") gives one that the shop
        ' refuses.
        UI.AddInterface(Site, "/jk.php", password)
    End Sub

    Private Shared Function Fetch(ByVal button As Button, ByVal handler As String) As String
        Return UI.Answer(Sub()
                             UI.Click(UI.Main, handler)
                             ' The button must be disabled right after the click, which shows the
                             ' fetch is still running. WaitFor then holds until the button is
                             ' enabled again, and that marks the end of the fetch.
                             Assert.False(button.Enabled)
                             UI.WaitFor(Function() button.Enabled)
                         End Sub)
    End Function

    ''' <summary>Runs the body with task.db's page cache cut to two pages, so that a fetch writes more than the cache holds, as a big shop's fetch does.</summary>
    Private Shared Sub WithSmallCache(ByVal body As Action)
        UI.Sql("pragma default_cache_size=2")
        Try
            body()
        Finally
            ' The reset is in Finally, so a failing body does not leave task.db with a two-page
            ' cache for the tests that follow.
            UI.Sql("pragma default_cache_size=0")
        End Try
    End Sub

    <Fact>
    Public Sub FetchesTheCustomersOfOneSiteThenOfAllOnce()
        UI.Run(Sub()
                   Ready("secret")
                   UI.Main.CheckBox2.Checked = False
                   UI.Main.ComboBox2.SelectedIndex = 0
                   Assert.Equal("", Fetch(UI.Main.Button5, "Button5_Click"))
                   ' Skip(2) drops the first two columns of each ListView2 row before the rest is
                   ' compared.
                   Assert.Equal({Site & "|f|Ann|Wu|1990-03-04 00:00:00|ann@shop.example|ann|555-0102||2026-11-20 18:30:00||1",
                                 Site & "|m|Tom|Lee|1980-01-02 00:00:00|tom@shop.example|tom|555-0101||2026-11-01 09:00:00|2026-12-01 10:00:00|3"},
                                UI.Rows(UI.Main.ListView2).Select(Function(r) String.Join("|", r.Split("|"c).Skip(2))))
                   UI.Main.CheckBox2.Checked = True
                   Assert.Equal("", Fetch(UI.Main.Button5, "Button5_Click"))
                   ' The fetch from every site still leaves 2 customers, so rows fetched earlier
                   ' are not added again.
                   Assert.Equal(2L, UI.Sql("select count(*) from customer"))
                   Shop("insert into customers (customers_email_address) select concat(seq, \""@shop.example\"") from seq_1_to_1000")
                   WithSmallCache(Sub() Assert.Equal("", Fetch(UI.Main.Button5, "Button5_Click")))
                   Assert.Equal(1002L, UI.Sql("select count(*) from customer"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FetchesTheOrdersWithTheirProductsOnce()
        UI.Run(Sub()
                   Ready("secret")
                   UI.Main.CheckBox4.Checked = True
                   WithSmallCache(Sub() Assert.Equal("", Fetch(UI.Main.Button9, "Button9_Click")))
                   ' Skip(3).Take(3) keeps the fourth to sixth columns of each order row, starting
                   ' with the order id.
                   Assert.Equal({"2|不一致|Ann Wu", "1|一致|Tom Lee"}, UI.Rows(UI.Main.ListView3).Select(Function(r) String.Join("|", r.Split("|"c).Skip(3).Take(3))))
                   ' The three product rows span both orders. A product with no attributes stores
                   ' ":".
                   Assert.Equal("1|Shirt|2|Size:L|shirt.jpg,1|Hat|1|:|hat.jpg,2|Shirt|1|:|shirt.jpg",
                                UI.Sql("select group_concat(orders_id||'|'||products_name||'|'||products_quantity||'|'||attributes||'|'||products_image) from order_pro where domain=@p0", Site))
                   ' Each order keeps the interface address and password it was fetched with;
                   ' Form7 later uses them to reach the shop.
                   Assert.Equal(Site & "/jk.php|secret|Pending", UI.Sql("select jkurl||'|'||pswd||'|'||orders_status_name from orders where orders_id='1'"))
                   ' A second fetch leaves the counts at 2 orders and 3 products.
                   Assert.Equal("", Fetch(UI.Main.Button9, "Button9_Click"))
                   Assert.Equal(2L, UI.Sql("select count(*) from orders"))
                   Assert.Equal(3L, UI.Sql("select count(*) from order_pro"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordFetchesNothing()
        UI.Run(Sub()
                   Ready("wrong")
                   UI.Main.CheckBox2.Checked = True
                   UI.Main.CheckBox4.Checked = True
                   ' With a refused password both fetches still return "" but list nothing.
                   Assert.Equal("", Fetch(UI.Main.Button5, "Button5_Click"))
                   Assert.Equal("", Fetch(UI.Main.Button9, "Button9_Click"))
                   Assert.Empty(UI.Main.ListView2.Items)
                   Assert.Empty(UI.Main.ListView3.Items)
               End Sub)
    End Sub

    Private Shared Function ChangeStatus(ByVal oid As String, ByVal status As String, ByVal comments As String) As String
        ' The order is picked by its fourth column, matching the order id column used above.
        ' Button14 then opens Form7, which is reached through UI.Forms.
        UI.Main.ListView3.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(3).Text = oid).Selected = True
        UI.Click(UI.Main, "ListView3_Click")
        UI.Click(UI.Main, "Button14_Click")
        Dim change As Form7 = UI.Forms.Form7
        change.ComboBox1.SelectedItem = status
        change.TextBox1.Text = comments
        Return UI.Answer(Sub() UI.Click(change, "Button1_Click"))
    End Function

    <Fact>
    Public Sub Form7ChangesAnOrdersStatusOnItsShop()
        UI.Run(Sub()
                   Ready("secret")
                   UI.Main.CheckBox4.Checked = True
                   Fetch(UI.Main.Button9, "Button9_Click")
                   Assert.Equal("更改成功", ChangeStatus("1", "Processing", ""))
                   Assert.Equal("更改成功", ChangeStatus("2", "Delivered", "Sent & on its way"))
                   ' Each change sets the shop order's status and adds one history row carrying
                   ' the comment; the "&" reaches the shop intact.
                   Assert.Equal("1|2|2|" & vbLf & "2|3|3|Sent & on its way", Shop("select o.orders_id, o.orders_status, h.orders_status_id, h.comments from orders o join orders_status_history h using (orders_id) order by 1").Replace(vbTab, "|"))
                   ' The fourth and eleventh columns of ListView3 show the new status without a
                   ' new fetch.
                   Assert.Equal({"2|Delivered", "1|Processing"}, UI.Rows(UI.Main.ListView3).Select(Function(r) r.Split("|"c)(3) & "|" & r.Split("|"c)(10)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Form7ChangesNothingWhenTheShopRefuses()
        UI.Run(Sub()
                   Ready("secret")
                   UI.Main.CheckBox4.Checked = True
                   Fetch(UI.Main.Button9, "Button9_Click")
                   ' Setting a wrong password on every local order makes the shop refuse the
                   ' change. Neither the local status nor the shop's status moves.
                   UI.Sql("update orders set pswd='wrong'")
                   Assert.Equal("更改失败，接口未确认", ChangeStatus("1", "Delivered", ""))
                   Assert.Equal("Pending", UI.Sql("select orders_status_name from orders where orders_id='1'"))
                   Assert.Equal("1", Shop("select orders_status from orders where orders_id=1"))
                   ' Form7 is closed here so it does not carry over into the next test.
                   UI.Forms.Form7.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TheSignInServersRefusalEndsTheProgram()
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Root, "tests/bin/Debug/net48/zencart.exe") & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:8091"
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program = Process.Start(info)
            Dim seen = ""
            Dim until = Now.AddSeconds(30)
            Do Until program.HasExited OrElse Now > until
                ' On each pass, every visible window with this title is clicked and sent Return,
                ' and its id is echoed. Non-empty output therefore means a dialog was shown and
                ' dismissed.
                seen &= Sh("for w in $(xdotool search --onlyvisible --name """"); do [ ""$(xdotool getwindowname $w 2>/dev/null)"" = 提示 ] && xdotool mousemove --window $w 5 5 key Return && echo $w; done")
                Threading.Thread.Sleep(300)
            Loop
            If Not program.HasExited Then program.Kill()
            Assert.NotEqual("", seen)
            Assert.True(program.HasExited AndAlso Now < until)
        End Using
    End Sub
End Class
