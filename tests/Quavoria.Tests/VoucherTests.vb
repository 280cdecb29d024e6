''' <summary>
''' Posts vouchers on the program's screens and checks the double entry each one leaves in the
''' ledgers' own L tables. Setup saves three ledgers and two banks on their screens, then clears
''' what was said. Each test fills a screen and clicks save. Book then lists a ledger's rows as "vNo
''' DrCr Particular vType Debit Credit". A voucher writes a Dr line in one ledger naming the other,
''' and the matching Cr line there, under one voucher number shared across all ledgers. Tests read
''' Cash by name though Setup never makes it, so a fresh file must already hold it.
''' </summary>
Public Class VoucherTests
    ''' <summary>
    ''' Bank ledger names as BankAccHandle saves them: "Bank-", the bank name, "-", the account
    ''' number.
    ''' </summary>
    Const SBI As String = "Bank-State Bank-1001"
    Const UBI As String = "Bank-Union Bank-2002"

    ''' <summary>A fresh file with three ledgers and two banks, made on their own screens.</summary>
    Private Shared Sub Setup()
        Screen.Fresh()
        Dim l As New LedgerEntry
        l.Show()
        For Each pr In {({"Ravi Traders", "Sundry Debtors"}), ({"Gopal Suppliers", "Sundry Creditors"}), ({"Office Rent", "Indirect Expenses"})}
            l.leg.Text = pr(0)
            l.grp.Text = pr(1)
            l.save.PerformClick()
        Next
        l.Close()
        Dim b As New BankAccHandle
        b.Show()
        For Each bk In {({"State Bank", "1001"}), ({"Union Bank", "2002"})}
            b.bname.Text = bk(0)
            b.acno.Text = bk(1)
            b.save.PerformClick()
        Next
        b.Close()
        Screen.Said.Clear()
    End Sub

    ''' <summary>A ledger's entries, one "vNo DrCr Particular vType Debit Credit" line each.</summary>
    Private Shared Function Book(ByVal ledger As String) As String()
        ' Finds the ledger's Lid by name. Taking row (0) throws when no such ledger exists. Real
        ' amounts print without decimals when whole, so 1000 reads "1000".
        Dim lid = Screen.Rows("select Lid from Ledger where Lname=?", ledger)(0)(0)
        Return Screen.Rows("select vNo, DrCr, Particular, vType, Debit, Credit from L" & lid & " order by vNo").Cast(Of DataRow)() _
            .Select(Function(row) String.Join(" ", row.ItemArray.Select(Function(x) x.ToString))).ToArray()
    End Function

    <Fact>
    Public Sub BankToBankTransferPostsContraVouchers()
        Setup()
        Dim f As New BankToBankTranfer
        f.Show()
        f.frBank.Text = SBI
        f.toBank.Text = UBI
        f.amt.Text = "1000"
        f.save.PerformClick()
        f.amt.Text = "250"
        f.save.PerformClick()
        ' The message carries the voucher number: 2 after the second save. Voucher gets one row
        ' per save.
        Assert.Equal("Successfully Saved. Voucher No. 2", Screen.LastSaid())
        Assert.Equal(2, Screen.Rows("select * from Voucher").Count)
        Assert.Equal({"1 Cr " & UBI & " Contra 0 1000", "2 Cr " & UBI & " Contra 0 250"}, Book(SBI))
        Assert.Equal({"1 Dr " & SBI & " Contra 1000 0", "2 Dr " & SBI & " Contra 250 0"}, Book(UBI))
    End Sub

    <Fact>
    Public Sub CashWithdrawlTakesCashOutOfABank()
        Setup()
        Dim f As New CashWithdrawl
        f.Show()
        f.frBank.Text = UBI
        f.amt.Text = "700"
        f.save.PerformClick()
        ' A withdrawal debits Cash naming the bank and credits the bank naming Cash, with type
        ' Contra.
        Assert.Equal({"1 Dr " & UBI & " Contra 700 0"}, Book("Cash"))
        Assert.Equal({"1 Cr Cash Contra 0 700"}, Book(UBI))
    End Sub

    <Fact>
    Public Sub BankDepositPutsCashIntoABank()
        Setup()
        Dim f As New BankDeposit
        ' These controls are hidden before Show, and the save then posts a cash deposit into the
        ' bank.
        f.rd22.Visible = False
        f.PanelBankFrom.Visible = False
        f.Show()
        f.toBank.Text = SBI
        f.amt.Text = "800"
        f.save.PerformClick()
        Assert.Equal({"1 Dr Cash Contra 800 0"}, Book(SBI))
        Assert.Equal({"1 Cr " & SBI & " Contra 0 800"}, Book("Cash"))
    End Sub

    <Fact>
    Public Sub BankDepositReceivesAPartysTransfer()
        Setup()
        Dim f As New BankDeposit
        ' With rd11 hidden and rd22 checked, the deposit comes from a party: type "Receipt
        ' Journal" between bank and party, and Cash gets nothing.
        f.rd11.Visible = False
        f.rd22.Checked = True
        f.Show()
        f.party.Text = "Ravi Traders"
        f.toBank.Text = UBI
        f.amt.Text = "600"
        f.save.PerformClick()
        Assert.Equal({"1 Dr Ravi Traders Receipt Journal 600 0"}, Book(UBI))
        Assert.Equal({"1 Cr " & UBI & " Receipt Journal 0 600"}, Book("Ravi Traders"))
        Assert.Empty(Book("Cash"))
    End Sub

    <Fact>
    Public Sub CashReceiveCreditsTheParty()
        Setup()
        Dim f As New CashReceive
        f.Show()
        f.party.Text = "Ravi Traders"
        f.amt.Text = "500"
        f.save.PerformClick()
        ' Cash receipt: Dr in Cash naming the party, Cr in the party naming Cash.
        Assert.Equal({"1 Dr Ravi Traders Receipt 500 0"}, Book("Cash"))
        Assert.Equal({"1 Cr Cash Receipt 0 500"}, Book("Ravi Traders"))
    End Sub

    <Fact>
    Public Sub PayToPartyPaysFromCashOrABank()
        Setup()
        Dim f As New PayToParty
        ' Load runs before Show with fields set after it, and the asserts after Show show those
        ' values survive.
        f.CommonExp_Load(Nothing, EventArgs.Empty)
        f.Text = "Payment To Party"
        f.ti.Text = "Payment To Party"
        f.lna.Text = ""
        f.lnagrp.Text = "Sundry Creditors"
        f.rd33.Visible = False
        f.Show()
        Assert.Equal("Sundry Creditors", f.lnagrp.Text)
        Assert.Equal("Payment To Party", f.ti.Text)
        f.lna.Text = "Gopal Suppliers"
        f.amt.Text = "300"
        f.save.PerformClick()
        ' The second payment comes from the bank. Cash holds only voucher 1 and the bank only
        ' voucher 2, since the numbering is shared.
        f.rd22.Checked = True
        f.bank.Text = SBI
        f.amt.Text = "200"
        f.save.PerformClick()
        Assert.Equal({"1 Dr Cash Payment 300 0", "2 Dr " & SBI & " Payment 200 0"}, Book("Gopal Suppliers"))
        Assert.Equal({"1 Cr Gopal Suppliers Payment 0 300"}, Book("Cash"))
        Assert.Equal({"2 Cr Gopal Suppliers Payment 0 200"}, Book(SBI))
    End Sub

    <Fact>
    Public Sub ExpensesPaysAndReceivesForAnExpenseLedger()
        Setup()
        Dim f As New ReceivePayment
        f.Show()
        ' The screen opens on the expense group. A plain save pays out (Dr, Payment). With rd33
        ' checked, a save receives money (Cr, Receipt).
        Assert.Equal("Indirect Expenses", f.lnagrp.Text)
        f.lna.Text = "Office Rent"
        f.amt.Text = "1200"
        f.save.PerformClick()
        f.rd33.Checked = True
        f.amt.Text = "100"
        f.save.PerformClick()
        Assert.Equal({"1 Dr Cash Payment 1200 0", "2 Cr Cash Receipt 0 100"}, Book("Office Rent"))
    End Sub

    <Fact>
    Public Sub DebitCreditPostsAJournal()
        Setup()
        Dim f As New DebitCredit
        f.Show()
        f.drL.Text = "Gopal Suppliers"
        f.crL.Text = "Office Rent"
        f.amt.Text = "450"
        f.save.PerformClick()
        ' A journal puts the credited ledger in the debited ledger's book and the debited ledger
        ' in the credited one's.
        Assert.Equal({"1 Dr Office Rent Journal 450 0"}, Book("Gopal Suppliers"))
        Assert.Equal({"1 Cr Gopal Suppliers Journal 0 450"}, Book("Office Rent"))
    End Sub

    <Fact>
    Public Sub AVoucherIsRefusedForABadAmountOrLedger()
        Setup()
        Dim f As New DebitCredit
        f.Show()
        f.drL.Text = "Ravi Traders"
        f.crL.Text = "Cash"
        ' An empty amount and 0 are both refused. An unknown ledger is refused with its name at
        ' the front of the message, and no voucher or book row is written.
        For Each a In {"", "0"}
            f.amt.Text = a
            f.save.PerformClick()
            Assert.Equal("Invalid Amount.", Screen.LastSaid())
        Next
        f.amt.Text = "100"
        f.crL.Text = "Nobody"
        f.save.PerformClick()
        Assert.Equal("Nobody Invalid Ledger. Create New Ledger.", Screen.LastSaid())
        Assert.Equal(0, Screen.Rows("select * from Voucher").Count)
        Assert.Empty(Book("Ravi Traders"))
    End Sub

    <Fact>
    Public Sub PartyReceiptsShowInTheSaleScreensPartyBalance()
        Setup()
        Dim today As String = Date.Today.ToString("dd-MM-yyyy")
        ' A sale row dated today ties the party to the sale screen. The date range then spans
        ' yesterday to tomorrow, so it includes today.
        Screen.Execute("insert into SaleMaster values(1,?,'Ravi Traders','','','',0,0,0,'','Ravi Traders','',0,0,0,0,0,'',0,'',0)", today)
        Dim c As New CashReceive
        c.Show()
        c.party.Text = "Ravi Traders"
        c.amt.Text = "500"
        c.save.PerformClick()
        Dim d As New BankDeposit
        d.rd11.Visible = False
        d.rd22.Checked = True
        d.Show()
        d.party.Text = "Ravi Traders"
        d.toBank.Text = SBI
        d.amt.Text = "600"
        d.save.PerformClick()
        Dim s As New SaleOthers
        s.Show()
        s.dp1.Value = Date.Today.AddDays(-1)
        s.dp2.Value = Date.Today.AddDays(1)
        s.Button11.PerformClick()
        Dim row = Screen.Rows("select CashReceive, BankReceive, CB from LedgerBalTem where LedgerName='Ravi Traders'")(0)
        ' Button11 fills LedgerBalTem. With no sale amount, CB comes out as 0 − 500 − 600 = −1100.
        Assert.Equal({"500", "600", "-1100"}, row.ItemArray.Select(Function(x) x.ToString))
    End Sub
End Class
