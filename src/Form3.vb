Imports System.Management
Imports System.IO
Imports System.Threading
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports System.Web
Imports System.Data.SQLite
Public Class Form3
    Private urlTaskMux As Mutex   '互斥体
    Dim allurl As Collection
    Dim xcnum As Integer
    Dim allurls As Collection
    Dim xcnums As Integer
    Dim dingwei
    Private m_ptDragStart As Point      '鼠标拖动开始位置
    Private Const GCL_STYLE = (-26)     '添加窗体阴影
    Private Const CS_DROPSHADOW = &H20000
    Public Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Public Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Public Delegate Sub savecustomersCallBack(ByVal html As String, ByVal domain As String, ByVal YesOrNo As Boolean) '获取客户信息
    Public zencart As savecustomersCallBack

    Public Delegate Sub saveordersCallBack(ByVal html As String, ByVal domain As String, ByVal jkurl As String, ByVal pswd As String, ByVal YesOrNo As Boolean) '获取订单信息
    Public zencart2 As saveordersCallBack
    Public Delegate Sub jieshule(ByVal YesOrNo As Boolean)
    Public jieshu As jieshule
    Sub savecustomers(ByVal html As String, ByVal domain As String, ByVal YesOrNo As Boolean) '获取客户
        On Error GoTo ato
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        If YesOrNo = False Then
        Else
            Dim dbTrans As System.Data.Common.DbTransaction
            If InStr(html, "<br>") Then
                Dim customers() As String
                Dim customer() As String
                Dim i As Integer
                Dim ii As Integer
                customers = Split(html, "<br>")
                dbTrans = SqlConnection.BeginTransaction()
                For i = 0 To UBound(customers) - 1
                    customer = Split(customers(i), "|")
                    If customer(4) <> "" Then
                        If checkuser(customer(4), SqlConnection) = False Then
                            sqlCmd.CommandText = "insert into customer(domain,customers_gender,customers_firstname,customers_lastname,customers_dob,customers_email_address,customers_nick,customers_telephone,customers_fax,customers_info_date_account_created,customers_info_date_of_last_logon,customers_info_number_of_logons)values(@domain,@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"
                            sqlCmd.Parameters.Clear()
                            sqlCmd.Parameters.AddWithValue("@domain", domain)
                            For ii = 0 To 10
                                sqlCmd.Parameters.AddWithValue("@p" & ii, customer(ii))
                            Next
                            sqlCmd.ExecuteNonQuery()
                        End If
                    End If
                Next
                dbTrans.Commit()
            End If
            loadlist2("", "", "")
        End If
        SqlConnection.Close()
        Return
ato:
        If Err.Number <> 0 Then
            If Not SqlConnection Is Nothing Then SqlConnection.Close()
            MsgBox("获取出错", vbOKOnly, "提示")
        End If
    End Sub
    Sub saveorders(ByVal html As String, ByVal domain As String, ByVal jkurl As String, ByVal pswd As String, ByVal YesOrNo As Boolean) '获取订单
        On Error GoTo ato
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        If YesOrNo = False Then
        Else
            Dim dbTrans As System.Data.Common.DbTransaction
            If InStr(html, "{end}") Then
                Dim orders() As String
                Dim p() As String
                Dim i As Integer
                Dim ii As Integer
                Dim qq As Integer
                Dim x() As String
                Dim issame
                orders = Split(html, "{end}")
                dbTrans = SqlConnection.BeginTransaction()
                For i = 0 To UBound(orders) - 1
                    If orders(i) <> "" AndAlso checkorder(Split(orders(i), "|")(0), domain, SqlConnection) = False Then
                        p = Split(orders(i), "==")
                        x = Split(p(0), "|")
                        If x(18) = x(26) Then
                            issame = "一致"
                        Else
                            issame = "不一致"
                        End If

                        sqlCmd.CommandText = "insert into orders(domain,orders_id,issame,customers_name,customers_company,customers_street_address,customers_suburb,customers_city,customers_postcode,customers_state,customers_country,customers_telephone,customers_email_address,delivery_name,delivery_company,delivery_street_address,delivery_suburb,delivery_city,delivery_postcode,delivery_state,delivery_country,billing_name,billing_company,billing_street_address,billing_suburb,billing_city,billing_postcode,billing_state,billing_country,date_purchased,orders_status_name,orders_date_finished,currency,order_total,jkurl,pswd)values(@domain,@x0,@issame,@x1,@x2,@x3,@x4,@x5,@x6,@x7,@x8,@x9,@x10,@x11,@x12,@x13,@x14,@x15,@x16,@x17,@x18,@x19,@x20,@x21,@x22,@x23,@x24,@x25,@x26,@x27,@x28,@x29,@x30,@x31,@jkurl,@pswd)"
                        sqlCmd.Parameters.Clear()
                        sqlCmd.Parameters.AddWithValue("@domain", domain)
                        sqlCmd.Parameters.AddWithValue("@issame", issame)
                        For ii = 0 To 31
                            sqlCmd.Parameters.AddWithValue("@x" & ii, x(ii))
                        Next
                        sqlCmd.Parameters.AddWithValue("@jkurl", jkurl)
                        sqlCmd.Parameters.AddWithValue("@pswd", pswd)
                        sqlCmd.ExecuteNonQuery()
                        Dim pr() As String
                        Dim prr() As String
                        pr = Split(p(1), "<br>")
                        For qq = 0 To UBound(pr) - 1
                            prr = Split(pr(qq), "|")
                            sqlCmd.CommandText = "insert into order_pro(domain,orders_id,products_model,products_name,products_price,final_price,products_quantity,attributes,products_image)values(@domain,@y0,@y1,@y2,@y3,@y4,@y5,@y6,@y7)"
                            sqlCmd.Parameters.Clear()
                            sqlCmd.Parameters.AddWithValue("@domain", domain)
                            For ii = 0 To 7
                                sqlCmd.Parameters.AddWithValue("@y" & ii, prr(ii))
                            Next
                            sqlCmd.ExecuteNonQuery()
                        Next


                    End If
                Next
                dbTrans.Commit()
            End If
            loadlist3("", "", "")
        End If
        SqlConnection.Close()
        Return
