' Stand-in for the Jet/Access OLE DB engine (System.Data.OleDb with provider Microsoft.Jet.OLEDB.4.0).
' Mono's own System.Data.OleDb throws "OleDb is not implemented". These classes are compiled into
' Quavoria (the VB compiler takes a type in source before the framework's type of the same name)
' and hand the work to SQLite through Mono's Mono.Data.Sqlite. Only the members the program calls
' are here. What they do as Jet did:
'  - ? markers bind by position; parameter names are ignored. A Date value is stored as the
'    culture's short date text (15-12-2026 under en-IN), as the screens store their pickers' text.
'  - cdate(x) reads x as the current culture writes a date, with or without a time, also a picker's
'    long text, and gives yyyy-MM-dd HH:mm:ss, which orders by date (NULL when x is no date).
'    The date columns hold the culture's text, so "col between cdate(..)" is read as
'    "cdate(col) between cdate(..)".
'  - & outside quoted text joins strings (||).
'  - The Data Source of the connection string is read with \ as the folder separator. When that
'    file is missing it is made from prinerel_system.sql, found beside the assembly holding this
'    stand-in (Quavoria.exe).
Option Strict On

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly file As String
        Friend ReadOnly Db As Mono.Data.Sqlite.SqliteConnection

        Shared Sub New()
            Mono.Data.Sqlite.SqliteFunction.RegisterFunction(GetType(JetCDate))
        End Sub

        Public Sub New(connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim kv() As String = part.Split(New Char() {"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    file = kv(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            Db = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Db.State
            End Get
        End Property

        Public Sub Open()
            MakeIfMissing()
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
        End Sub

        ' Only the "tables" collection is asked for: column 2 is TABLE_NAME, one row a user table.
        Public Function GetSchema(collectionName As String) As DataTable
            Dim t As New DataTable(collectionName)
            For Each c As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                t.Columns.Add(c)
            Next
            Using k As New Mono.Data.Sqlite.SqliteCommand("select name from sqlite_master where type='table' and name not like 'sqlite%' order by name", Db),
                  r As Mono.Data.Sqlite.SqliteDataReader = k.ExecuteReader()
                While r.Read()
                    t.Rows.Add(Nothing, Nothing, r.GetString(0), "TABLE")
                End While
            End Using
            Return t
        End Function

        ' Fill opens a closed connection by itself, so commands call this too.
        Friend Sub MakeIfMissing()
            If IO.File.Exists(file) Then Return
            Dim schema As String = IO.File.ReadAllText(IO.Path.Combine(
                IO.Path.GetDirectoryName(GetType(OleDbConnection).Assembly.Location), "prinerel_system.sql"))
            Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
                c.Open()
                Using k As New Mono.Data.Sqlite.SqliteCommand(schema, c)
                    k.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sqlText As String
        Private ReadOnly connection As OleDbConnection

        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            sqlText = cmdText
            Me.connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using k As Mono.Data.Sqlite.SqliteCommand = ForSqlite()
                Return k.ExecuteNonQuery()
            End Using
        End Function

        Friend Function ForSqlite() As Mono.Data.Sqlite.SqliteCommand
            connection.MakeIfMissing()
            Dim k As New Mono.Data.Sqlite.SqliteCommand(Translate(sqlText), connection.Db)
            For Each v As Object In Parameters.Values
                If TypeOf v Is Date Then v = CDate(v).ToShortDateString()
                Dim p As New Mono.Data.Sqlite.SqliteParameter()
                p.Value = v
                k.Parameters.Add(p)
            Next
            Return k
        End Function

        ' Jet SQL to SQLite, outside quoted text only: & joins strings, and a column compared
        ' "between cdate(" is read through cdate as well.
        Private Shared Function Translate(sql As String) As String
            Dim parts() As String = Text.RegularExpressions.Regex.Split(sql, "('(?:[^']|'')*')")
            For i As Integer = 0 To parts.Length - 1 Step 2
                parts(i) = Text.RegularExpressions.Regex.Replace(parts(i).Replace("&", "||"),
                    "(?<![\w.])([A-Za-z_][\w.]*)(\s+between\s+cdate\s*\()", "cdate($1)$2",
                    Text.RegularExpressions.RegexOptions.IgnoreCase)
            Next
            Return String.Concat(parts)
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' The name is ignored: the values bind to the ? markers in the order they are added.
        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ' As DbDataAdapter.Fill: adds the rows to the table (made when missing), opens a closed
        ' connection and closes it again, and returns the number of rows.
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Using k As Mono.Data.Sqlite.SqliteCommand = SelectCommand.ForSqlite(),
                  a As New Mono.Data.Sqlite.SqliteDataAdapter(k)
                Return a.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

    <Mono.Data.Sqlite.SqliteFunction(Name:="cdate", Arguments:=1, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend Class JetCDate
        Inherits Mono.Data.Sqlite.SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Dim d As Date
            If Date.TryParse(Convert.ToString(args(0), Globalization.CultureInfo.CurrentCulture), Globalization.CultureInfo.CurrentCulture,
                             Globalization.DateTimeStyles.AllowWhiteSpaces, d) Then
                Return d.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            End If
            Return DBNull.Value
        End Function
    End Class

End Namespace
