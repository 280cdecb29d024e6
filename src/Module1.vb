Module Module1
    ''' <summary>
    ''' Jet 4.0 connection string to the prinerel_system.mdb file in the application's startup
    ''' folder.
    ''' </summary>
    Public st As String = "provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\prinerel_system.mdb"
    Public cn As New OleDb.OleDbConnection(st)
    Public cmd As OleDb.OleDbCommand
    Public adp As New OleDb.OleDbDataAdapter
    Public ds As New DataSet
    Public ds1 As New DataSet
    Public ds2 As New DataSet
    Public ds3 As New DataSet
    Public dsDepo As New DataSet
    Public ds10 As New DataSet
    Public ds11 As New DataSet
    Public ds12 As New DataSet
    Public ds13 As New DataSet
    Public mm As New MainMenu
    Public smonth(12) As String
    Public Type, stPrint As String
    Public k, i, r, p As Integer
    Public pur_id As String
    Public iss_id As String
    Public uid As String
    Public pass As String
    Public tables() As String
    Public mode As String
    Public stock_ds As New DataSet
    Public pds As New DataSet
    
    Public Sub loadTables()
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim dt As DataTable
        Dim tc As Integer
        ' Each row of the "tables" schema describes one table; column 2 is TABLE_NAME, and no row
        ' is filtered out by type.
        dt = cn.GetSchema("tables")
        tc = dt.Rows.Count
        ' ReDim tables(tc) gives tc+1 slots: with 5 tables, indices 0–4 get names and index 5
        ' stays Nothing.
        ReDim tables(tc)

        ' The counter is the module-level i, so after the loop i equals tc for any other code that
        ' reads it.
        For i = 0 To tc - 1
            tables(i) = dt.Rows(i)(2)

        Next
        ' Closes the shared connection even if it was already open before this call.
        cn.Close()
    End Sub
End Module
