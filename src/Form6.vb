Imports System.Data.SQLite
Public Class Form6
    ''' <summary>
    ''' Same drag scheme as the other borderless forms: MouseDown stores the press point, and
    ''' MouseMove shifts the window by the offset from it.
    ''' </summary>
    Private m_ptDragStart As System.Drawing.Point

    Private Const GCL_STYLE As Integer = (-26)
    Private Const CS_DROPSHADOW As Integer = &H20000
    Public Declare Function SetClassLong Lib "user32" Alias "SetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Public Declare Function GetClassLong Lib "user32" Alias "GetClassLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error GoTo 100
        SetClassLong(Me.Handle, GCL_STYLE, GetClassLong(Me.Handle, GCL_STYLE) Or CS_DROPSHADOW)
        ' ListView1 is a two-column field/value table, filled below with one row per order field.
        With (ListView1)
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("项目", 160)
            .Columns.Add("内容", 510)
        End With
        ' The seven product columns, in the same order the loop below writes the reader's values.
        ' Changing one means changing both.
        With (ListView2)
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("products_model", 90)
            .Columns.Add("products_name", 150)
            .Columns.Add("products_price", 80)
            .Columns.Add("final_price", 80)
            .Columns.Add("products_quantity", 60)
            .Columns.Add("attributes", 110)
            .Columns.Add("products_image", 110)
        End With
        ' The order shown is chosen by the module-level kkid and dqdomain, which must be set
        ' before this form loads.
        Dim sqliteConnection As SQLiteConnection = New SQLiteConnection("Data Source=" + Application.StartupPath + "\task.db")
        sqliteConnection.Open()
        Dim sqliteCmd As SQLiteCommand = New SQLiteCommand(sqliteConnection)
        ' The id and the domain together key the row, since different shops can hold orders with
        ' the same orders_id.
        sqliteCmd.CommandText = "select * from orders where orders_id=@oid and domain=@domain"
        sqliteCmd.Parameters.AddWithValue("@oid", kkid)
        sqliteCmd.Parameters.AddWithValue("@domain", dqdomain)
        Dim reader As SQLiteDataReader = sqliteCmd.ExecuteReader()
        ' Only the first matching row is shown. With no match, ListView1 stays empty and the
        ' product query still runs.
        If reader.Read() Then
            ListView1.Items.Add("客户姓名").SubItems.Add(reader("customers_name"))
            ListView1.Items.Add("客户公司").SubItems.Add(reader("customers_company"))
            ListView1.Items.Add("客户电话").SubItems.Add(reader("customers_telephone"))
            ListView1.Items.Add("客户邮箱").SubItems.Add(reader("customers_email_address"))
            ' address() builds a one-line address from the six customers_ columns.
            ListView1.Items.Add("客户地址").SubItems.Add(address(reader, "customers_"))
            ListView1.Items.Add("收货人姓名").SubItems.Add(reader("delivery_name"))
            ListView1.Items.Add("收货人公司").SubItems.Add(reader("delivery_company"))
            ListView1.Items.Add("送货地址").SubItems.Add(address(reader, "delivery_"))
            ListView1.Items.Add("账单姓名").SubItems.Add(reader("billing_name"))
            ListView1.Items.Add("账单公司").SubItems.Add(reader("billing_company"))
            ListView1.Items.Add("账单地址").SubItems.Add(address(reader, "billing_"))
            ListView1.Items.Add("下单时间").SubItems.Add(reader("date_purchased"))
            ListView1.Items.Add("订单状态").SubItems.Add(reader("orders_status_name"))
            ListView1.Items.Add("完成时间").SubItems.Add(reader("orders_date_finished"))
            ListView1.Items.Add("货币").SubItems.Add(reader("currency"))
            ListView1.Items.Add("订单总额").SubItems.Add(reader("order_total"))
            ListView1.Items.Add("送货与账单地址一致性").SubItems.Add(reader("issame"))
        End If
        ' The reader is closed before the same command runs again. The command keeps its @oid and
        ' @domain parameters, so the product query reuses them.
        reader.Close()
        sqliteCmd.CommandText = "select * from order_pro where orders_id=@oid and domain=@domain"
        reader = sqliteCmd.ExecuteReader()
        Do While reader.Read()
            ' The model becomes the item text and the other six values follow as subitems,
            ' matching the column order set above.
            ListView2.Items.Add(reader("products_model")).SubItems.AddRange(New String() {reader("products_name"), reader("products_price"), reader("final_price"), reader("products_quantity"), reader("attributes"), reader("products_image")})
        Loop
        reader.Close()
        sqliteConnection.Close()
100:
        ' Success also reaches this check with Err.Number 0, so no message is shown then.
        If Err.Number <> 0 Then
            MsgBox("调用出错", vbInformation, "提示")
        End If
    End Sub

    ''' <summary>
    ''' Joins the six columns that share the prefix in who, separated by ", ". For "delivery_" with
    ''' street "1 Main St", city "Springfield", postcode "12345", country "US" and empty suburb and
    ''' state, the result is "1 Main St, , Springfield, , 12345, US": empty parts keep their
    ''' separators.
    ''' </summary>
    Private Function address(ByVal reader As SQLiteDataReader, ByVal who As String) As String
        Return reader(who & "street_address") & ", " & reader(who & "suburb") & ", " & reader(who & "city") & ", " & reader(who & "state") & ", " & reader(who & "postcode") & ", " & reader(who & "country")
    End Function

    Private Sub Panel1_MouseDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            m_ptDragStart.X = e.X
            m_ptDragStart.Y = e.Y
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources.zui_1
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.zui
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        PictureBox2.Image = My.Resources.guan_1
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = My.Resources.guan
    End Sub

    Private Sub Panel1_MouseMove(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim ptForm As System.Drawing.Point = Me.Location
            Dim xDiff As Integer = e.X - m_ptDragStart.X
            Dim yDiff As Integer = e.Y - m_ptDragStart.Y
            ' Jitter of one pixel is ignored. The press point comes from Panel1_MouseDown.
            If Math.Abs(xDiff) > 1 OrElse Math.Abs(yDiff) > 1 Then
                Me.Location = New System.Drawing.Point(ptForm.X + xDiff, ptForm.Y + yDiff)
            End If
        End If
    End Sub
End Class
