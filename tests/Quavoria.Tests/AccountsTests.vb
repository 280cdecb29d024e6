''' <summary>
''' Drives the ledger and bank-account screens as a user would. Each test starts with Screen.Fresh,
''' sets a form's controls and clicks its buttons with PerformClick, then checks the last message
''' through Screen.LastSaid and the stored rows through Screen.Rows. MakeLedger is the shared path
''' for saving one ledger through LedgerEntry. New ledgers are expected to number from 2, and the
''' checks show that saving ledger 3 makes a table L3 and removing it drops that table.
''' </summary>
Public Class AccountsTests
    ''' <summary>
    ''' The asset flag picks which radio is checked, and the tests read it back as Nature Asset with
    ''' the balance in OBDebit, or Liability with it in OBCredit.
    ''' </summary>
    Private Shared Sub MakeLedger(ByVal f As LedgerEntry, ByVal name As String, ByVal group As String, ByVal asset As Boolean, ByVal ob As String)
        f.leg.Text = name
        f.grp.Text = group
        If asset Then f.rAs.Checked = True Else f.rLi.Checked = True
        f.ob.Text = ob
        f.save.PerformClick()
    End Sub

    <Fact>
    Public Sub LedgerEntryMakesLedgersAndRefusesEmptyOrDuplicateNames()
        Screen.Fresh()
        Dim f As New LedgerEntry
        ' As the sale screen's "Create Buyer Ledger" opens it: named and grouped before it shows.
        f.rAs.Checked = True
        f.leg.Text = "Ravi Traders"
        f.grp.Text = "Sundry Debtors"
        f.updat.Visible = False
        f.remov.Visible = False
        f.Show()
        f.ob.Text = "1500"
        f.save.PerformClick()
        Assert.Equal("Successfully Saved.", Screen.LastSaid())
        MakeLedger(f, "Gopal Suppliers", "Sundry Creditors", False, "700")
        Assert.Equal("Successfully Saved.", Screen.LastSaid())
        ' The fresh data already holds ledger 1 (Cash, as BookTests uses it), so these ledgers get
        ' Lid 2 and 3.
        Dim a = Screen.Rows("select Lid, gname, Nature, OBDebit, OBCredit from Ledger where Lname=?", "Ravi Traders")(0)
        Assert.Equal({"2", "Sundry Debtors", "Asset", "1500", "0"}, a.ItemArray.Select(Function(x) x.ToString))
        Dim b = Screen.Rows("select Lid, gname, Nature, OBDebit, OBCredit from Ledger where Lname=?", "Gopal Suppliers")(0)
        Assert.Equal({"3", "Sundry Creditors", "Liability", "0", "700"}, b.ItemArray.Select(Function(x) x.ToString))
        ' Screen.Rows throws on a missing table, as the removal test shows, so a count of 0 means
        ' saving Gopal Suppliers made an empty L3; its 700 opening balance is kept only in Ledger.
        Assert.Equal(0, Screen.Rows("select * from L3").Count)

        MakeLedger(f, "Ravi Traders", "Sundry Debtors", True, "10")
        Assert.Equal("Ravi Traders Ledger Already Exists.", Screen.LastSaid())
        ' A name of two spaces counts as empty; neither refused save adds a row, leaving Cash plus
        ' the two ledgers.
        MakeLedger(f, "  ", "Sundry Debtors", True, "10")
        Assert.Equal("Empty Ledger Name.", Screen.LastSaid())
        Assert.Equal(3, Screen.Rows("select * from Ledger").Count)
    End Sub

    <Fact>
    Public Sub LedgerEntryUpdatesAndRemovesALedger()
        Screen.Fresh()
        Dim f As New LedgerEntry
        f.Show()
        MakeLedger(f, "Ravi Traders", "Sundry Debtors", True, "1500")
        MakeLedger(f, "Gopal Suppliers", "Sundry Creditors", False, "700")
        f.leg.Text = "Ravi Traders"
        f.addr.Text = "Station Road"
        ' Switching Ravi Traders to Liability puts the new 300 in OBCredit and sets OBDebit to 0.
        f.rLi.Checked = True
        f.ob.Text = "300"
        f.updat.PerformClick()
        Assert.Equal("Successfully Updated.", Screen.LastSaid())
        Dim a = Screen.Rows("select Address, Nature, OBDebit, OBCredit from Ledger where Lname=?", "Ravi Traders")(0)
        Assert.Equal({"Station Road", "Liability", "0", "300"}, a.ItemArray.Select(Function(x) x.ToString))

        f.leg.Text = "Gopal Suppliers"
        f.remov.PerformClick()
        Assert.Equal("Successfully Removed.", Screen.LastSaid())
        Assert.Equal(0, Screen.Rows("select * from Ledger where Lname=?", "Gopal Suppliers").Count)
        ' Removing ledger 3 also drops its table L3, so querying it now throws.
        Assert.ThrowsAny(Of Exception)(Function() Screen.Rows("select * from L3"))

        f.leg.Text = "Gopal Suppliers"
        f.updat.PerformClick()
        Assert.Equal("Gopal Suppliers Invalid Ledger. Create New Ledger.", Screen.LastSaid())
    End Sub

    <Fact>
    Public Sub LedgerEntryShowsAPeriodWithOpeningAndClosingBalance()
        Screen.Fresh()
        Dim f As New LedgerEntry
        f.Show()
        f.sdat.Value = New Date(2025, 4, 1)
        MakeLedger(f, "Ravi Traders", "Sundry Debtors", True, "1000")
        Screen.Execute("insert into L2 values(1,'05-04-2025','Dr','Cash','Journal',500,0,'')")
        Screen.Execute("insert into L2 values(2,'10-05-2025','Cr','Cash','Receipt',0,200,'')")
        Screen.Execute("insert into L2 values(3,'20-05-2025','Dr','Cash','Journal',100,0,'')")
        Screen.Execute("insert into L2 values(4,'02-06-2025','Cr','Cash','Receipt',0,900,'')")
        f.dp1.Value = New Date(2025, 5, 1)
        f.dp2.Value = New Date(2025, 5, 31)
        f.showB.PerformClick()
        ' Opening for 1 May is the 1000 Dr balance plus the 500 Dr of 5 April, 1500 Dr; May holds
        ' 200 Cr and 100 Dr, two rows, closing 1500 - 200 + 100 = 1400 Dr; the 2 June entry falls
        ' outside.
        Assert.Equal("1500.00 Dr", f.obal.Text)
        Assert.Equal(2, f.dg.Rows.Count)
        Assert.Equal("1400.00 Dr", f.cbal.Text)
    End Sub

    <Fact>
    Public Sub BankAccHandleAddsAndRemovesBankAccounts()
        Screen.Fresh()
        Dim f As New BankAccHandle
        f.Show()
        For Each b In {({"State Bank", "1001", "5000"}), ({"Union Bank", "2002", "0"})}
            f.bname.Text = b(0)
            f.acno.Text = b(1)
            f.ob.Text = b(2)
            f.save.PerformClick()
            Assert.Equal("Successfully Saved.", Screen.LastSaid())
        Next
        Dim banks = Screen.Rows("select b.BId, b.BName, b.AcNo, l.gname, l.OBDebit from BankMaster b, Ledger l where b.Lname=l.Lname order by b.BId")
        Assert.Equal(2, banks.Count)
        ' Bank 1 gets BId 1 and a ledger in Cash & Bank Balances holding its 5000 as OBDebit.
        Assert.Equal({"1", "State Bank", "1001", "Cash & Bank Balances", "5000"}, banks(0).ItemArray.Select(Function(x) x.ToString))
        Assert.Contains("Bank", Screen.Rows("select Lname from BankMaster where BId=2")(0)(0).ToString)
        Assert.Equal(2, f.lst.Items.Count)

        f.acno.Text = "1001"
        f.bname.Text = "State Bank"
        f.save.PerformClick()
        Assert.EndsWith("Ledger Already Exists.", Screen.LastSaid())
        f.acno.Text = ""
        f.save.PerformClick()
        ' An empty account number alone is refused; the count check shows neither refused save
        ' stored a bank.
        Assert.Equal("Empty Field Data.", Screen.LastSaid())
        Assert.Equal(2, Screen.Rows("select * from BankMaster").Count)

        f.lst.SelectedIndex = 0
        Dim gone As String = f.lst.Text
        f.remov.PerformClick()
        Assert.Equal("Successfully Removed.", Screen.LastSaid())
        ' Removal is checked in both BankMaster and Ledger by the name the list showed, and the
        ' list shrinks from 2 to 1.
        Assert.Equal(0, Screen.Rows("select * from BankMaster where Lname=?", gone).Count)
        Assert.Equal(0, Screen.Rows("select * from Ledger where Lname=?", gone).Count)
        Assert.Equal(1, f.lst.Items.Count)
    End Sub
End Class
