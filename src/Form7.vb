Imports System.Web
Imports System.Data.SQLite
Public Class Form7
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

    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error GoTo 100
        SetClassLong(Me.Handle, GCL_STYLE, GetClassLong(Me.Handle, GCL_STYLE) Or CS_DROPSHADOW)
        ' The four status values offered. The chosen text is sent unchanged to the shop interface
        ' and, once confirmed, stored in orders_status_name.
        ComboBox1.Items.Add("Pending")
        ComboBox1.Items.Add("Processing")
        ComboBox1.Items.Add("Delivered")
        ComboBox1.Items.Add("Update")
        ' Preselecting index 0 means a status is always sent.
        ComboBox1.SelectedIndex = 0
100:
        If Err.Number <> 0 Then
            MsgBox("调用出错", vbInformation, "提示")
        End If
    End Sub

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
            If Math.Abs(xDiff) > 1 OrElse Math.Abs(yDiff) > 1 Then
                Me.Location = New System.Drawing.Point(ptForm.X + xDiff, ptForm.Y + yDiff)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the interface of the picked order and asks that shop's interface to change the
    ''' status. The local row is updated only after the interface confirms.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error GoTo 100
        Dim sqliteConnection As SQLiteConnection = New SQLiteConnection("Data Source=" + Application.StartupPath + "\task.db")
        sqliteConnection.Open()
        Dim sqliteCmd As SQLiteCommand = New SQLiteCommand(sqliteConnection)
        ' The interface URL and password are read from the order row itself, keyed by the
        ' module-level kkid and dqdomain.
        sqliteCmd.CommandText = "select jkurl,pswd from orders where orders_id=@oid and domain=@domain"
        sqliteCmd.Parameters.AddWithValue("@oid", kkid)
        sqliteCmd.Parameters.AddWithValue("@domain", dqdomain)
        Dim reader As SQLiteDataReader = sqliteCmd.ExecuteReader()
        ' If no row matches, reading the columns below raises an error and control jumps to label
        ' 100.
        reader.Read()
        Dim jkurl As String = reader("jkurl")
        Dim jkpswd As String = reader("pswd")
        ' Closed before the same command object is reused for the update.
        reader.Close()
        ' 提交到网站接口，接口改好状态后返回ok
        Dim html As String = senddata("pswd=" & MD5(jkpswd, 16) & "&status=" & ComboBox1.Text & "&comments=" & HttpUtility.UrlEncode(TextBox1.Text) & "&orders_id=" & kkid, jkurl & "?action=update", "")
        ' Surrounding whitespace in the reply is ignored. Any other reply, including an empty one,
        ' counts as not confirmed and leaves the local status unchanged.
        If Trim(html) = "ok" Then
            sqliteCmd.CommandText = "update orders set orders_status_name=@status where orders_id=@oid and domain=@domain"
            ' Added to the parameters already holding @oid and @domain, so the update touches only
            ' this shop's order.
            sqliteCmd.Parameters.AddWithValue("@status", ComboBox1.Text)
            sqliteCmd.ExecuteNonQuery()
            sqliteConnection.Close()
            ' Reloads Form3's order list with all three filters empty.
            Form3.loadlist3("", "", "")
            MsgBox("更改成功", vbOKOnly, "提示")
            Me.Close()
        Else
            sqliteConnection.Close()
            MsgBox("更改失败，接口未确认", vbOKOnly, "提示")
        End If
100:
        ' Success also reaches this check. Err.Number is nonzero only after a failure, such as an
        ' exception from senddata, and then the connection is closed if it was created.
        If Err.Number <> 0 Then
            If Not sqliteConnection Is Nothing Then sqliteConnection.Close()
            MsgBox("更改出错", vbInformation, "提示")
        End If
    End Sub
End Class
