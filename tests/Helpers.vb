Imports System.Data.SQLite
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's forms live on one UI thread, as in the program: My.Forms' default instances
''' belong to the thread that made them. Form3 starts there on a fresh task.db, once.
''' </summary>
Public Class UI
    Private Shared marshal As Control

    Private Shared Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                File.Delete(AppFile("task.db"))
                                File.Delete(AppFile("mailconfig.tmp"))
                                Directory.CreateDirectory(AppFile("jiekou"))
                                marshal = New Control()
                                marshal.CreateControl()
                                Main.Show()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs a test's body on the UI thread.</summary>
    Public Shared Sub Run(ByVal body As Action)
        If marshal Is Nothing Then Start()
        marshal.Invoke(body)
    End Sub

    Public Shared ReadOnly Property Main As Form3
        Get
            Return Global.zencart多站客户订单管理系统.My.MyProject.Forms.Form3
        End Get
    End Property

    Public Shared ReadOnly Property Forms As Object
        Get
            Return Global.zencart多站客户订单管理系统.My.MyProject.Forms
        End Get
    End Property

    Public Shared Function AppFile(ByVal name As String) As String
        Return Path.Combine(Application.StartupPath, name)
    End Function

    ''' <summary>Calls a form's event handler, as a click on its control does.</summary>
    Public Shared Sub Click(ByVal form As Object, ByVal handler As String)
        form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, New Object() {form, EventArgs.Empty})
    End Sub

    ''' <summary>Runs the action and closes each message box that it opens; returns their texts.</summary>
    Public Shared Function Answer(ByVal action As Action) As String
        Dim texts As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form).ToArray()
                                       If box.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                           box.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return String.Join("|", texts)
    End Function

    ''' <summary>Lets the UI thread work until the condition holds.</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(30)
        Do Until condition()
            If Now > until Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Runs SQL on task.db, values as parameters @p0, @p1...; returns the first column of the first row.</summary>
    Public Shared Function Sql(ByVal text As String, ParamArray values() As Object) As Object
        Using con As New SQLiteConnection("Data Source=" & AppFile("task.db"))
            con.Open()
            Using cmd As New SQLiteCommand(text, con)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Empties the program's tables and shows the empty lists.</summary>
    Public Shared Sub Clean()
        For Each table In {"jiekou", "customer", "orders", "order_pro"}
            Sql("delete from " & table)
        Next
        nid = ""
        kkid = ""
        Main.loadlist()
        Main.loadlist2("", "", "")
        Main.loadlist3("", "", "")
    End Sub

    Public Shared Sub AddInterface(ByVal domain As String, ByVal path As String, ByVal password As String)
        Sql("insert into jiekou(ca,domain,jkurl,pswd)values('Zencart',@p0,@p1,@p2)", domain, path, password)
        Main.loadlist()
    End Sub

    ''' <summary>A customer as a shop's interface answers it, stored through Form3.savecustomers.</summary>
    Public Shared Sub AddCustomer(ByVal domain As String, ByVal email As String, ByVal created As String)
        Main.savecustomers("m|Tom|Lee|1980-01-02|" & email & "|tom|555-0101||" & created & "|2026-12-01|3<br>", domain, True)
    End Sub

    ''' <summary>An order with its products as a shop's interface answers it, stored through Form3.saveorders.</summary>
    Public Shared Sub AddOrder(ByVal domain As String, ByVal oid As String, ByVal name As String, ByVal purchased As String, ParamArray products() As String)
        Dim f(31) As String
        For i = 0 To 31
            f(i) = ""
        Next
        f(0) = oid : f(1) = name : f(9) = "555-" & oid : f(10) = name & "@mail.example"
        f(11) = name : f(13) = "1 Main St" : f(15) = "Springfield" : f(16) = "12345" : f(18) = "US"
        f(19) = name : f(26) = "US" : f(27) = purchased : f(28) = "Pending" : f(30) = "USD" : f(31) = "25.00"
        Dim lines As String = String.Join("", products.Select(Function(p) oid & "|M-" & p & "|" & p & "|10.0000|10.0000|2|Size:L|" & p & ".jpg<br>"))
        Main.saveorders(Join(f, "|") & "==" & lines & "{end}", domain, domain & "/jk.php", "secret", True)
    End Sub

    Public Shared Function Rows(ByVal list As ListView) As List(Of String)
        Return list.Items.Cast(Of ListViewItem).Select(Function(item) String.Join("|", item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToList()
    End Function
End Class
