''' <summary>
''' Checks the bank book, cash book and day book screens against one set of postings that Accounts
''' builds with Post and CashSale. Each test sets the date pickers and clicks view or print, then
''' reads the grid and total labels or, for the day book, the DataTable its report window was given,
''' fetched by Report. Dates are stored as dd-MM-yyyy text, so the expected rows and balances hold
''' only when the screens compare them as dates. An empty Screen.Said shows a run raised no message.
''' </summary>
Public Class BookTests
    ' A voucher as the accounts screens post it: a Voucher row, then a debit to one ledger and a
    ' credit to the other, each naming the other side.
    Private Sub Post(ByVal vno As Integer, ByVal vdate As String, ByVal dr As Integer, ByVal drName As String, ByVal cr As Integer, ByVal crName As String, ByVal vtype As String, ByVal amount As Double)
        Screen.Execute("insert into Voucher values(?,?)", vno, vdate)
        ' The table is L plus the ledger id, as L2 for ledger 2; the debit row puts the amount in
        ' the sixth column and 0 in the seventh, the credit row the reverse.
        Screen.Execute("insert into L" & dr & " values(?,?,'Dr',?,?,?,0,'')", vno, vdate, crName, vtype, amount)
        Screen.Execute("insert into L" & cr & " values(?,?,'Cr',?,?,0,?,'')", vno, vdate, drName, vtype, amount)
    End Sub

    ' A cash sale as SaleOthers.finalS posts it: one row in Cash, amount on the debit side.
    Private Sub CashSale(ByVal vno As Integer, ByVal vdate As String, ByVal memo As Integer, ByVal amount As Double)
        Screen.Execute("insert into Voucher values(?,?)", vno, vdate)
        ' Memo 7 becomes the type Sale,M.No-7, as the day book shows it; the 250 sits in the sixth
        ' column, which the cash book counts as debit.
        Screen.Execute("insert into L1 values(?,?,'Cr','Ravi Traders',?,?,0,'')", vno, vdate, "Sale,M.No-" & memo, amount)
    End Sub

    ' Cash (1, in the schema) opens with 400 Dr, Town Bank (2) with 1000 Dr; Ravi Traders (3) is
    ' a party. Dates are chosen so that text order and date order differ.
    Private Sub Accounts()
        Screen.Execute("update Ledger set OBDebit=400 where Lname='Cash'")
        Screen.Ledger(2, "Town Bank", "", "01-01-2026", 1000, 0)
        Screen.Ledger(3, "Ravi Traders", "", "01-01-2026", 0, 0)
        Screen.Execute("insert into BankMaster values(1,'Town Bank','Main Road','Town Bank','TOWN0001','1234567','Current')")
        Post(1, "28-02-2026", 2, "Town Bank", 1, "Cash", "Contra", 500)
        Post(2, "12-03-2026", 2, "Town Bank", 3, "Ravi Traders", "Receipt Journal", 2000)
        Post(3, "10-03-2026", 3, "Ravi Traders", 2, "Town Bank", "Payment", 300)
        Post(4, "02-04-2026", 1, "Cash", 2, "Town Bank", "Contra", 100)
        CashSale(5, "11-03-2026", 7, 250)
        Post(6, "06-03-2026", 1, "Cash", 3, "Ravi Traders", "Receipt", 700)
    End Sub

    <Fact>
    Public Sub BankBookShowsThePeriodWithOpeningTotalsAndClosing()
        Screen.Fresh()
        Accounts()
        Dim f As New BankBook
        f.Show()
        f.view.PerformClick()
        ' View before any bank is picked gives the invalid-ledger message; Said is cleared so the
        ' last check covers only the later views.
        Assert.Equal("Invalid Ledger. Create New Ledger.", Screen.LastSaid())
        Screen.Said.Clear()
        Assert.Equal({"Town Bank"}, f.bnk.Items.Cast(Of Object)().Select(Function(x) x.ToString).ToArray())
        f.bnk.SelectedIndex = 0
        f.dp1.Value = New Date(2026, 3, 5)
        f.dp2.Value = New Date(2026, 3, 15)
        f.view.PerformClick()
        ' Town Bank opens at 1000 plus the 500 of 28 Feb, 1500; 5 to 15 March holds voucher 3 (10
        ' Mar, 300 Cr) then voucher 2 (12 Mar, 2000 Dr), closing 1500 + 2000 - 300 = 3200.
        Assert.Equal({"3", "2"}, f.dg1.Rows.Cast(Of DataGridViewRow)().Select(Function(x) x.Cells(0).Value.ToString).ToArray())
        Assert.Equal({"1500.00", "2000.00", "300.00", "3200.00"}, {f.ob.Text, f.tdr.Text, f.tcr.Text, f.cb.Text})

        f.dp1.Value = New Date(2026, 6, 1)
        f.dp2.Value = New Date(2026, 6, 30)
        f.view.PerformClick()
        Assert.Equal(0, f.dg1.Rows.Count)
        ' June opens at 3200 less the 100 credited on 2 April, whose text sorts before 05-03-2026;
        ' no entries, so closing equals opening.
        Assert.Equal({"3100.00", "0.00", "0.00", "3100.00"}, {f.ob.Text, f.tdr.Text, f.tcr.Text, f.cb.Text})
        Assert.Empty(Screen.Said)
    End Sub

    <Fact>
    Public Sub CashBookShowsThePeriodWithOpeningTotalsAndClosing()
        Screen.Fresh()
        Accounts()
        Dim f As New CashBook
        f.Show()
        f.dp1.Value = New Date(2026, 3, 5)
        f.dp2.Value = New Date(2026, 3, 31)
        f.view.PerformClick()
        Assert.Equal({"6", "5"}, f.dg1.Rows.Cast(Of DataGridViewRow)().Select(Function(x) x.Cells(0).Value.ToString).ToArray())
        ' Cash opens at 400 less the 500 credited on 28 Feb, -100; voucher 6 (6 Mar, 700) precedes
        ' sale 5 (11 Mar, 250), debits 950, closing 850.
        Assert.Equal({"-100.00", "950.00", "0.00", "850.00"}, {f.ob.Text, f.tdr.Text, f.tcr.Text, f.cb.Text})

        f.dp1.Value = New Date(2026, 1, 1)
        f.dp2.Value = New Date(2026, 1, 31)
        f.view.PerformClick()
        Assert.Equal(0, f.dg1.Rows.Count)
        Assert.Equal({"400.00", "0.00", "0.00", "400.00"}, {f.ob.Text, f.tdr.Text, f.tcr.Text, f.cb.Text})
        Assert.Empty(Screen.Said)
    End Sub

    Private Function Report() As DataTable
        ' The latest RepotPRINT window is the one print just opened; its table is read from the
        ' viewer's report before it is closed.
        Dim s = Application.OpenForms.OfType(Of RepotPRINT)().Last()
        Assert.Equal("daybook", s.Text)
        Dim t = CType(s.crv.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource
        s.Close()
        Return t
    End Function

    <Fact>
    Public Sub DayBookShowsEveryLedgersEntriesOfThePeriod()
        Screen.Fresh()
        Accounts()
        Screen.Execute("insert into L3 values(8,'07-03-2026','Dr','Cash','Journal',null,0,'')")   ' an entry with no amount
        Dim f As New DayBook
        f.Show()
        f.dp1.Value = New Date(2026, 3, 5)
        f.dp2.Value = New Date(2026, 3, 31)
        f.print.PerformClick()
        Assert.Empty(Screen.Said)
        ' Receipt and Payment rows are left out as written; the sale and the journal remain.
        Dim t = Report()
        ' Column 2 names the ledger the entry sits in, not the other side: voucher 2 shows Ravi
        ' Traders with its 2000 credit and Town Bank with its 2000 debit; the no-amount journal of
        ' voucher 8 does not appear.
        Assert.Equal({"5 Cash Sale,M.No-7 250 0", "2 Ravi Traders Receipt Journal 0 2000", "2 Town Bank Receipt Journal 2000 0"},
                     t.Rows.Cast(Of DataRow)().Select(Function(x) String.Join(" ", x(0), x(2), x(3), x(4), x(5))).ToArray())
        Assert.All(t.Rows.Cast(Of DataRow)(), Sub(x) Assert.Equal("For the Day of 05-03-2026", x(6).ToString))

        f.dp1.Value = New Date(2026, 6, 1)
        f.dp2.Value = New Date(2026, 6, 30)
        f.print.PerformClick()
        Assert.Empty(Screen.Said)
        Assert.Equal(0, Report().Rows.Count)
        ' An empty period still opens the report, with no rows, and LedgerPrint is left empty.
        Assert.Equal(0, Screen.Rows("select * from LedgerPrint").Count)
    End Sub

    <Fact>
    Public Sub DayBookPutsTheEmployeeBeforeASalaryLedger()
        Screen.Fresh()
        Screen.Ledger(2, "Salary, Wages, Bonus & Advance", "", "01-01-2026", 0, 0)
        Post(1, "08-03-2026", 2, "Salary, Wages, Bonus & Advance", 1, "Cash", "Journal", 900)
        Screen.Execute("insert into BonusSalaryItem values(1,'08-03-2026','Journal',900,'Anil')")
        Dim f As New DayBook
        f.Show()
        f.dp1.Value = New Date(2026, 3, 8)
        f.dp2.Value = New Date(2026, 3, 8)
        f.print.PerformClick()
        ' The employee name from BonusSalaryItem is joined to the salary ledger's name with a
        ' dash.
        Assert.Contains("Anil-Salary, Wages, Bonus & Advance", Report().Rows.Cast(Of DataRow)().Select(Function(x) x(2).ToString))
    End Sub

    <Fact>
    Public Sub DayBookListsTheItemsAndChargesOfARiceSale()
        Screen.Fresh()
        Screen.Ledger(2, "RICE", "", "01-01-2026", 0, 0)
        Post(1, "08-03-2026", 1, "Cash", 2, "RICE", "Sale Journal", 550)
        Post(2, "09-03-2026", 1, "Cash", 2, "RICE", "Sale Journal", 300)
        Dim memo = "insert into SaleMaster values(?,?,'Ravi','',?,'',?,?,0,'Loading','Cash','',0,0,0,0,0,'',0,'',0)"
        Dim item = "insert into SaleItem values(?,'RICE',1,10,10,?,?,0,?,0,0,?,'Qtl','NA')"
        Screen.Execute(memo, 7, "08-03-2026", "V1", 1, 50)
        Screen.Execute(item, 7, 10, 100, "T1", DBNull.Value)   ' its amount left empty
        Screen.Execute(item, 7, 40, 400, "T2", 400)
        Screen.Execute(memo, 8, "09-03-2026", "V2", 2, 0)
        Screen.Execute(item, 8, 30, 300, "T1", 300)
        Dim f As New DayBook
        f.Show()
        f.dp1.Value = New Date(2026, 3, 8)
        f.dp2.Value = New Date(2026, 3, 9)
        f.print.PerformClick()
        Assert.Empty(Screen.Said)
        ' Vouchers 1 and 2 match the fourth SaleMaster value; item lines read 10qtl. times the
        ' rate, 40 or 30, with their amount, and memo 7's Loading charge of 50 gets its own row.
        Assert.Equal({"1 RICE,Qtl, V1, S.Inv=7, 10qtl. X 40 400", "1 Loading 50", "2 RICE,Qtl, V2, S.Inv=8, 10qtl. X 30 300"},
                     Report().Rows.Cast(Of DataRow)().Where(Function(x) CDbl(x(5)) <> 0).Select(Function(x) String.Join(" ", x(0), x(2), x(5))).ToArray())
    End Sub
End Class