ato:
        If Err.Number <> 0 Then
            If Not SqlConnection Is Nothing Then SqlConnection.Close()
            MsgBox("调用出错", MsgBoxStyle.Information, "提示")
        End If
    End Sub
    Function checkuser(ByVal str As Object, ByVal SqlConnection As SQLiteConnection) As Boolean '检查用户信息
        Dim sqlCmd As SQLiteCommand
        sqlCmd = New SQLiteCommand(SqlConnection)
        sqlCmd.CommandText = "select * from customer where customers_email_address=@email"
        sqlCmd.Parameters.AddWithValue("@email", str)
        Dim rs As SQLiteDataReader
        rs = sqlCmd.ExecuteReader
        If rs.HasRows Then
            checkuser = True
        Else
            checkuser = False
        End If
        rs.Close()
        rs = Nothing
    End Function
    Function checkorder(ByVal oid As Object, ByVal domain As Object, ByVal SqlConnection As SQLiteConnection) As Boolean '检查订单信息
        Dim sqlCmd As SQLiteCommand
        sqlCmd = New SQLiteCommand(SqlConnection)
        sqlCmd.CommandText = "select * from orders where orders_id=@oid and domain=@domain"
        sqlCmd.Parameters.AddWithValue("@oid", oid)
        sqlCmd.Parameters.AddWithValue("@domain", domain)
        Dim rs As SQLiteDataReader
        rs = sqlCmd.ExecuteReader
        If rs.HasRows Then
            checkorder = True
        Else
            checkorder = False
        End If
        rs.Close()
        rs = Nothing
    End Function
    ''' <summary>
    ''' 窗体载入事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dingwei = "1"
        zencart = AddressOf savecustomers
        zencart2 = AddressOf saveorders
        jieshu = AddressOf jieshulebox
        urlTaskMux = New Mutex()
        SetClassLong(Me.Handle, GCL_STYLE, GetClassLong(Me.Handle, GCL_STYLE) Or CS_DROPSHADOW)
        If Not File.Exists(Application.StartupPath & "\" & "task.db") Then '不存在则创建字库
            Dim newCon As SQLiteConnection
            Dim cmdCreate As SQLiteCommand
            SQLiteConnection.CreateFile("task.db") '创建库
            newCon = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db") '连接库
            newCon.Open()
            cmdCreate = newCon.CreateCommand
            cmdCreate.CommandText = "create table [jiekou] ([id] INTEGER PRIMARY KEY, [ca] TEXT,[domain] TEXT,[jkurl] TEXT,[pswd] TEXT)" '创建表
            cmdCreate.Connection = newCon
            cmdCreate.ExecuteNonQuery() '执行
            cmdCreate.CommandText = "create table [customer] ([id] INTEGER PRIMARY KEY, [domain] TEXT,[customers_gender] TEXT,[customers_firstname] TEXT,[customers_lastname] TEXT,[customers_dob] TEXT,[customers_email_address] TEXT,[customers_nick] TEXT,[customers_telephone] TEXT,[customers_fax] TEXT,[customers_info_date_account_created] TEXT,[customers_info_date_of_last_logon] TEXT,[customers_info_number_of_logons] TEXT)"
            cmdCreate.Connection = newCon
            cmdCreate.ExecuteNonQuery()
            cmdCreate.CommandText = "create table [orders] ([id] INTEGER PRIMARY KEY,[domain] TEXT,[orders_id] TEXT, [issame] TEXT,[customers_name] TEXT,[customers_company] TEXT,[customers_street_address] TEXT,[customers_suburb] TEXT,[customers_city] TEXT,[customers_postcode] TEXT,[customers_state] TEXT,[customers_country] TEXT,[customers_telephone] TEXT,[customers_email_address] TEXT,[delivery_name] TEXT,[delivery_company] TEXT,[delivery_street_address] TEXT,[delivery_suburb] TEXT,[delivery_city] TEXT,[delivery_postcode] TEXT,[delivery_state] TEXT,[delivery_country] TEXT,[billing_name] TEXT,[billing_company] TEXT,[billing_street_address] TEXT,[billing_suburb] TEXT,[billing_city] TEXT,[billing_postcode] TEXT,[billing_state] TEXT,[billing_country] TEXT,[date_purchased] TEXT,[orders_status_name] TEXT,[orders_date_finished] TEXT,[currency] TEXT,[order_total] TEXT,[jkurl] TEXT,[pswd] TEXT)"
            cmdCreate.Connection = newCon
            cmdCreate.ExecuteNonQuery()
            cmdCreate.CommandText = "create table [order_pro] ([id] INTEGER PRIMARY KEY, [domain] TEXT,[orders_id] TEXT,[products_model] TEXT,[products_name] TEXT,[products_price] TEXT,[final_price] TEXT,[products_quantity] TEXT,[attributes] TEXT,[products_image] TEXT)"
            cmdCreate.Connection = newCon
            cmdCreate.ExecuteNonQuery()
            newCon.Close() '关闭
        End If
        loadlist() '加载接口路径列表
        loadlist2("", "", "") '加载客户列表
        loadlist3("", "", "") '订单列表
        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = "yyyy-MM-dd"
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = "yyyy-MM-dd"
        DateTimePicker3.Format = DateTimePickerFormat.Custom
        DateTimePicker3.CustomFormat = "yyyy-MM-dd"
        DateTimePicker4.Format = DateTimePickerFormat.Custom
        DateTimePicker4.CustomFormat = "yyyy-MM-dd"
        ComboBox1.Items.Add("Gmail.com")
        ComboBox1.Items.Add("企业QQ邮局")
        ComboBox1.Items.Add("Yahoo.com")
        ComboBox1.SelectedIndex = 0
        Dim str, b() As String
        If File.Exists(Application.StartupPath & "\" & "mailconfig.tmp") Then
            str = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\" & "mailconfig.tmp")
            b = Split(str, "|")
            ComboBox1.Text = b(0)
            mailuser.Text = b(1)
            mailpsw.Text = b(2)
        End If
        ComboBox4.Items.Add("Zencart")
        ComboBox4.SelectedIndex = 0
        Label14.Text = "当前用户：" & uname & " | " & "软件版本：" & "2016-04-08"
        Dim th As New Threading.Thread(Sub() yzeng()) '等待信息
        th.Start()
    End Sub
    ''' <summary>
    ''' 结束
    ''' </summary>
    ''' <param name="YesOrNo"></param>
    ''' <remarks></remarks>
    Sub jieshulebox(ByVal YesOrNo As Boolean)
        If YesOrNo = True Then
            MsgBox("您的账户已在别处登录，被迫下线", 0, "提示")
            Me.Enabled = False
            End
        End If
    End Sub
    ''' <summary>
    ''' 营帐
    ''' </summary>
    ''' <remarks></remarks>
    Sub yzeng()
        Do While 1
            Try
                Dim vv As String = HttpUtility.UrlEncode("zencart多站客户订单管理系统", Encoding.GetEncoding("utf-8"))
                Dim htm = gethtml("http://www.softcheck.example/wxsoftcheck.php?Version=" & vv & "&UserName=" & uname & "&logintime=" & logintime & "&step=2")
                If htm = "8" Then
                    Me.Invoke(jieshu, True)
                End If
            Catch ex As Exception
            End Try
            Thread.Sleep(3000)
        Loop
    End Sub
    ''' <summary>
    ''' 加载列表
    ''' </summary>
    ''' <remarks></remarks>
    Sub loadlist()
        On Error GoTo ato
        ComboBox2.Items.Clear() '下拉列表清空
        ComboBox3.Items.Clear()
        With (ListView1)
            .Clear() '清空所有项和列
            .View = View.Details '显示为详情
            .FullRowSelect = True '一行全选
            .Columns.Add("编号", 50)
            .Columns.Add("ID", 0)
            .Columns.Add("系统类型", 100)
            .Columns.Add("网站主域", 300)
            .Columns.Add("接口路径", 300)
            .Columns.Add("接口密码", 200)
            .MultiSelect = False
            .CheckBoxes = True
        End With
        Dim lv_obj As ListViewItem
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        sqlCmd.CommandText = "select * from jiekou"
        Dim rs As SQLiteDataReader
        rs = sqlCmd.ExecuteReader
        Dim i As Long
        i = 0
        Do While rs.Read
            lv_obj = ListView1.Items.Add(CStr(i))
            lv_obj.SubItems.AddRange(New String() {rs(0), rs(1), rs(2), rs(3), rs(4)})
            ComboBox2.Items.Add(CStr(rs(2)))
            ComboBox3.Items.Add(CStr(rs(2)))
            i = i + 1
        Loop
        rs.Close()
        SqlConnection.Close()
        Return
ato:
        If Not SqlConnection Is Nothing Then SqlConnection.Close()
        MsgBox("调用出错", vbOKOnly, "提示")
    End Sub
    ''' <summary>
    ''' 订单列表
    ''' </summary>
    ''' <remarks></remarks>
    Sub loadlist3(ByVal domain As Object, ByVal date1 As Object, ByVal date2 As Object) '订单列表
        On Error GoTo ato
        With (ListView3)
            .Clear() '清空所有项和列
            .View = View.Details '显示为详情
            .FullRowSelect = True '一行全选
            .Columns.Add("编号", 50)
            .Columns.Add("ID", 0)
            .Columns.Add("主域", 100)
            .Columns.Add("orders_id", 50)
            .Columns.Add("送货与账单地址一致性", 80)
            .Columns.Add("customers_name", 100)
            .Columns.Add("customers_company", 100)
            .Columns.Add("customers_telephone", 100)
            .Columns.Add("customers_email_address", 100)
            .Columns.Add("date_purchased", 100)
            .Columns.Add("orders_status_name", 100)
            .Columns.Add("currency", 50)
            .Columns.Add("order_total", 100)
            .MultiSelect = False
            .CheckBoxes = True
        End With
        Dim lv_obj As ListViewItem
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        Dim sql As Object
        sql = "select * from orders where 1=1"
        If domain <> "" Then
            sql = sql & " and domain=@domain"
            sqlCmd.Parameters.AddWithValue("@domain", domain)
        End If
        If date1 <> "" And date2 <> "" Then
            sql = sql & " and date_purchased>=@date1 and date_purchased<date(@date2,'+1 day')"
            sqlCmd.Parameters.AddWithValue("@date1", date1)
            sqlCmd.Parameters.AddWithValue("@date2", date2)
        End If
        sql = sql & " order by ID desc"
        sqlCmd.CommandText = sql
        Dim rs As SQLiteDataReader
        rs = sqlCmd.ExecuteReader
        Dim i As Long
        i = 0
        Do While rs.Read
            lv_obj = ListView3.Items.Add(CStr(i))
            lv_obj.SubItems.AddRange(New String() {rs(0), rs(1), rs(2), rs(3), rs(4), rs(5), rs(12), rs(13), rs(30), rs(31), rs(33), rs(34)})
            i = i + 1
        Loop
        rs.Close()
        SqlConnection.Close()
        Return
ato:
        If Not SqlConnection Is Nothing Then SqlConnection.Close()
        MsgBox("调用出错", vbOKOnly, "提示")
    End Sub
    ''' <summary>
    ''' 客户列表
    ''' </summary>
    ''' <remarks></remarks>
    Sub loadlist2(ByVal domain As Object, ByVal date1 As Object, ByVal date2 As Object) '客户列表
        On Error GoTo ato
        With (ListView2)
            .Clear() '清空所有项和列
            .View = View.Details '显示为详情
            .FullRowSelect = True '一行全选
            .Columns.Add("编号", 50)
            .Columns.Add("ID", 0)
            .Columns.Add("域名", 100)
            .Columns.Add("性别", 50)
            .Columns.Add("Firstname", 100)
            .Columns.Add("Lastname", 100)
            .Columns.Add("生日", 100)
            .Columns.Add("E-mail", 120)
            .Columns.Add("昵称", 50)
            .Columns.Add("电话", 80)
            .Columns.Add("传真", 80)
            .Columns.Add("创建时间", 80)
            .Columns.Add("最后登录时间", 100)
            .Columns.Add("登录次数", 80)
            .MultiSelect = False
            .CheckBoxes = True
        End With
        Dim lv_obj As ListViewItem
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        Dim sql As Object
        sql = "select * from customer where 1=1"
        If domain <> "" Then
            sql = sql & " and domain=@domain"
            sqlCmd.Parameters.AddWithValue("@domain", domain)
        End If
        If date1 <> "" And date2 <> "" Then
            sql = sql & " and customers_info_date_account_created>=@date1 and customers_info_date_account_created<date(@date2,'+1 day')"
            sqlCmd.Parameters.AddWithValue("@date1", date1)
            sqlCmd.Parameters.AddWithValue("@date2", date2)
        End If
        sql = sql & " order by ID desc"
        sqlCmd.CommandText = sql
        Dim rs As SQLiteDataReader
        rs = sqlCmd.ExecuteReader
        Dim i As Long
        i = 0
        Do While rs.Read
            lv_obj = ListView2.Items.Add(CStr(i))
            lv_obj.SubItems.AddRange(New String() {rs(0), rs(1), rs(2), rs(3), rs(4), rs(5), rs(6), rs(7), rs(8), rs(9), rs(10), rs(11), rs(12)})
            i = i + 1
        Loop
        rs.Close()
        SqlConnection.Close()
        Return
ato:
        If Not SqlConnection Is Nothing Then SqlConnection.Close()
        MsgBox("调用出错", vbOKOnly, "提示")
    End Sub
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.Image = My.Resources.zuixiao_1
    End Sub
    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.zuixiao
    End Sub
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        End
    End Sub
    Private Sub PictureBox3_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox3.MouseEnter
        PictureBox3.Image = My.Resources.guanbi_1
    End Sub
    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = My.Resources.guanbi
    End Sub
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' 鼠标左键按下时，记录下鼠标相对于窗体位置（距窗体左上角）
            m_ptDragStart.X = e.X
            m_ptDragStart.Y = e.Y
        End If
    End Sub
    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' 鼠标左键按下时，窗体跟随移动
            Dim form As Point = Me.Location
            Dim difX As Integer = e.X - m_ptDragStart.X
            Dim difY As Integer = e.Y - m_ptDragStart.Y
            If Math.Abs(difX) > 1 OrElse Math.Abs(difY) > 1 Then
                Me.Location = New Point(form.X + difX, form.Y + difY)
            End If
        End If
    End Sub
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        dingwei = "1"
        Panel2.Visible = True
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        PictureBox4.Image = My.Resources._03_2
        PictureBox5.Image = My.Resources._02
        PictureBox6.Image = My.Resources._01
        PictureBox7.Image = My.Resources._04
    End Sub
    Private Sub PictureBox4_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox4.MouseEnter
        If dingwei <> "1" Then
            PictureBox4.Image = My.Resources._03_1
        End If
    End Sub
    Private Sub PictureBox4_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox4.MouseLeave
        If dingwei <> "1" Then
            PictureBox4.Image = My.Resources._03
        End If
    End Sub
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        dingwei = "2"
        Panel2.Visible = False
        Panel3.Visible = True
        Panel4.Visible = False
        Panel5.Visible = False
        PictureBox5.Image = My.Resources._02_2
        PictureBox4.Image = My.Resources._03
        PictureBox6.Image = My.Resources._01
        PictureBox7.Image = My.Resources._04
    End Sub
    Private Sub PictureBox5_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox5.MouseEnter
        If dingwei <> "2" Then
            PictureBox5.Image = My.Resources._02_1
        End If
    End Sub
    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        If dingwei <> "2" Then
            PictureBox5.Image = My.Resources._02
        End If
    End Sub
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        dingwei = "3"
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = True
        Panel5.Visible = False
        PictureBox6.Image = My.Resources._01_2
        PictureBox5.Image = My.Resources._02
        PictureBox4.Image = My.Resources._03
        PictureBox7.Image = My.Resources._04
    End Sub
    Private Sub PictureBox6_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox6.MouseEnter
        If dingwei <> "3" Then
            PictureBox6.Image = My.Resources._01_1
        End If
    End Sub
    Private Sub PictureBox6_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox6.MouseLeave
        If dingwei <> "3" Then
            PictureBox6.Image = My.Resources._01
        End If
    End Sub
    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        dingwei = "4"
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = True
        PictureBox7.Image = My.Resources._04_2
        PictureBox5.Image = My.Resources._02
        PictureBox6.Image = My.Resources._01
        PictureBox4.Image = My.Resources._03
    End Sub
    Private Sub PictureBox7_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox7.MouseEnter
        If dingwei <> "4" Then
            PictureBox7.Image = My.Resources._04_1
        End If
    End Sub
    Private Sub PictureBox7_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox7.MouseLeave
        If dingwei <> "4" Then
            PictureBox7.Image = My.Resources._04
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        loadlist()
    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
    End Sub
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        Dim nn As Integer
        Dim vv As Integer
        If CheckBox1.Checked = True Then
            For nn = 0 To ListView1.Items.Count - 1
                ListView1.Items(nn).Checked = True
            Next
        Else
            For vv = 0 To ListView1.Items.Count - 1
                ListView1.Items(vv).Checked = False
            Next
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        On Error GoTo ato
        Dim SqlCon As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlCon = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlCon.Open()
        Dim dbTrans As System.Data.Common.DbTransaction
        dbTrans = SqlCon.BeginTransaction()
        Dim ll As Integer
        For ll = 0 To ListView1.Items.Count - 1
            If ListView1.Items(ll).Checked = True Then
                sqlCmd = New SQLiteCommand(SqlCon)
                sqlCmd.CommandText = "delete from jiekou where ID=@id"
                sqlCmd.Parameters.AddWithValue("@id", ListView1.Items(ll).SubItems(1).Text)
                sqlCmd.ExecuteNonQuery()
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        dbTrans.Commit()
        SqlCon.Close()
        loadlist()
        Return
ato:
        If Err.Number <> 0 Then
            If Not SqlCon Is Nothing Then SqlCon.Close()
            MsgBox("删除出错", vbOKOnly, "提示")
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form4.Show()
        Form4.TopMost = True
    End Sub
    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint
    End Sub
    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).Selected = True Then
                nid = ListView1.Items(i).SubItems(1).Text
            End If
        Next
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If nid <> "" Then
            Form5.Show()
            Form5.TopMost = True
        Else
            MsgBox("请先选择一行编辑", vbOKOnly, "提示")
        End If
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        loadlist2("", "", "")
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
    End Sub
    Private Sub CheckBox3_Click(sender As Object, e As EventArgs) Handles CheckBox3.Click
        Dim nn As Integer
        Dim vv As Integer
        If CheckBox3.Checked = True Then
            For nn = 0 To ListView2.Items.Count - 1
                ListView2.Items(nn).Checked = True
            Next
        Else
            For vv = 0 To ListView2.Items.Count - 1
                ListView2.Items(vv).Checked = False
            Next
        End If
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        On Error GoTo ato
        Dim SqlCon As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlCon = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlCon.Open()
        Dim dbTrans As System.Data.Common.DbTransaction
        dbTrans = SqlCon.BeginTransaction()
        Dim ll As Integer
        For ll = 0 To ListView2.Items.Count - 1
            If ListView2.Items(ll).Checked = True Then
                sqlCmd = New SQLiteCommand(SqlCon)
                sqlCmd.CommandText = "delete from customer where ID=@id"
                sqlCmd.Parameters.AddWithValue("@id", ListView2.Items(ll).SubItems(1).Text)
                sqlCmd.ExecuteNonQuery()
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        dbTrans.Commit()
        SqlCon.Close()
        loadlist2("", "", "")
        Return
ato:
        If Err.Number <> 0 Then
            If Not SqlCon Is Nothing Then SqlCon.Close()
            MsgBox("删除出错", vbOKOnly, "提示")
        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        allurl = loadurls(CheckBox2.Checked, ComboBox2.Text)
        xcnum = Math.Min(allurl.Count, 5)
        Button5.Enabled = False
        Dim i As Integer
        For i = 1 To xcnum
            Dim th As New Thread(AddressOf getcustomer)
            th.Start()
        Next
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' 接口列表，每项为 类型|主域|接口路径|密码
    ''' </summary>
    Private Function loadurls(ByVal all As Boolean, ByVal domain As String) As Collection
        Dim urls As New Collection
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        sqlCmd.CommandText = "select * from jiekou"
        If all = False Then
            sqlCmd.CommandText = "select * from jiekou where domain=@domain"
            sqlCmd.Parameters.AddWithValue("@domain", domain)
        End If
        Dim rs As SQLiteDataReader
        rs = sqlCmd.ExecuteReader
        Do While rs.Read
            urls.Add(rs("ca") & "|" & rs("domain") & "|" & rs("jkurl") & "|" & rs("pswd"))
        Loop
        rs.Close()
        SqlConnection.Close()
        Return urls
    End Function
    Public Sub getcustomer()
        On Error Resume Next
        Do While 1
            If allurl.Count <= 0 Then
                xcnum = xcnum - 1
                Exit Do
            Else
                Dim z
                z = geturl()
                Dim p
                p = Split(z, "|")
                Dim url
                url = p(1) & p(2) & "?action=customer"
                Dim html
                html = senddata("pswd=" & MD5(p(3), 16), url, "")
                If p(0) = "Zencart" Then
                    Me.Invoke(zencart, html, p(1), True)
                End If
            End If
        Loop
    End Sub
    Private Function geturl() As String
        Dim rt As String = ""
        urlTaskMux.WaitOne()
        If allurl.Count >= 1 Then
            rt = allurl(1)
            allurl.Remove(1)
        Else
            rt = ""
        End If
        urlTaskMux.ReleaseMutex()
        Return rt
    End Function
    Private Function geturls() As String
        Dim rt As String = ""
        urlTaskMux.WaitOne()
        If allurls.Count >= 1 Then
            rt = allurls(1)
            allurls.Remove(1)
        Else
            rt = ""
        End If
        urlTaskMux.ReleaseMutex()
        Return rt
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If xcnum <= 0 Then
            Timer1.Enabled = False
            Button5.Enabled = True
            loadlist2("", "", "")
        End If
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        loadlist3("", "", "")
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        allurls = loadurls(CheckBox4.Checked, ComboBox3.Text)
        xcnums = Math.Min(allurls.Count, 5)
        Button9.Enabled = False
        Dim i As Integer
        For i = 1 To xcnums
            Dim th As New Thread(AddressOf getorders)
            th.Start()
        Next
        Timer2.Enabled = True
    End Sub
    Public Sub getorders()
        On Error Resume Next
        Do While 1
            If allurls.Count <= 0 Then
                xcnums = xcnums - 1
                Exit Do
            Else
                Dim z
                z = geturls()
                Dim p
                p = Split(z, "|")
                Dim url
                url = p(1) & p(2) & "?action=order"
                Dim html
                html = senddata("pswd=" & MD5(p(3), 16), url, "")
                If p(0) = "Zencart" Then
                    Me.Invoke(zencart2, html, p(1), p(1) & p(2), p(3), True)
                End If
            End If
        Loop
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If xcnums <= 0 Then
            Timer2.Enabled = False
            Button9.Enabled = True
            loadlist3("", "", "")
        End If
    End Sub
    Private Sub ListView3_Click(sender As Object, e As EventArgs) Handles ListView3.Click
        Dim i As Integer
        For i = 0 To ListView3.Items.Count - 1
            If ListView3.Items(i).Selected = True Then
                kkid = ListView3.Items(i).SubItems(3).Text
                dqdomain = ListView3.Items(i).SubItems(2).Text
            End If
        Next
    End Sub
    Private Sub ListView3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView3.SelectedIndexChanged
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        If kkid <> "" Then
            Form6.Show()
            Form6.TopMost = True
        End If
    End Sub
    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
    End Sub
    Private Sub CheckBox5_Click(sender As Object, e As EventArgs) Handles CheckBox5.Click
        Dim nn As Integer
        Dim vv As Integer
        If CheckBox5.Checked = True Then
            For nn = 0 To ListView3.Items.Count - 1
                ListView3.Items(nn).Checked = True
            Next
        Else
            For vv = 0 To ListView3.Items.Count - 1
                ListView3.Items(vv).Checked = False
            Next
        End If
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        On Error GoTo ato
        Dim SqlCon As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlCon = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlCon.Open()
        Dim dbTrans As System.Data.Common.DbTransaction
        dbTrans = SqlCon.BeginTransaction()
        Dim ll As Integer
        For ll = 0 To ListView3.Items.Count - 1
            If ListView3.Items(ll).Checked = True Then
                sqlCmd = New SQLiteCommand(SqlCon)
                sqlCmd.CommandText = "delete from order_pro where orders_id=@oid and domain=@domain"
                sqlCmd.Parameters.AddWithValue("@oid", ListView3.Items(ll).SubItems(3).Text)
                sqlCmd.Parameters.AddWithValue("@domain", ListView3.Items(ll).SubItems(2).Text)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters.Clear()
                sqlCmd.CommandText = "delete from orders where ID=@id"
                sqlCmd.Parameters.AddWithValue("@id", ListView3.Items(ll).SubItems(1).Text)
                sqlCmd.ExecuteNonQuery()
            End If
            System.Windows.Forms.Application.DoEvents()
        Next
        dbTrans.Commit()
        SqlCon.Close()
        loadlist3("", "", "")
        Return
ato:
        If Err.Number <> 0 Then
            If Not SqlCon Is Nothing Then SqlCon.Close()
            MsgBox("删除出错", vbOKOnly, "提示")
        End If
    End Sub
    Private Sub mailpsw_TextChanged(sender As Object, e As EventArgs) Handles mailpsw.TextChanged
    End Sub
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
    End Sub
    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        If kkid <> "" Then
            Form7.Show()
            Form7.TopMost = True
        End If
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        loadlist2(ComboBox2.Text, DateTimePicker1.Text, DateTimePicker2.Text)
    End Sub
    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        loadlist3(ComboBox3.Text, DateTimePicker4.Text, DateTimePicker3.Text)
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim strt
        strt = ComboBox1.Text & "|" & mailuser.Text & "|" & mailpsw.Text
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & "mailconfig.tmp", strt, False, Encoding.Default)
        MsgBox("保存成功", vbOKOnly, "提示")
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            Dim php
            php = "<?php" & vbCrLf &
                "header(""Content-type:text/html;charset=utf-8"");" & vbCrLf &
                "error_reporting(0);" & vbCrLf &
                "if($_POST[""pswd""]==""" & MD5(TextBox2.Text, 16) & """){" & vbCrLf &
                "require_once('includes/configure.php');" & vbCrLf &
                "$conn = mysql_connect(constant(""DB_SERVER""),constant(""DB_SERVER_USERNAME""),constant(""DB_SERVER_PASSWORD""));" & vbCrLf &
                "mysql_query(""SET NAMES 'UTF8'"");" & vbCrLf &
                "mysql_select_db(constant(""DB_DATABASE""),$conn);" & vbCrLf &
                "if($_GET[""action""]==""order""){" & vbCrLf &
                "$sql=""select * from "".constant(""DB_PREFIX"").""orders"";" & vbCrLf &
                "$proresult=mysql_query($sql);" & vbCrLf &
                "while($prorow=mysql_fetch_array($proresult)){" & vbCrLf &
                "$rspro=mysql_query(""select * from "".constant(""DB_PREFIX"").""orders_products where orders_id='"".$prorow[orders_id].""'"");" & vbCrLf &
                "$rspros=mysql_query(""select * from "".constant(""DB_PREFIX"").""orders_status where orders_status_id='"".$prorow[orders_status].""'"");" & vbCrLf &
                "$prorowss=mysql_fetch_array($rspros);" & vbCrLf &
                "echo $prorow[orders_id].'|';" & vbCrLf &
                "echo $prorow[customers_name].'|';" & vbCrLf &
                "echo $prorow[customers_company].'|';" & vbCrLf &
                "echo $prorow[customers_street_address].'|';" & vbCrLf &
                "echo $prorow[customers_suburb].'|';" & vbCrLf &
                "echo $prorow[customers_city].'|';" & vbCrLf &
                "echo $prorow[customers_postcode].'|';" & vbCrLf &
                "echo $prorow[customers_state].'|';" & vbCrLf &
                "echo $prorow[customers_country].'|';" & vbCrLf &
                "echo $prorow[customers_telephone].'|';" & vbCrLf &
                "echo $prorow[customers_email_address].'|';" & vbCrLf &
                "echo $prorow[delivery_name].'|';" & vbCrLf &
                "echo $prorow[delivery_company].'|';" & vbCrLf &
                "echo $prorow[delivery_street_address].'|';" & vbCrLf &
                "echo $prorow[delivery_suburb].'|';" & vbCrLf &
                "echo $prorow[delivery_city].'|';" & vbCrLf &
                "echo $prorow[delivery_postcode].'|';" & vbCrLf &
                "echo $prorow[delivery_state].'|';" & vbCrLf &
                "echo $prorow[delivery_country].'|';" & vbCrLf &
                "echo $prorow[billing_name].'|';" & vbCrLf &
                "echo $prorow[billing_company].'|';" & vbCrLf &
                "echo $prorow[billing_street_address].'|';" & vbCrLf &
                "echo $prorow[billing_suburb].'|';" & vbCrLf &
                "echo $prorow[billing_city].'|';" & vbCrLf &
                "echo $prorow[billing_postcode].'|';" & vbCrLf &
                "echo $prorow[billing_state].'|';" & vbCrLf &
                "echo $prorow[billing_country].'|';" & vbCrLf &
                "echo $prorow[date_purchased].'|';" & vbCrLf &
                "echo $prorowss[orders_status_name].'|';" & vbCrLf &
                "echo $prorow[orders_date_finished].'|';" & vbCrLf &
                "echo $prorow[currency].'|';" & vbCrLf &
                "echo $prorow[order_total].'==';" & vbCrLf &
                "while($prorows=mysql_fetch_array($rspro)){" & vbCrLf &
                "$rsp=mysql_query(""select * from "".constant(""DB_PREFIX"").""products where products_id='"".$prorows[products_id].""'"");" & vbCrLf &
                "$pro=mysql_fetch_array($rsp);" & vbCrLf &
                "$rsg=mysql_query(""select * from "".constant(""DB_PREFIX"").""orders_products_attributes where orders_products_id='"".$prorows[orders_products_id].""'"");" & vbCrLf &
                "$prog=mysql_fetch_array($rsg);" & vbCrLf &
                "echo $prorows[orders_id].'|';" & vbCrLf &
                "echo $prorows[products_model].'|';" & vbCrLf &
                "echo $prorows[products_name].'|';" & vbCrLf &
                "echo $prorows[products_price].'|';" & vbCrLf &
                "echo $prorows[final_price].'|';" & vbCrLf &
                "echo $prorows[products_quantity].'|';" & vbCrLf &
                "echo $prog[products_options]."":"".$prog[products_options_values].'|';" & vbCrLf &
                "echo $pro[products_image].'<br>';" & vbCrLf &
                "}echo ""{end}"";}}" & vbCrLf &
                "if($_GET[""action""]==""customer""){" & vbCrLf &
                "$sql=""select * from "".constant(""DB_PREFIX"").""customers"";" & vbCrLf &
                "$proresult=mysql_query($sql);" & vbCrLf &
                "while($prorow=mysql_fetch_array($proresult)){" & vbCrLf &
                "$sqll=""select * from "".constant(""DB_PREFIX"").""customers_info where customers_info_id='"".$prorow[customers_id].""'"";" & vbCrLf &
                "$proresull=mysql_query($sqll);" & vbCrLf &
                "$cust=mysql_fetch_array($proresull);" & vbCrLf &
                "echo $prorow[customers_gender].'|';" & vbCrLf &
                "echo $prorow[customers_firstname].'|';" & vbCrLf &
                "echo $prorow[customers_lastname].'|';" & vbCrLf &
                "echo $prorow[customers_dob].'|';" & vbCrLf &
                "echo $prorow[customers_email_address].'|';" & vbCrLf &
                "echo $prorow[customers_nick].'|';" & vbCrLf &
                "echo $prorow[customers_telephone].'|';" & vbCrLf &
                "echo $prorow[customers_fax].'|';" & vbCrLf &
                "echo $cust[customers_info_date_account_created].'|';" & vbCrLf &
                "echo $cust[customers_info_date_of_last_logon].'|';" & vbCrLf &
                "echo $cust[customers_info_number_of_logons].'<br>';" & vbCrLf &
                "}}" & vbCrLf &
                "if($_GET[""action""]==""update""){" & vbCrLf &
                "$status=$_POST[""status""];" & vbCrLf &
                "$comments=mysql_real_escape_string($_POST[""comments""],$conn);" & vbCrLf &
                "$orders_id=mysql_real_escape_string($_POST[""orders_id""],$conn);" & vbCrLf &
                "if($status==""Pending""){" & vbCrLf &
                "$sql=""update "".constant(""DB_PREFIX"").""orders set orders_status='1' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sql,$conn);" & vbCrLf &
                "$sqll=""update "".constant(""DB_PREFIX"").""orders_status_history set orders_status_id='1',comments='"".$comments.""' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sqll,$conn);}" & vbCrLf &
                "if($status==""Processing""){" & vbCrLf &
                "$sql=""update "".constant(""DB_PREFIX"").""orders set orders_status='2' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sql,$conn);" & vbCrLf &
                "$sqll=""update "".constant(""DB_PREFIX"").""orders_status_history set orders_status_id='2',comments='"".$comments.""' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sqll,$conn);}" & vbCrLf &
                "if($status==""Delivered""){" & vbCrLf &
                "$sql=""update "".constant(""DB_PREFIX"").""orders set orders_status='3' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sql,$conn);" & vbCrLf &
                "$sqll=""update "".constant(""DB_PREFIX"").""orders_status_history set orders_status_id='3',comments='"".$comments.""' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sqll,$conn);}" & vbCrLf &
                "if($status==""Update""){" & vbCrLf &
                "$sql=""update "".constant(""DB_PREFIX"").""orders set orders_status='4' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sql,$conn);" & vbCrLf &
                "$sqll=""update "".constant(""DB_PREFIX"").""orders_status_history set orders_status_id='4',comments='"".$comments.""' where orders_id='"".$orders_id.""'"";" & vbCrLf &
                "mysql_query($sqll,$conn);}" & vbCrLf &
                "echo ""ok"";}}" & vbCrLf &
                "?>"
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & "jiekou\" & TextBox1.Text & ".php", php, False, New System.Text.UTF8Encoding(False))
            MsgBox("成功生成", vbOKOnly, "提示")
        Else
            MsgBox("请填写完整接口文件名和密码", vbOKOnly, "提示")
        End If
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
    End Sub
    Private Sub Form3_MouseCaptureChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub Form3_MouseDown(sender As Object, e As MouseEventArgs)
    End Sub
    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        End
    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        On Error Resume Next
        Dim appWord As New Microsoft.Office.Interop.Word.Application
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        Dim mydoc As Microsoft.Office.Interop.Word._Document
        Dim missing As Object = System.Reflection.Missing.Value
        mydoc = appWord.Documents.Add(missing, missing, missing, missing)
        Dim rs As SQLiteDataReader
        Dim rss As SQLiteDataReader
        Dim i As Integer
        For i = 0 To ListView3.Items.Count - 1
            If ListView3.Items(i).Checked = True Then

                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@oid", ListView3.Items(i).SubItems(3).Text)
                sqlCmd.Parameters.AddWithValue("@domain", ListView3.Items(i).SubItems(2).Text)
                sqlCmd.CommandText = "select * from orders where orders_id=@oid and domain=@domain"
                rs = sqlCmd.ExecuteReader
                rs.Read()
                appWord.Selection.TypeText("订单号：" & rs("orders_id"))
                appWord.Selection.TypeParagraph()
                appWord.Selection.TypeText("客户电话：" & rs("customers_telephone"))
                appWord.Selection.TypeParagraph()
                appWord.Selection.TypeText("收货人姓名：" & rs("delivery_name"))
                appWord.Selection.TypeParagraph()
                appWord.Selection.TypeText("送货地址：" & rs("delivery_street_address") & "," & rs("delivery_suburb") & "," & rs("delivery_city") & "," & rs("delivery_state") & "," & rs("delivery_country"))
                appWord.Selection.TypeParagraph()
                appWord.Selection.TypeText("邮编：" & rs("delivery_postcode"))
                appWord.Selection.TypeParagraph()
                appWord.Selection.TypeText("所在国家：" & rs("delivery_country"))
                appWord.Selection.TypeParagraph()
                appWord.Selection.TypeText("【送货产品】")
                appWord.Selection.TypeParagraph()
                rs.Close()
                sqlCmd.CommandText = "select products_model,products_name,sum(products_quantity) as zsl,products_image from order_pro where orders_id=@oid and domain=@domain group by products_name"
                rss = sqlCmd.ExecuteReader
                Do While rss.Read
                    appWord.Selection.TypeText("产品型号：" & rss("products_model"))
                    appWord.Selection.TypeParagraph()
                    appWord.Selection.TypeText("产品名称：" & rss("products_name"))
                    appWord.Selection.TypeParagraph()
                    appWord.Selection.TypeText("订购数量：" & rss("zsl"))
                    appWord.Selection.TypeParagraph()
                    appWord.Selection.TypeText("产品图片：")
                    appWord.Selection.TypeParagraph()
                    appWord.Selection.InlineShapes.AddPicture(ListView3.Items(i).SubItems(2).Text & "/images/" & rss("products_image"))
                    appWord.Selection.TypeParagraph()
                Loop
                appWord.Selection.TypeText("-------------------------------------------")
                appWord.Selection.TypeParagraph()
                rss.Close()
            End If
        Next
        mydoc.SaveAs(Application.StartupPath & "\" & Year(Now) & "-" & Month(Now) & "-" & DateAndTime.Day(Now) & ".doc")
        mydoc.Close()
        CType(appWord, Microsoft.Office.Interop.Word._Application).Quit()
        appWord = Nothing
        SqlConnection.Close()
        MsgBox("创建word完毕")
    End Sub
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim SqlConnection As SQLiteConnection
        Dim sqlCmd As SQLiteCommand
        SqlConnection = New SQLiteConnection("Data Source=" & System.Windows.Forms.Application.StartupPath & "\" & "task.db")
        SqlConnection.Open()
        sqlCmd = New SQLiteCommand(SqlConnection)
        Dim x As String
        x = """订单号"",""商品交易号"",""商品名称"",""数量"",""收件人姓名(英文)"",""收件人地址1"",""收件人地址2"",""收件人城市"",""收件人州"",""收件人邮编"",""收件人国家"",""收件人电话""" & vbNewLine
        Dim i As Integer
        Dim rs As SQLiteDataReader
        Dim rss As SQLiteDataReader
        Dim ordersid, city, deliveryname, suburb, street, state As Object, telephone, postcode, guojia As Object
        For i = 0 To ListView3.Items.Count - 1
            If ListView3.Items(i).Checked = True Then
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@oid", ListView3.Items(i).SubItems(3).Text)
                sqlCmd.Parameters.AddWithValue("@domain", ListView3.Items(i).SubItems(2).Text)
                sqlCmd.CommandText = "select * from orders where orders_id=@oid and domain=@domain"
                rs = sqlCmd.ExecuteReader
                rs.Read()
                ordersid = rs("orders_id")
                telephone = CStr(rs("customers_telephone"))
                deliveryname = rs("delivery_name")
                street = rs("delivery_street_address")
                suburb = rs("delivery_suburb")
                city = rs("delivery_city")
                state = rs("delivery_state")
                guojia = rs("delivery_country")
                postcode = rs("delivery_postcode")
                rs.Close()
                sqlCmd.CommandText = "select products_model,products_name,sum(products_quantity) as zsl,products_image from order_pro where orders_id=@oid and domain=@domain group by products_name"
                rss = sqlCmd.ExecuteReader
                Do While rss.Read
                    x += """" & ordersid & """" & "," & """" & "" & """" & "," & """" & rss("products_name") & """" & "," & """" & rss("zsl") & """" & "," & """" & deliveryname & """" & "," & """" & street & """" & "," & """" & suburb & """" & "," & """" & city & """" & "," & """" & state & """" & "," & """" & postcode & """" & "," & """" & guojia & """" & "," & """" & telephone & """" & vbNewLine
                Loop
                rss.Close()
            End If
        Next
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\" & Year(Now) & "-" & Month(Now) & "-" & DateAndTime.Day(Now) & ".csv", x, False)
        SqlConnection.Close()
        MsgBox("创建CSV完毕")
    End Sub
End Class
