' The egg sale screen (SaleOthers). Memos are written here as rows (the memo's own save sits
' behind the expiry check); everything after that runs through the screen.
Public Class SaleTests
    ''' <summary>Cash (1, from the schema) and the buyer Ravi Traders (2) with their L tables, a
    ''' bank, three commodities; memo 1 a cash sale to Walk-in (no ledger), memo 2 a credit sale
    ''' to Ravi.</summary>
    Private Shared Sub Setup()
        Screen.Fresh()
        Screen.Ledger(2, "Ravi Traders", "Sundry Debtors", "01-04-2025", 1000, 0, "Main Road")
        Screen.Execute("insert into BankMaster values(7,'State Bank Ledger','Town','State Bank','SB01','1234','SB')")
        Screen.Execute("insert into Item values('Egg','Pcs',5)")
        Screen.Execute("insert into Item values('Rice Bran','Qtl',20)")
        Screen.Execute("insert into Item values('Paddy','Qtl',18)")
        ' The memo net amounts match their lines: 200*5+100*5=1500 here, and 600*5=3000 for memo
        ' 2.
        Memo(1, "10-01-2026", "Walk-in", "Cash", 1, 1500)
        Line(1, "Egg", "S1", 200, 5)
        Line(1, "Egg", "S2", 100, 5)
        Memo(2, "20-01-2026", "Ravi Traders", "Ravi Traders", 2, 3000)
        Line(2, "Egg", "S1", 600, 5)
    End Sub

    ''' <summary>
    ''' Writes the memo row, with the same vehicle OD-02-1234 on every memo. It also writes a
    ''' Voucher row with the memo's voucher number and date, which a memo delete is expected to
    ''' remove.
    ''' </summary>
    Private Shared Sub Memo(no As Integer, day As String, buyer As String, ledger As String, vno As Integer, net As Double)
        Screen.Execute("insert into SaleMaster values(?,?,?,'Town','OD-02-1234','Raju',?,0,?,'',?,'',0,0,0,0,0,'',0,'',0)", no, day, buyer, vno, net, ledger)
        Screen.Execute("insert into Voucher values(?,?)", vno, day)
    End Sub

    ''' <summary>
    ''' Amount and net both equal qty*rate; every line has unit Pcs and egg type White.
    ''' </summary>
    Private Shared Sub Line(no As Integer, commodity As String, shed As String, qty As Double, rate As Double)
        Screen.Execute("insert into SaleItem values(?,?,1,?,?,?,?,0,?,0,0,?,'Pcs','White')", no, commodity, qty, qty, rate, qty * rate, shed, qty * rate)
    End Sub

    Private Shared Function Open(memo As Integer) As SaleOthers
        Dim f As New SaleOthers
        f.Show()
        ' Selecting the number in cNo loads that memo into the screen, which the callers then read
        ' back.
        f.cNo.SelectedItem = memo.ToString()
        Return f
    End Function

    Private Shared Function Words(s As String) As String
        ' Collapses runs of spaces so the amount in words compares equal whatever padding sits
        ' between the words.
        Return String.Join(" ", s.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    <Fact>
    Public Sub SavingAMemoDatedPastTheExpiryEndsTheProgram()
        ' Runs the program through Driver. The memo save there hits the expiry check, and its
        ' message is the only one shown.
        Assert.Equal({"Software Has Been Expired. Renew Immediately. OK"}, Driver.Run("sale"))
    End Sub

    <Fact>
    Public Sub OpeningListsMemosAndChoosingOneFillsTheScreen()
        Setup()
        Dim f As New SaleOthers
        f.Show()
        ' With memos 1 and 2 saved, cNo shows the next number, 3, while its list holds only the
        ' saved ones.
        Assert.Equal("3", f.cNo.Text)
        Assert.Equal({"1", "2"}, f.cNo.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray())
        ' Paddy, the third item, is not offered in comm.
        Assert.Equal({"Egg", "Rice Bran"}, f.comm.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray())
        ' toBan lists the bank name and idno the bank id from the BankMaster row.
        Assert.Equal("State Bank", f.toBan.Items(0).ToString())
        Assert.Equal("7", f.idno.Items(0).ToString())

        f.upMemo.PerformClick()   ' memo 3 is not in the list yet: the first memo
        Assert.Equal("Walk-in", f.cBuy.Text)
        Assert.Equal("Cash", f.lna.Text)
        ' The cash memo checks rd11; the credit memo below checks rd33.
        Assert.True(f.rd11.Checked)
        ' co counts the memo's lines, and totB and fAmt both show 1000+500=1500.
        Assert.Equal("2", f.co.Text)
        Assert.Equal("1500", f.totB.Text)
        Assert.Equal("1500", f.fAmt.Text)
        f.upMemo.PerformClick()
        Assert.Equal("Ravi Traders", f.cBuy.Text)
        Assert.True(f.rd33.Checked)
        Assert.Equal("1", f.co.Text)
        f.upMemo.PerformClick()   ' already the last
        Assert.Equal("2", f.cNo.Text)
        ' downMemo steps back to memo 1.
        f.downMemo.PerformClick()
        Assert.Equal("Walk-in", f.cBuy.Text)

        ' Clicking fills the buyer list, here with each memo's buyer once.
        Raise(f.cBuy, "Click")
        Assert.Equal({"Ravi Traders", "Walk-in"}, f.cBuy.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray())
        ' A buyer with a ledger gets its address; a buyer without one raises a message and clears
        ' the address.
        f.cBuy.SelectedItem = "Ravi Traders"
        Assert.Equal("Main Road", f.cAdd.Text)
        f.cBuy.SelectedItem = "Walk-in"
        Assert.Equal("Invalid Buyer Data. Create its Ledger.", Screen.LastSaid())
        Assert.Equal("", f.cAdd.Text)

        Raise(f.comm, "Click")
        ' Choosing a commodity fills its unit and rate from its Item row (Qtl, 20), and the CGST
        ' rate shows 5.
        f.comm.SelectedItem = "Rice Bran"
        Assert.Equal("Qtl", f.uni.Text)
        Assert.Equal("20", f.rat.Text)
        Assert.Equal("5", f.CGSTrat.Text)
        ' Clicking fills the vehicle list from the memos.
        Raise(f.tno, "Click")
        Assert.Equal("OD-02-1234", f.tno.Items(0).ToString())

        ' rd33 clears the ledger name, and rd11 puts Cash back.
        f.rd33.PerformClick()
        Assert.Equal("", f.lna.Text)
        f.rd11.PerformClick()
        Assert.Equal("Cash", f.lna.Text)
    End Sub

    <Fact>
    Public Sub ItemFiguresFollowQuantityRateTaxAndBran()
        Setup()
        Dim f = Open(1)
        f.bag.Text = "10"
        f.ckg.Text = "40"
        ' Leaving ckg sets qt to bag times ckg: 10*40=400.
        Raise(f.ckg, "Leave")
        Assert.Equal("400", f.qt.Text)
        f.rat.Text = "5"
        ' amt is qt*rat: 400*5=2000.00.
        Raise(f.rat, "Leave")
        Assert.Equal("2000.00", f.amt.Text)
        f.CGSTrat.Text = "5"
        ' CGSTamt is 5% of 2000=100, and net is 2000+100=2100.00.
        Raise(f.CGSTrat, "Leave")
        Assert.Equal("100", f.CGSTamt.Text)
        Assert.Equal("2100.00", f.net.Text)
        ' bran: 40 tons at 5, oil 24.15% gives a premium of 100; FFA 5.5% a rebate of 1.5% of 2000
        f.foil.Text = "24.65"
        Assert.Equal("24.150", f.oil.Text)
        Assert.Equal("100", f.oilP.Text)
        Assert.Equal("2200.00", f.net.Text)
        ' net1 is premium less rebate, 100-30=70, so net becomes 2100+70=2170.00.
        f.ffa.Text = "5.5"
        Assert.Equal("30", f.ffaR.Text)
        Assert.Equal("70", f.net1.Text)
        Assert.Equal("2170.00", f.net.Text)
        ' the memo's total with the other charge
        f.OtherAmt1.Text = "50"
        Raise(f.fAmt, "Click")
        Assert.Equal("1550.00", f.fAmt.Text)

        ' A non-numeric bag weight raises the input-error message.
        f.ckg.Text = "forty"
        Raise(f.ckg, "Leave")
        Assert.Equal("Wrond Data Input.", Screen.LastSaid())
    End Sub

    <Fact>
    Public Sub ItemLinesAreSavedRefusedAndDeleted()
        Setup()
        Dim f = Open(2)
        Assert.Equal("Ravi Traders", f.lna.Text)
        ' The loop saves two new lines of 100 at 6 on sheds S2 and S3. After each save TyNa is
        ' cleared for the next entry.
        f.comm.Text = "Egg" : f.uni.Text = "Pcs" : f.tyg.Text = "Brown"
        For Each shed In {"S2", "S3"}
            f.TyNa.Text = shed : f.qt.Text = "100" : f.rat.Text = "6" : f.amt.Text = "600" : f.net.Text = "600"
            f.bsave_1.PerformClick()
            Assert.Equal("Successfully Saved Data.", Screen.LastSaid())
            Assert.Equal("", f.TyNa.Text)
        Next
        ' Memo 2 now has three lines totalling 3000+600+600=4200.
        Assert.Equal("3", f.co.Text)
        Assert.Equal("4200", f.totB.Text)
        ' The saved line keeps the typed total quantity, rate, amount, net, unit and egg type.
        Dim row = Screen.Rows("select Qty,TotalQty,Rate,Amount,NetAmt,Unit,EggType from SaleItem where Challan=2 and ShedNo='S3'")(0)
        Assert.Equal({"210", "100", "6", "600", "600", "Pcs", "Brown"}, row.ItemArray.Select(Function(x) x.ToString()).ToArray())

        ' A blank shed is refused as empty data.
        f.TyNa.Text = ""
        f.bsave_1.PerformClick()
        Assert.Equal("Empty Data.", Screen.LastSaid())
        ' A zero quantity is refused.
        f.TyNa.Text = "S4" : f.qt.Text = "0"
        f.bsave_1.PerformClick()
        Assert.Equal("Quanty Error..", Screen.LastSaid())
        ' A shed already on this memo is refused, and the memo still has three lines.
        f.TyNa.Text = "S2" : f.qt.Text = "100"
        f.bsave_1.PerformClick()
        Assert.StartsWith("Shed Already Used.", Screen.LastSaid())
        Assert.Equal(3, Screen.Rows("select * from SaleItem where Challan=2").Count)

        Screen.Ledger(3, "Egg", "Sales", "01-04-2025", 0, 0)   ' a ledger of the commodity with the memo's voucher
        Screen.Execute("insert into L3 values(2,'20-01-2026','Cr','Ravi Traders','Sale Journal M.No-2',0,3000,'')")
        f.TyNa.Text = "S9"   ' no such shed: nothing is deleted
        f.delete_item.PerformClick()
        ' The commodity ledger's entry is untouched when no line matched.
        Assert.Equal(1, Screen.Rows("select * from L3").Count)
        f.TyNa.Text = "S2"
        ' Deleting shed S2 removes that line and co drops to 2; no message starting with Improper
        ' appears.
        f.delete_item.PerformClick()
        Assert.Equal(0, Screen.Rows("select * from SaleItem where Challan=2 and ShedNo='S2'").Count)
        Assert.Equal("2", f.co.Text)
        Assert.DoesNotContain(Screen.Said, Function(s) s.StartsWith("Improper"))
    End Sub

    <Fact>
    Public Sub UpdatingAndFinalizingACashMemoPostsToCashOnce()
        Setup()
        ' Seeds bank details and FFA that the screen does not show, so the update can be seen to
        ' keep them.
        Screen.Execute("update SaleMaster set BankDetails='CHQ 12',FFA=3 where Challan=1")
        Dim f = Open(1)
        f.tno.Text = "OD-05-9999"
        ' updat writes the new vehicle while the net amount, bank details and FFA stay as stored.
        f.updat.PerformClick()
        Assert.Equal("Successfully Commodity Updated.", Screen.LastSaid())
        Dim u = Screen.Rows("select Vehicle,NetAmount,BankDetails,FFA from SaleMaster where Challan=1")(0)
        Assert.Equal({"OD-05-9999", "1500", "CHQ 12", "3"}, u.ItemArray.Select(Function(x) x.ToString()).ToArray())

        ' Finalizing a cash memo posts one debit of the memo's 1500 to the Cash ledger L1, with
        ' the buyer as particular.
        f.finalS.PerformClick()
        Assert.Equal("Successfully Ledger Saved.", Screen.LastSaid())
        Dim cash = Screen.Rows("select vNo,Particular,Debit,Credit from L1")
        Assert.Equal({"1", "Walk-in", "1500", "0"}, cash(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
        ' a second finalize with an extra charge updates the same entry
        f.OtherAmt1.Text = "100" : f.OtherLess1.Text = "Loading"
        ' The second finalize leaves one L1 row with debit 1500+100=1600. The memo row gets the
        ' charge, its description, the new net and the Cash ledger.
        f.finalS.PerformClick()
        cash = Screen.Rows("select Debit from L1")
        Assert.Equal(1, cash.Count)
        Assert.Equal(1600.0, CDbl(cash(0)(0)))
        Dim m = Screen.Rows("select OtherChargeAmt,NetAmount,OtherCharge,Ledger from SaleMaster where Challan=1")(0)
        Assert.Equal({"100", "1600", "Loading", "Cash"}, m.ItemArray.Select(Function(x) x.ToString()).ToArray())

        f.cNo.Text = "9" : f.cBuy.Text = "Walk-in"   ' a memo not saved: nothing to update
        f.updat.PerformClick()
        Assert.Equal("Invalid Challan Code.", Screen.LastSaid())
        ' The update creates no memo row.
        Assert.Equal(0, Screen.Rows("select * from SaleMaster where Challan=9").Count)
    End Sub

    <Fact>
    Public Sub FinalizingACreditMemoPostsToTheBuyersLedger()
        Setup()
        Memo(3, "25-01-2026", "Ghost", "Ghost", 3, 0)
        Line(3, "Egg", "S1", 10, 5)
        Dim f = Open(2)
        ' Finalizing the credit memo posts its 3000 as a debit to the buyer's ledger L2, with
        ' voucher type Sale Journal M.No-2.
        f.finalS.PerformClick()
        Assert.Equal("Successfully Ledger Saved.", Screen.LastSaid())
        Dim r = Screen.Rows("select vNo,vType,Debit,Credit from L2")(0)
        Assert.Equal({"2", "Sale Journal M.No-2", "3000", "0"}, r.ItemArray.Select(Function(x) x.ToString()).ToArray())

        f.cNo.SelectedItem = "3"   ' a credit buyer with no ledger
        f.finalS.PerformClick()
        Assert.Equal("Ghost Invalid Ledger. Create New Ledger.", Screen.LastSaid())
        ' The refused finalize adds nothing to L2.
        Assert.Equal(1, Screen.Rows("select * from L2").Count)
    End Sub

    <Fact>
    Public Sub DeletingAMemoRemovesItsItemsLedgerRowsAndVoucher()
        Setup()
        Dim f = Open(1)
        ' Finalizing first puts a Cash ledger row in place for the delete to remove.
        f.finalS.PerformClick()
        ' Screen.Answer is the reply to the delete's confirmation; No leaves the memo in place.
        Screen.Answer = DialogResult.No
        f.cDELETE.PerformClick()
        Assert.Equal(1, Screen.Rows("select * from SaleMaster where Challan=1").Count)
        Screen.Answer = DialogResult.Yes
        f.cDELETE.PerformClick()
        Assert.Equal("Successfully Delete Challan.", Screen.LastSaid())
        Assert.Equal(0, Screen.Rows("select * from SaleMaster where Challan=1").Count)
        Assert.Equal(0, Screen.Rows("select * from SaleItem where Challan=1").Count)
        Assert.Equal(0, Screen.Rows("select * from L1").Count)
        Assert.Equal(0, Screen.Rows("select * from Voucher where vNo=1").Count)
        ' The other memo's line survives.
        Assert.Equal(1, Screen.Rows("select * from SaleItem where Challan=2").Count)
    End Sub

    <Fact>
    Public Sub PrintFillsSalePrintWithTheAmountInWords()
        Setup()
        Screen.Execute("update SaleMaster set NetAmount=12345 where Challan=1")
        Dim f = Open(1)
        ' Print writes one SalePrint row per line of the memo, with the net amount in words in
        ' OtherCharge3.
        f.print.PerformClick()
        Dim rows = Screen.Rows("select Challan,Buyer,ShedNo,OtherCharge3 from SalePrint order by ShedNo")
        Assert.Equal(2, rows.Count)
        Assert.Equal("S2", rows(1)(2))
        Assert.Equal("Twelve Thousand Three Hundred Forty Five Only.", Words(rows(0)(3)))
        ' A RepotPRINT form opens titled salebill, showing both rows.
        Dim v = Application.OpenForms.OfType(Of RepotPRINT)().Last()
        Assert.Equal("salebill", v.Text)
        Assert.Equal(2, v.crv.Grid.Rows.Count)

        ' Here the words come from fAmt. Grouping is in lacs and crores, a fraction is dropped
        ' (70.4 gives Seventy), zero gives only Only., and 20000101 gives Two Crore and One
        ' Hundred One.
        For Each c In {"0=Only.", "10=Ten Only.", "19=Nineteen Only.", "70.4=Seventy Only.", "100000=One Lac Only.",
                       "1234567=Twelve Lac Thirty Four Thousand Five Hundred Sixty Seven Only.", "20000101=Two Crore One Hundred One Only."}
            f.fAmt.Text = c.Split("="c)(0)
            f.print.PerformClick()
            Assert.Equal(c.Split("="c)(1), Words(Screen.Rows("select OtherCharge3 from SalePrint")(0)(0)))
        Next
    End Sub

    <Fact>
    Public Sub ReportsListItemsWithCountAndTotals()
        Setup()
        Memo(3, "05-02-2026", "Ravi Traders", "Ravi Traders", 3, 400)
        Line(3, "Rice Bran", "B1", 20, 20)
        Dim f As New SaleOthers
        f.Show()
        ' All memos: four lines, quantity 200+100+600+20=920 and amount 1000+500+3000+400=4900.
        Raise(f.Button2, "Click")   ' all memos
        Assert.Equal({"4", "920", "4900"}, {f.co.Text, f.totQ.Text, f.totB.Text})
        f.dp1.Value = New Date(2026, 1, 1) : f.dp2.Value = New Date(2026, 1, 31)
        ' Memo 3 lies past dp2, so its line drops out: three lines, 900 and 4500.
        f.totPeri.PerformClick()
        Assert.Equal({"3", "900", "4500"}, {f.co.Text, f.totQ.Text, f.totB.Text})
        f.dp2.Value = New Date(2026, 2, 28)
        f.cBuy.Text = "Ravi Traders"
        ' The credit buyer's lines up to the new dp2 are memo 2 and memo 3: 600+20=620 and
        ' 3000+400=3400.
        f.totSeller.PerformClick()
        Assert.Equal({"2", "620", "3400"}, {f.co.Text, f.totQ.Text, f.totB.Text})
        f.comm1.Text = "Rice Bran"
        ' Only the Rice Bran line: 1 line, 20, 400.
        Raise(f.totType, "Click")
        Assert.Equal({"1", "20", "400"}, {f.co.Text, f.totQ.Text, f.totB.Text})
    End Sub

    <Fact>
    Public Sub PartyBalanceAddsOpeningSalesAndReceipts()
        Setup()
        ' Two entries before dp1 feed the opening balance; the three inside the period are a sale,
        ' a cash receipt and a bank receipt.
        Screen.Execute("insert into L2 values(11,'15-12-2025','Cr','Egg','Sale Journal M.No-0',500,0,'')")
        Screen.Execute("insert into L2 values(12,'20-12-2025','Dr','Cash','Receipt',0,200,'')")
        Screen.Execute("insert into L2 values(2,'20-01-2026','Cr','Egg','Sale Journal M.No-2',3000,0,'')")
        Screen.Execute("insert into L2 values(13,'22-01-2026','Dr','Cash','Receipt',0,400,'')")
        Screen.Execute("insert into L2 values(14,'25-01-2026','Dr','State Bank Ledger','Receipt Journal',0,600,'')")
        Dim f As New SaleOthers
        f.Show()
        f.dp1.Value = New Date(2026, 1, 1) : f.dp2.Value = New Date(2026, 1, 31)
        ' OB is 1000+500-200=1300, sale 3000, receipts 400 from Cash and 600 from the bank ledger
        ' (1000 in all), and CB is 1300+3000-1000=3300.
        f.Button11.PerformClick()
        Dim r = Screen.Rows("select LedgerName,OB,SaleAmount,CashReceive,BankReceive,TotalReceive,CB,Period from LedgerBalTem")
        Assert.Equal(1, r.Count)
        Assert.Equal({"Ravi Traders", "1300", "3000", "400", "600", "1000", "3300", "01-01-2026 To 31-01-2026"}, r(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
        Assert.Equal("1", f.co.Text)
        Dim total = f.dg1.Rows(f.dg1.Rows.Count - 2)   ' above the new-entry row
        ' The total row sums the OB and CB columns over the one ledger listed.
        Assert.Equal({"TOTAL =", "1300", "3300"}, {total.Cells(0).Value.ToString().Trim(), total.Cells(2).Value.ToString(), total.Cells(7).Value.ToString()})
        Assert.Empty(Screen.Said)

        ' a comma decimal separator and an opening balance with a fraction
        Screen.Execute("update Ledger set OBDebit=1000.5 where Lid=2")
        Dim here = Threading.Thread.CurrentThread.CurrentCulture
        Dim comma = CType(here.Clone(), Globalization.CultureInfo)
        comma.NumberFormat.NumberDecimalSeparator = "," : comma.NumberFormat.NumberGroupSeparator = "."
        ' The Finally puts the thread culture back even if the click throws, so later tests run
        ' under the usual culture.
        Threading.Thread.CurrentThread.CurrentCulture = comma
        Try
            f.Button11.PerformClick()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = here
        End Try
        r = Screen.Rows("select LedgerName,OB,SaleAmount,CB from LedgerBalTem")
        ' The fraction survives the comma culture: OB 1000.5+500-200=1300.5 and CB
        ' 1300.5+3000-1000=3300.5.
        Assert.Equal({"Ravi Traders", "1300.5", "3000", "3300.5"}, r(0).ItemArray.Select(Function(x) x.ToString()).ToArray())
        Assert.Empty(Screen.Said)
    End Sub

    <Fact>
    Public Sub ExportWritesTheGridAndSumShowsSelectedCells()
        Setup()
        Dim f As New SaleOthers
        f.Show()
        Raise(f.Button2, "Click")
        Dim folder = AppDomain.CurrentDomain.BaseDirectory   ' the program's folder, where excel.Exe stands
        Dim here = Environment.CurrentDirectory
        ' The export runs with the program folder as current directory, and the Finally restores
        ' the previous one.
        Environment.CurrentDirectory = folder
        Try
            Assert.Null(Record.Exception(Sub() f.exp_excel.PerformClick()))
        Finally
            Environment.CurrentDirectory = here
        End Try
        Assert.Equal("You can find the file report.xls", Screen.LastSaid())
        ' report.xls is tab-separated text: one header line plus one line per grid row of all
        ' memos, three in all.
        Dim lines = IO.File.ReadAllLines(IO.Path.Combine(folder, "report.xls"))
        Assert.Equal(4, lines.Length)
        Assert.StartsWith("Challan" & vbTab & "Commodity" & vbTab, lines(0))
        ' The last column of each exported line is the buyer.
        Assert.Equal("Walk-in", lines(1).Split(vbTab(0)).Last())

        f.dg1.ClearSelection()
        ' Column 11 of the first two rows holds memo 1's two line amounts, 1000+500=1500, which
        ' the Sum_Display form shows.
        f.dg1(11, 0).Selected = True
        f.dg1(11, 1).Selected = True
        f.dgSum.PerformClick()
        Assert.Equal("No of cells selected=2", Screen.LastSaid())
        Dim s = Application.OpenForms.OfType(Of Sum_Display)().Last()
        Assert.EndsWith("Total:(2) = 1500", s.t1.Text)
    End Sub

    <Fact>
    Public Sub LedgerAndCommodityButtonsOpenTheirScreens()
        Setup()
        Dim f = Open(1)
        f.cBuy.Text = "New Buyer"
        ' creaSunCr opens a LedgerEntry prefilled with the typed buyer, the Sundry Debtors group
        ' and rAs checked, with update and remove hidden.
        f.creaSunCr.PerformClick()
        Dim l = Application.OpenForms.OfType(Of LedgerEntry)().Last()
        Assert.Equal({"New Buyer", "Sundry Debtors"}, {l.leg.Text, l.grp.Text})
        Assert.True(l.rAs.Checked)
        Assert.False(l.updat.Visible Or l.remov.Visible)
        ' Button4 opens the Add_Item form.
        f.Button4.PerformClick()
        Assert.NotEmpty(Application.OpenForms.OfType(Of Add_Item)())
    End Sub
End Class
