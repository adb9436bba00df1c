Imports System.Security.Cryptography
Imports System.Text

Public Class InterfaceTests
    <Fact>
    Public Sub StartCreatesTheDatabaseAndLoadsTheLists()
        UI.Run(Sub()
                   ' group_concat over the names in sorted order, so the string lists exactly the
                   ' four tables Form3 created in the fresh task.db.
                   Dim tables = UI.Sql("select group_concat(name) from (select name from sqlite_master where type='table' order by name)")
                   Assert.Equal("customer,jiekou,order_pro,orders", tables)
                   Assert.Equal(6, UI.Main.ListView1.Columns.Count)
                   Assert.Equal(14, UI.Main.ListView2.Columns.Count)
                   Assert.Equal(13, UI.Main.ListView3.Columns.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form4AddsAnInterfaceToEveryList()
        UI.Run(Sub()
                   UI.Clean()
                   ' Button1 on Form3 opens Form4 as its default instance, which the next line
                   ' picks up.
                   UI.Click(UI.Main, "Button1_Click")
                   Dim add As Form4 = UI.Forms.Form4
                   ' The seven platforms added in Form4_Load.
                   Assert.Equal(7, add.ComboBox1.Items.Count)
                   add.urls.Text = "http://a.example"
                   add.jk.Text = "/jk.php"
                   ' With the password still empty, Form4 refuses, and the next line confirms no
                   ' row was written.
                   Assert.Equal("请填写完整再提交", UI.Answer(Sub() UI.Click(add, "Button1_Click")))
                   Assert.Equal(0L, UI.Sql("select count(*) from jiekou"))
                   add.pswd.Text = "secret"
                   ' An empty answer means no message box opened. The form closed, and a closed
                   ' modeless form is disposed.
                   Assert.Equal("", UI.Answer(Sub() UI.Click(add, "Button1_Click")))
                   Assert.True(add.IsDisposed)
                   ' Rows joins every subitem with "|". After a leading 0, this row holds the new
                   ' row's id, the platform, domain, path and password.
                   Assert.Equal({"0|" & UI.Sql("select id from jiekou") & "|Zencart|http://a.example|/jk.php|secret"}, UI.Rows(UI.Main.ListView1))
                   ' Saving through Form4 also refreshes both domain combo boxes on Form3.
                   Assert.Equal({"http://a.example"}, UI.Main.ComboBox2.Items.Cast(Of String))
                   Assert.Equal({"http://a.example"}, UI.Main.ComboBox3.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Public Sub Form5EditsThePickedInterface()
        UI.Run(Sub()
                   UI.Clean()
                   ' Editing with nothing picked only shows a message.
                   Assert.Equal("请先选择一行编辑", UI.Answer(Sub() UI.Click(UI.Main, "Button2_Click")))
                   UI.AddInterface("http://a.example", "/jk.php", "secret")
                   UI.AddInterface("http://b.example", "/jk.php", "secret")
                   UI.Main.ListView1.Items(1).Selected = True
                   UI.Click(UI.Main, "ListView1_Click")
                   UI.Click(UI.Main, "Button2_Click")
                   Dim edit As Form5 = UI.Forms.Form5
                   Assert.Equal("http://b.example", edit.urls.Text)
                   ' A field emptied in Form5 is rejected, and the stored password stays
                   ' unchanged.
                   edit.pswd.Text = ""
                   Assert.Equal("请填写完整再提交", UI.Answer(Sub() UI.Click(edit, "Button1_Click")))
                   Assert.Equal("secret", UI.Sql("select pswd from jiekou where domain='http://b.example'"))
                   ' The apostrophe checks that a quote reaches the database verbatim.
                   edit.pswd.Text = "it's new"
                   edit.urls.Text = "http://c.example"
                   Assert.Equal("", UI.Answer(Sub() UI.Click(edit, "Button1_Click")))
                   ' Field 3 of each row is the domain, and the edited row now shows its new one.
                   Assert.Equal({"http://a.example", "http://c.example"}, UI.Rows(UI.Main.ListView1).Select(Function(r) r.Split("|"c)(3)))
                   Assert.Equal("it's new", UI.Sql("select pswd from jiekou where domain='http://c.example'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletesTheCheckedInterfaces()
        UI.Run(Sub()
                   UI.Clean()
                   UI.AddInterface("http://a.example", "/jk.php", "secret")
                   UI.AddInterface("http://b.example", "/jk.php", "secret")
                   UI.AddInterface("http://c.example", "/jk.php", "secret")
                   UI.Main.ListView1.Items(0).Checked = True
                   UI.Main.ListView1.Items(2).Checked = True
                   UI.Click(UI.Main, "Button3_Click")
                   Assert.Equal("http://b.example", UI.Sql("select group_concat(domain) from jiekou"))
                   Assert.Single(UI.Main.ListView1.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub MailSettingsShowAgainAtTheNextStart()
        UI.Run(Sub()
                   ' A new Form3 instance must load index 2 back as Yahoo.com. It is hidden
                   ' afterwards, while the default instance stays in use.
                   UI.Main.ComboBox1.SelectedIndex = 2
                   UI.Main.mailuser.Text = "me@mail.example"
                   UI.Main.mailpsw.Text = "pw|1"
                   Assert.Equal("保存成功", UI.Answer(Sub() UI.Click(UI.Main, "Button15_Click")))
                   Dim again As New Form3()
                   again.Show()
                   Assert.Equal("Yahoo.com", again.ComboBox1.Text)
                   Assert.Equal("me@mail.example", again.mailuser.Text)
                   again.Hide()
               End Sub)
    End Sub

    <Fact>
    Public Sub GeneratesTheInterfaceFileWithTheShortMd5()
        UI.Run(Sub()
                   Dim file = UI.AppFile("jiekou/shop1.php")
                   Dim empty = UI.AppFile("jiekou/shop2.php")
                   IO.File.Delete(file)
                   IO.File.Delete(empty)
                   UI.Main.TextBox1.Text = "shop2"
                   UI.Main.TextBox2.Text = ""
                   ' The file name and the password are both required. Neither refused attempt
                   ' writes a file, as the check on shop2.php shows.
                   Assert.Equal("请填写完整接口文件名和密码", UI.Answer(Sub() UI.Click(UI.Main, "Button16_Click")))
                   UI.Main.TextBox1.Text = ""
                   UI.Main.TextBox2.Text = "p@ss"
                   Assert.Equal("请填写完整接口文件名和密码", UI.Answer(Sub() UI.Click(UI.Main, "Button16_Click")))
                   Assert.False(IO.File.Exists(empty))
                   UI.Main.TextBox1.Text = "shop1"
                   Assert.Equal("成功生成", UI.Answer(Sub() UI.Click(UI.Main, "Button16_Click")))
                   ' Substring(8, 16) of the full hex equals what Module1.MD5 returns for code 16,
                   ' the value Form7 posts as pswd.
                   Dim hex = BitConverter.ToString(MD5.Create().ComputeHash(Encoding.UTF8.GetBytes("p@ss"))).Replace("-", "").ToLower()
                   Assert.Contains("if($_POST[""pswd""]==""" & hex.Substring(8, 16) & """){", IO.File.ReadAllText(file))
               End Sub)
    End Sub
End Class
