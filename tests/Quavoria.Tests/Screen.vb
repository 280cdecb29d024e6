' Test helpers: a fresh data file for each test, and a watcher that closes each message box
' (and each modal dialog) as it opens, recording what it said.
Public Module Screen
    Public ReadOnly Said As New System.Collections.Generic.List(Of String)
    ''' <summary>The button the next message boxes are answered with.</summary>
    Public Answer As DialogResult = DialogResult.Yes
    ''' <summary>Set in a driver process, where what is said goes to standard output.</summary>
    Public Echo As Boolean
    <ThreadStatic> Private watcher As Timer

    Public Function DataFolder(ByVal name As String) As String
        Return System.IO.Path.Combine(System.IO.Path.GetTempPath(), "quavoria-" & name & "-" & Diagnostics.Process.GetCurrentProcess().Id)
    End Function

    ''' <summary>Starts a test on a fresh data file, made from the schema at first use.</summary>
    Public Sub Fresh(Optional ByVal name As String = "tests")
        Dim folder = DataFolder(name)
        System.IO.Directory.CreateDirectory(folder)
        If cn IsNot Nothing Then cn.Close()
        System.IO.File.Delete(System.IO.Path.Combine(folder, "prinerel_system.mdb"))
        cn = StandIn("OleDbConnection", "provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & folder & "\prinerel_system.mdb")
        Said.Clear()
        Answer = DialogResult.Yes
        If watcher Is Nothing Then
            watcher = New Timer With {.Interval = 20}
            AddHandler watcher.Tick, AddressOf CloseDialogs
            watcher.Start()
        End If
    End Sub

    ''' <summary>A new object of the program's own data classes (the test project sees the framework's too).</summary>
    Private Function StandIn(ByVal name As String, ParamArray args() As Object) As Object
        Return Activator.CreateInstance(GetType(login).Assembly.GetType("System.Data.OleDb." & name), args)
    End Function

    ''' <summary>The last thing a message box said, or "" when none spoke.</summary>
    Public Function LastSaid() As String
        Return If(Said.Count = 0, "", Said(Said.Count - 1))
    End Function

    ''' <summary>Runs a statement of the test's own on the data file.</summary>
    Public Sub Execute(ByVal sql As String, ParamArray values() As Object)
        cn.Open()
        Try
            Dim c = StandIn("OleDbCommand", sql, cn)
            For Each v In values
                c.Parameters.AddWithValue("?", v)
            Next
            c.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>Reads rows of the data file.</summary>
    Public Function Rows(ByVal sql As String, ParamArray values() As Object) As DataRowCollection
        Dim a = StandIn("OleDbDataAdapter", sql, cn)
        For Each v In values
            a.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        Dim d As New DataSet
        a.Fill(d, "t")
        cn.Close()
        Return d.Tables("t").Rows
    End Function

    ''' <summary>A ledger as the ledger screen makes it: its Ledger row and its own L table.</summary>
    Public Sub Ledger(ByVal id As Integer, ByVal name As String, ByVal group As String, ByVal start As String, ByVal dr As Double, ByVal cr As Double, Optional ByVal address As String = "")
        Execute("insert into Ledger values(?,?,'',?,'','',?,?,?,?)", id, name, group, address, start, dr, cr)
        Execute("create table L" & id & "(vNo integer primary key, vDate text, DrCr text, Particular text, vType text, Debit real, Credit real, Remark text)")
    End Sub

    ''' <summary>Raises what a user's act raises where a control has no PerformClick for it (a list
    ''' opened, a field left, a double-click, a link click).</summary>
    Public Sub Raise(ByVal c As Control, ByVal what As String, Optional ByVal e As EventArgs = Nothing)
        e = If(e, EventArgs.Empty)
        c.GetType().GetMethod("On" & what, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>A control that its form keeps private.</summary>
    Public Function Part(Of T)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.GetType().GetField("_" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), T)
    End Function

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not x.IsDisposed).ToList()
            Dim textField = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If textField Is Nothing And Not f.Modal Then Continue For
            Dim what = If(textField Is Nothing, String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)), CStr(textField.GetValue(f))).Trim()
            Said.Add(what)
            If Echo Then Console.WriteLine(what)
            f.DialogResult = Answer
            f.Close()
        Next
    End Sub
End Module
