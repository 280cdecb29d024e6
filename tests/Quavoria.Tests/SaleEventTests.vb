' The SaleOthers events of reports, bank choice, other charges, less rate,
' bran figures, the grid's double-click and the other-charge ledger. Memos are written here
' (the expiry check in saveMaster stays in front of a memo saved on the screen).
Public Class SaleEventTests
    ''' <summary>
    ''' Writes a SaleMaster row directly, binding the placeholders in order to memo number, date,
    ''' buyer, ledger, premium and FFA rebate. Every other column gets a blank or zero literal.
    ''' </summary>
    Private Sub Memo(ByVal no As Integer, ByVal day As String, ByVal buyer As String, ByVal ledger As String, Optional ByVal prem As Double = 0, Optional ByVal ffaRebate As Double = 0)
        Screen.Execute("insert into SaleMaster values(?,?,?,'','','',0,0,0,'',?,'',0,0,?,0,?,'',0,'',0)", no, day, buyer, ledger, prem, ffaRebate)
    End Sub

    ''' <summary>
    ''' Writes a SaleItem line: qty fills both quantity columns and net fills both amount columns.
    ''' The column after the quantities is fixed at 5, the unit is Nos and the egg type defaults to
    ''' NA.
    ''' </summary>
    Private Sub Item(ByVal no As Integer, ByVal commodity As String, ByVal shed As String, ByVal qty As Double, ByVal net As Double, Optional ByVal egg As String = "NA")
        Screen.Execute("insert into SaleItem values(?,?,1,?,?,5,?,0,?,0,0,?,'Nos',?)", no, commodity, qty, qty, net, shed, net, egg)
    End Sub

    <Fact>
    Public Sub PeriodReportsListCashCreditAndOtherCommodities()
        Screen.Fresh()
        Memo(1, "10-01-2026", "Ravi", "Cash")
        Item(1, "Egg", "1", 100, 500)
        Memo(2, "12-01-2026", "Mohan", "")
        Item(2, "Egg", "1", 50, 250)
        Item(2, "Hen Feed", "2", 5, 400)
        Memo(3, "20-02-2026", "Ravi", "Cash")
        Item(3, "Hen Feed", "1", 7, 900)
        Dim f As New SaleOthers
        f.Show()
        f.dp1.Value = New Date(2026, 1, 1)
        f.dp2.Value = New Date(2026, 1, 31)
        ' Only the memo whose ledger is Cash falls inside dp1..dp2. That gives one line with
        ' quantity 100 and amount 500; memo 3 lies past dp2.
        f.Button6.PerformClick()
        Assert.Equal({"1", "100", "500"}, {f.co.Text, f.totQ.Text, f.totB.Text})
        ' The memo with an empty ledger gives both its lines: 50+5=55 in quantity and 250+400=650
        ' in amount.
        f.Button7.PerformClick()
        Assert.Equal({"2", "55", "650"}, {f.co.Text, f.totQ.Text, f.totB.Text})
        ' Only lines of a commodity other than Egg within the period count. That is memo 2's Hen
        ' Feed line (5, 400); memo 3's Hen Feed line is past dp2.
        f.Button10.PerformClick()
        Assert.Equal({"1", "5", "400"}, {f.co.Text, f.totQ.Text, f.totB.Text})
        Assert.Equal("Hen Feed", f.dg1(1, 0).Value.ToString)
        ' None of the three reports may raise a message.
        Assert.Empty(Screen.Said)
    End Sub

    <Fact>
    Public Sub EggButtonSaysWhenTheBuyerHasNoLedger()
        Screen.Fresh()
        Dim f As New SaleOthers
        f.Show()
        f.cBuy.Text = "Nobody"
        ' A buyer with no ledger makes Button3 report it, while Cash, present in a fresh database,
        ' passes without a message.
        f.Button3.PerformClick()
        Assert.Equal("Nobody Invalid Ledger. Create New Ledger.", Screen.LastSaid())
        Screen.Said.Clear()
        f.cBuy.Text = "Cash"
        f.Button3.PerformClick()
        Assert.Empty(Screen.Said)
    End Sub

    <Fact>
    Public Sub CashReceiptsOfThePeriodListed()
        Screen.Fresh()
        ' The Cash ledger's Lid names its transaction table, L followed by the id.
        Dim cash = Screen.Rows("select Lid from Ledger where Lname='Cash'")(0)(0)
        Dim row = "insert into L" & cash & " values(?,?,?,?,?,?,?,'')"
        Screen.Execute(row, 1, "05-01-2026", "Dr", "Ravi", "Receipt", 300, 0)
        Screen.Execute(row, 2, "07-01-2026", "Cr", "Mohan", "Payment", 0, 200)
        Screen.Execute(row, 3, "10-02-2026", "Dr", "Mohan", "Receipt", 700, 0)
        Screen.Execute(row, 4, "15-01-2026", "Dr", "Mohan", "Receipt", 150, 0)
        Dim f As New SaleOthers
        f.Show()
        f.Button8.Visible = True ' the designer hides it and nothing shows it
        f.dp1.Value = New Date(2026, 1, 1)
        f.dp2.Value = New Date(2026, 1, 31)
        ' Only Dr receipts inside the period count: entries 1 and 4 give 300+150=450. The Cr
        ' payment and the receipt past dp2 are left out.
        f.Button8.PerformClick()
        Assert.Equal({"2", "450"}, {f.co.Text, f.totB.Text})
        ' Grid column 3 holds the particular, and the two rows follow entry number order.
        Assert.Equal({"Ravi", "Mohan"}, {f.dg1(3, 0).Value.ToString, f.dg1(3, 1).Value.ToString})
    End Sub

    <Fact>
    Public Sub ChosenBankGivesTheMemoLedgerAccountAndBalances()
        Screen.Fresh()
        Screen.Execute("insert into BankMaster values(1,'Axis Bank A/c','Main','Axis','AX01','111','SB')")
        Screen.Execute("insert into BankMaster values(2,'State Bank','Town','State Bank','SB02','222','CA')")
        Screen.Ledger(5, "Axis Bank A/c", "Cash & Bank Balances", "01-01-2025", 1000, 0)
        Screen.Execute("insert into L5 values(1,'02-01-2026','Dr','Ravi','Receipt Journal',500,0,'')")
        Screen.Execute("insert into L5 values(2,'03-01-2026','Cr','Cash','Contra',0,200,'')")
        Screen.Ledger(6, "State Bank", "Cash & Bank Balances", "01-01-2025", 0, 0)
        Dim f As New SaleOthers
        f.Show()
        f.fAmt.Text = "250"
        ' Choosing a bank fills id, ledger name and account number from its BankMaster row and the
        ' balance from its ledger. bal adds fAmt to that balance; a ledger with nothing posted
        ' gives 0+250=250.
        f.toBan.SelectedIndex = 1
        Assert.Equal({"2", "State Bank", "222", "0", "250"}, {f.idno.Text, f.lna.Text, f.toAcno.Text, f.toBal.Text, f.bal.Text})
        ' The first bank's ledger has an opening debit of 1000 plus a debit of 500 less a credit
        ' of 200, giving 1300, and bal is 1300+250=1550.
        f.toBan.SelectedIndex = 0
        Assert.Equal({"1", "Axis Bank A/c", "111", "1300", "1550"}, {f.idno.Text, f.lna.Text, f.toAcno.Text, f.toBal.Text, f.bal.Text})
        f.fAmt.Text = "1000"
        ' Clicking bal recomputes it from the new fAmt: 1300+1000=2300.
        Raise(f.bal, "Click")
        Assert.Equal("2300", f.bal.Text)
        Assert.Empty(Screen.Said)
    End Sub

    <Fact>
    Public Sub OtherChargesFeedTheGrandAmount()
        Screen.Fresh()
        Memo(1, "10-01-2026", "Ravi", "Cash")
        Item(1, "Egg", "1", 100, 500)
        Item(1, "Egg", "2", 60, 300)
        Dim f As New SaleOthers
        f.Show()
        ' Choosing memo 1 loads its two lines, so totB is 500+300=800.
        f.cNo.Text = "1"
        Assert.Equal("800", f.totB.Text)
        ' Each other-charge box is added to totB to make fAmt, shown with two decimals:
        ' 800+100=900.00.
        f.OtherAmt1.Text = "100"
        Assert.Equal("900.00", f.fAmt.Text)
        ' A leading minus or plus is taken as the charge's sign: 800+100-30+5=875.00.
        f.OtherAmt2.Text = "-30"
        f.OtherAmt3.Text = "+5"
        Assert.Equal("875.00", f.fAmt.Text)
    End Sub

    <Fact>
    Public Sub LessRateGivesTheLessAndTheNet()
        Screen.Fresh()
        Dim f As New SaleOthers
        f.Show()
        f.amt.Text = "2000"
        ' less is lessRat percent of amt, 2000*5/100=100, and net is amt less that: 1900.00.
        f.lessRat.Text = "5"
        Assert.Equal({"100", "1900.00"}, {f.less.Text, f.net.Text})
        ' A non-numeric rate leaves both figures as they were.
        f.lessRat.Text = "x"
        Assert.Equal({"100", "1900.00"}, {f.less.Text, f.net.Text})
    End Sub

    <Fact>
    Public Sub BranFiguresFeedNet1AndUpdateBranWritesThem()
        Screen.Fresh()
        Screen.Execute("insert into Item values('Rice Bran','Qtl',2000)")
        Memo(1, "10-01-2026", "Ravi", "Cash", 700, 200)
        Item(1, "Rice Bran", "1", 100, 1000)
        Dim f As New SaleOthers
        f.Show()
        ' Loading the memo sets net1 from its stored premium less its stored FFA rebate:
        ' 700-200=500.
        f.cNo.Text = "1"
        Assert.Equal("500", f.net1.Text)
        f.comm.Text = "Rice Bran"
        Assert.True(f.PanBran.Visible)
        ' An FFA of 3 gives a rebate of 0, so net1 becomes 700-0=700.
        f.ffa.Text = "3"
        Assert.Equal({"0", "700"}, {f.ffaR.Text, f.net1.Text})
        f.UpdateBran.PerformClick()
        Assert.Equal("Successfully Bran Updated.", Screen.LastSaid())
        Dim m = Screen.Rows("select FFA,OilPrem,OilRebate,FFARebate from SaleMaster where Challan=1")(0)
        ' The row now holds FFA 3 and premium 700, and the stored rebate of 200 is replaced by 0.
        Assert.Equal({3.0, 700.0, 0.0, 0.0}, {CDbl(m(0)), CDbl(m(1)), CDbl(m(2)), CDbl(m(3))})
    End Sub

    <Fact>
    Public Sub DoubleClickedItemLineIsTheOneDeleted()
        Screen.Fresh()
        Memo(1, "10-01-2026", "Ravi", "Cash")
        Item(1, "Egg", "1", 100, 500, "White")
        Item(1, "Egg", "2", 60, 300, "Brown")
        Dim f As New SaleOthers
        f.Show()
        f.cNo.Text = "1"
        ' Row index 2 is past both data lines; the double-click fills nothing from a line, and
        ' TyNa shows 0.
        Raise(f.dg1, "CellDoubleClick", New DataGridViewCellEventArgs(3, 2)) ' the empty new-entry row
        Assert.Equal("0", f.TyNa.Text)
        ' Row 1 is the second line, and its commodity, shed, egg type, quantity and net fill the
        ' entry fields.
        Raise(f.dg1, "CellDoubleClick", New DataGridViewCellEventArgs(3, 1))
        Assert.Equal({"Egg", "2", "Brown", "60", "300"}, {f.comm.Text, f.TyNa.Text, f.tyg.Text, f.qt.Text, f.net.Text})
        ' Delete removes the line whose shed is in TyNa, so only shed 1 is left on the memo.
        f.delete_item.PerformClick()
        Assert.Equal({"1"}, Screen.Rows("select ShedNo from SaleItem where Challan=1").Cast(Of DataRow).Select(Function(x) x(0).ToString))
    End Sub

    <Fact>
    Public Sub OtherChargeLedgerOpensLedgerEntryForANewLedger()
        Screen.Fresh()
        Memo(1, "10-01-2026", "Ravi", "Cash")
        Dim f As New SaleOthers
        f.Show()
        f.cNo.Text = "1"
        ' Button5 opens a LedgerEntry form for a new ledger, with its update and remove buttons
        ' hidden.
        f.Button5.PerformClick()
        Dim l = Application.OpenForms.OfType(Of LedgerEntry)().Last()
        Assert.False(l.updat.Visible Or l.remov.Visible)
        ' Closing it keeps the form out of Application.OpenForms, which other tests search for the
        ' last LedgerEntry.
        l.Close()
    End Sub
End Class
