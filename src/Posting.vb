''' <summary>
''' The one way the accounts screens make ledgers and post vouchers, by the rules SaleOthers
''' follows: Lid and vNo are the highest one plus 1, each ledger keeps its entries in its own
''' table L&lt;Lid&gt;, and a voucher puts one row in the debited ledger's table and one in the
''' credited ledger's table.
''' </summary>
Module Posting

    ''' <summary>The Lid of the ledger named ln, or 0 when there is none (as SaleOthers.LedgerId).</summary>
    Public Function LedgerNo(ByVal ln As String) As Integer
        st = "select * from Ledger where Lname=?"
        adp = New OleDbDataAdapter(st, cn)
        adp.SelectCommand.Parameters.AddWithValue("?", ln)
        Dim d As New DataSet
        If adp.Fill(d, "cha") = 0 Then Return 0
        Return Val(d.Tables("cha").Rows(0).Item(0).ToString)
    End Function

    ''' <summary>Fills a list with column 0 of a query's rows.</summary>
    Public Sub FillList(ByVal c As ComboBox, ByVal sql As String, ByVal ParamArray values() As Object)
        st = sql
        adp = New OleDbDataAdapter(st, cn)
        For Each v In values
            adp.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        Dim d As New DataSet
        r = adp.Fill(d, "cha")
        c.Items.Clear()
        For i = 0 To r - 1
            c.Items.Add(d.Tables("cha").Rows(i).Item(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Makes the Ledger row with the next Lid and its table L&lt;Lid&gt;. An empty name or a name
    ''' already there is refused with a message; returns the new Lid, or 0 when refused.
    ''' </summary>
    Public Function NewLedger(ByVal ln As String, ByVal grp As String, ByVal nature As String, ByVal phone As String, _
                              ByVal address As String, ByVal startDate As String, ByVal obDebit As Double, ByVal obCredit As Double) As Integer
        ln = ln.Trim
        If ln = "" Then
            MsgBox(" Empty Ledger Name.")
            Return 0
        End If
        If LedgerNo(ln) <> 0 Then
            MsgBox(" " & ln & " Ledger Already Exists.")
            Return 0
        End If
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "select max(Lid) from Ledger"
            adp = New OleDbDataAdapter(st, cn)
            Dim d As New DataSet
            adp.Fill(d, "cha")
            Dim lid As Integer = Val(d.Tables("cha").Rows(0).Item(0).ToString) + 1
            st = "insert into Ledger values(?,?,'',?,?,?,?,?,?,?)"
            cmd = New OleDbCommand(st, cn)
            For Each v In New Object() {lid, ln, grp, nature, phone, address, startDate, obDebit, obCredit}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            st = "create table L" & lid & "(vNo integer primary key, vDate text, DrCr text, Particular text, vType text, Debit double, Credit double, Remark text)"
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
            Return lid
        Catch ex As Exception
            MsgBox("Improper Data. " & Environment.NewLine & ex.ToString)
            Return 0
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>Removes the Ledger row of Lid lid and its table.</summary>
    Public Sub DropLedger(ByVal lid As Integer)
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "delete from Ledger where Lid=?"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", lid)
            cmd.ExecuteNonQuery()
            st = "drop table L" & lid
            cmd = New OleDbCommand(st, cn)
            cmd.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Posts a voucher of type vType: ledger drName debited and ledger crName credited with amount.
    ''' An empty or non-positive amount or a ledger that isn't there is refused
    ''' with a message. Returns the voucher number, or 0 when nothing was posted.
    ''' </summary>
    Public Function PostVoucher(ByVal vDate As String, ByVal drName As String, ByVal crName As String, ByVal amount As String, _
                                ByVal vType As String, ByVal remark As String) As Long
        If Not IsNumeric(amount) OrElse CDbl(amount) <= 0 Then
            MsgBox(" Invalid Amount.")
            Return 0
        End If
        Dim dr As Integer = LedgerNo(drName)
        If dr = 0 Then
            MsgBox(drName & " Invalid Ledger. Create New Ledger.")
            Return 0
        End If
        Dim cr As Integer = LedgerNo(crName)
        If cr = 0 Then
            MsgBox(crName & " Invalid Ledger. Create New Ledger.")
            Return 0
        End If
        Try
            If cn.State = ConnectionState.Closed Then cn.Open()
            st = "select max(vNo) from Voucher"
            adp = New OleDbDataAdapter(st, cn)
            Dim d As New DataSet
            adp.Fill(d, "cha")
            Dim vno As Long = Val(d.Tables("cha").Rows(0).Item(0).ToString) + 1
            st = "insert into Voucher values(?,?)"
            cmd = New OleDbCommand(st, cn)
            cmd.Parameters.AddWithValue("?", vno)
            cmd.Parameters.AddWithValue("?", vDate)
            cmd.ExecuteNonQuery()
            st = "insert into L" & dr & " values(?,?,'Dr',?,?,?,0,?)"
            cmd = New OleDbCommand(st, cn)
            For Each v In New Object() {vno, vDate, crName, vType, CDbl(amount), remark}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            st = "insert into L" & cr & " values(?,?,'Cr',?,?,0,?,?)"
            cmd = New OleDbCommand(st, cn)
            For Each v In New Object() {vno, vDate, drName, vType, CDbl(amount), remark}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            MsgBox(" Successfully Saved. Voucher No. " & vno)
            Return vno
        Catch ex As Exception
            MsgBox("Improper Data. " & Environment.NewLine & ex.ToString)
            Return 0
        Finally
            cn.Close()
        End Try
    End Function
End Module
