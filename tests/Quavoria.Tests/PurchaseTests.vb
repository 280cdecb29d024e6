' Receiving items: Purchase (Receive Item), Edit (Item Price Edit), Inword_Report (Receive Report)
' and the inward print.
Public Class PurchaseTests
    ''' <summary>Opens a list the screen fills on click and picks the entry shown as text.</summary>
    Private Shared Sub Pick(ByVal c As ComboBox, ByVal text As String, Optional ByVal fill As Boolean = True)
        ' Lists that load on click are clicked first. The ino list is already filled, so callers
        ' pass False. FindStringExact gives -1 for a missing entry, which clears the selection.
        If fill Then Raise(c, "Click")
        c.SelectedIndex = c.FindStringExact(text)
    End Sub

    Private Shared Sub DoubleClick(ByVal g As DataGridView, ByVal row As Integer, ByVal col As Integer)
        ' DataGridViewCellEventArgs takes the column first, so row and col are swapped here.
        Raise(g, "CellDoubleClick", New DataGridViewCellEventArgs(col, row))
    End Sub

    ''' <summary>An inward written straight to the data, with lines of (item, quantity, rate).</summary>
    Private Shared Sub Inward(ByVal id As Integer, ByVal dated As String, ByVal supplier As String, ByVal status As String, ByVal ParamArray lines() As Object)
        ' Only the id, date, supplier, an address made from the supplier, and the approve status
        ' vary; the other columns are fixed. No stock is changed.
        Screen.Execute("insert into Purchase_Master values(?,?,?,?,'*','01-03-2026','*','01-03-2026','NA',?,'01-01-2013','*','*','*')", id, dated, supplier, supplier & " Road", status)
        ' The lines come in threes. The amount is quantity times rate, multiplied at run time from
        ' the boxed values, and the unit is always Kg.
        For n = 0 To lines.Length - 1 Step 3
            Screen.Execute("insert into Purchase_Item values(?,?,'Kg',?,?,?,'')", id, lines(n), lines(n + 1), lines(n + 2), lines(n + 1) * lines(n + 2))
        Next
    End Sub

    Private Shared Function StockOf(ByVal item As String) As Double
        Return Screen.Rows("select Quantity from Stock where Item_Name=?", item)(0)(0)
    End Function

    <Fact>
    Public Sub SavesANewInwardAndRefusesAUsedNumber()
        Screen.Fresh()
        Dim f As New Purchase
        f.Show()
        ' An empty Purchase_Master gives inward number 1.
        Assert.Equal("1", f.ino.Text)
        f.sna.Text = "Sen Traders"
        f.sadd.Text = "Station Road"
        ' Saving the master opens the item tab. Challan_No is stored as "*" and approve as "no".
        f.Button1.PerformClick()
        Assert.Equal("Master Data Saved.", Screen.LastSaid())
        Assert.True(f.tab1.Enabled)
        Dim m = Screen.Rows("select Supplier, saddress, Challan_No, approve from Purchase_Master where Purchase_Id=?", 1)(0)
        Assert.Equal({"Sen Traders", "Station Road", "*", "no"}, m.ItemArray.Select(Function(v) v.ToString()).ToArray())
        ' Saving the same number again is refused.
        f.Button1.PerformClick()
        Assert.Equal("Duplicate Inword No.", Screen.LastSaid())
        ' Refresh moves on to number 2 and locks the tab. A new form also shows 2, so the number
        ' comes from the stored rows.
        f.refre.PerformClick()
        Assert.Equal("2", f.ino.Text)
        Assert.False(f.tab1.Enabled)
        Dim g As New Purchase
        g.Show()
        Assert.Equal("2", g.ino.Text)
    End Sub

    <Fact>
    Public Sub ItemLinesAddToStockOrMakeItsRow()
        Screen.Fresh()
        ' Rice has a Stock row of 20; Dal and Salt exist only as items.
        Screen.Execute("insert into Item values('Rice','Kg',40)")
        Screen.Execute("insert into Item values('Dal','Kg',90)")
        Screen.Execute("insert into Item values('Salt','Kg',20)")
        Screen.Execute("insert into Stock values('Rice','Kg',20,5,0)")
        Dim f As New Purchase
        f.Show()
        f.Button1.PerformClick()
        Pick(f.mat, "Rice")
        Assert.Equal("Kg", f.uni.Text)
        Assert.Equal("20", f.sqnt.Text)
        ' A negative quantity is refused before any stock changes.
        f.qnt.Text = "-2"
        f.btnsave.PerformClick()
        Assert.Equal("Quantity cannot Negetive", Screen.LastSaid())
        ' 20 + 5 = 25.
        f.qnt.Text = "5"
        f.rat.Text = "12.5"
        f.btnsave.PerformClick()
        Assert.Equal(25.0, StockOf("Rice"))
        ' Picking an item with no Stock row warns at once.
        Pick(f.mat, "Dal")
        Assert.Equal("Item is not available in Stock.", Screen.LastSaid())
        f.qnt.Text = "10"
        f.rat.Text = "90"
        Screen.Answer = DialogResult.OK ' the reorder level box, left at its 0
        ' Saving Dal asks for a reorder level and creates its Stock row with 10, reorder 0 and
        ' opening balance 0.
        f.btnsave.PerformClick()
        Assert.Contains("Enter Re-Order level of the new item 'Dal'", Screen.LastSaid())
        Dim s = Screen.Rows("select Quantity, Reorder, Open_Bal from Stock where Item_Name='Dal'")(0)
        Assert.Equal({10.0, 0.0, 0.0}, s.ItemArray.Select(Function(v) CDbl(v)).ToArray())
        ' 5 × 12.5 + 10 × 90 = 62.5 + 900 = 962.5, and the quantities make 5 + 10 = 15.
        Assert.Equal(962.5, CDbl(Screen.Rows("select sum(Amount) from Purchase_Item where Purchase_Id=1")(0)(0)))
        Assert.Equal("No. of Item=2", f.icount.Text)
        Assert.Equal("Total Quantity=15", f.totq.Text)
        Assert.Equal("Total Amount=962.5", f.tota.Text)
        Pick(f.mat, "Salt")
        f.qnt.Text = "4"
        Screen.Answer = DialogResult.Cancel ' the reorder level box cancelled: the line is kept, so is its stock
        f.btnsave.PerformClick()
        Assert.Equal(4.0, StockOf("Salt"))
    End Sub

    <Fact>
    Public Sub ModifyMovesStockByTheDifferenceAndDeleteTakesItBack()
        Screen.Fresh()
        ' These stock figures already include the inward lines, because Inward writes no stock.
        Screen.Execute("insert into Stock values('Rice','Kg',25,5,0)")
        Screen.Execute("insert into Stock values('Dal','Kg',12,5,0)")
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40, "Dal", 2, 90)
        Dim f As New Purchase
        f.Show()
        Pick(f.ino, "1", False)
        Assert.True(f.tab1.Enabled)
        ' Row 0, column 1 is the Rice line.
        DoubleClick(f.dg1, 0, 1)
        Assert.Equal("Rice", f.mat.Text)
        ' Going from 5 to 8 adds the difference of 3: 25 + 3 = 28. The amount is recomputed as 8 ×
        ' 40 = 320.
        f.qnt.Text = "8"
        f.iModify.PerformClick()
        Assert.Equal(28.0, StockOf("Rice"))
        Assert.Equal(320.0, CDbl(Screen.Rows("select Amount from Purchase_Item where Item_Name='Rice'")(0)(0)))
        DoubleClick(f.dg1, 1, 1)
        Assert.Equal("Dal", f.mat.Text)
        ' Cancel leaves both the stock and the line alone.
        Screen.Answer = DialogResult.Cancel
        f.dele_item.PerformClick()
        Assert.Equal(12.0, StockOf("Dal"))
        Assert.Equal(1, Screen.Rows("select * from Purchase_Item where Item_Name='Dal'").Count)
        ' Yes takes Dal's 2 back out: 12 - 2 = 10.
        Screen.Answer = DialogResult.Yes
        f.dele_item.PerformClick()
        Assert.Equal(10.0, StockOf("Dal"))
        Assert.Equal(0, Screen.Rows("select * from Purchase_Item where Item_Name='Dal'").Count)
        Assert.Equal("No. of Item=1", f.icount.Text)
        ' After the delete no line is selected, so the next delete is refused.
        f.dele_item.PerformClick()
        Assert.Equal("Data was not Furnished", Screen.LastSaid())
    End Sub

    <Fact>
    Public Sub AnItemOnTwoLinesChangesOneLineAtATime()
        Screen.Fresh()
        Screen.Execute("insert into Stock values('Rice','Kg',25,5,0)")
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40, "Rice", 3, 40)
        Dim f As New Purchase
        f.Show()
        Pick(f.ino, "1", False)
        ' Row 1 is the second Rice line, quantity 3.
        DoubleClick(f.dg1, 1, 1)
        ' 3 to 4 adds 1 (26), and 4 to 6 adds 2 (28). The first line keeps its 5.
        f.qnt.Text = "4"
        f.iModify.PerformClick()
        f.qnt.Text = "6"
        f.iModify.PerformClick()
        Assert.Equal(28.0, StockOf("Rice"))
        Dim qty = Function() Screen.Rows("select Quantity from Purchase_Item order by Quantity").Cast(Of DataRow)().Select(Function(d) CDbl(d(0))).ToArray()
        Assert.Equal({5.0, 6.0}, qty())
        ' Deleting the selected line removes its 6: 28 - 6 = 22.
        f.dele_item.PerformClick()
        Assert.Equal(22.0, StockOf("Rice"))
        Assert.Equal({5.0}, qty())
    End Sub

    <Fact>
    Public Sub LoadsAnEarlierInwardAndFiltersTheListByStatus()
        Screen.Fresh()
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40)
        Inward(2, "02-03-2026", "Das & Co", "yes", "Rice", 3, 40, "Dal", 2, 90)
        Inward(3, "03-03-2026", "Sen Traders", "reject")
        Dim f As New Purchase
        f.Show()
        ' An approved inward loads read-only with the tab disabled. Its total is 3 × 40 + 2 × 90 =
        ' 300.
        Pick(f.ino, "2", False)
        Assert.Equal({"Das & Co", "Das & Co Road", "Approved", "No. of Item=2", "Total Amount=300"},
                     {f.sna.Text, f.sadd.Text, f.appStat.Text, f.icount.Text, f.tota.Text})
        Assert.False(f.tab1.Enabled)
        ' An unapproved inward opens the tab for editing.
        Pick(f.ino, "1", False)
        Assert.Equal("Not Approved", f.appStat.Text)
        Assert.True(f.tab1.Enabled)
        Dim listed = Function() f.ino.Items.Cast(Of Object)().Select(Function(v) CInt(v)).ToArray()
        ' rAppr, rWait and rRej list the "yes", "no" and "reject" inwards; r1 lists all of them.
        f.rAppr.Checked = True
        Assert.Equal({2}, listed())
        f.rWait.Checked = True
        Assert.Equal({1}, listed())
        f.rRej.Checked = True
        Assert.Equal({3}, listed())
        f.r1.Checked = True
        Assert.Equal({1, 2, 3}, listed())
    End Sub

    <Fact>
    Public Sub SupplierListFillsTheAddressAndTheSupplierCanBeChanged()
        Screen.Fresh()
        Inward(1, "01-03-2026", "Sen Traders", "no")
        Inward(2, "02-03-2026", "Das & Co", "no")
        Dim f As New Purchase
        f.Show()
        ' Each supplier appears once, and picking one fills in its stored address.
        Pick(f.sna, "Das & Co")
        Assert.Equal(2, f.sna.Items.Count)
        Assert.Equal("Das & Co Road", f.sadd.Text)
        ' suppModi rewrites the loaded inward's supplier, address and challan number.
        Pick(f.ino, "1", False)
        f.sna.Text = "Mitra Stores"
        f.sadd.Text = "Lake Road"
        f.cno.Text = "C-7"
        f.suppModi.PerformClick()
        Assert.Equal("Successfully Update", Screen.LastSaid())
        Dim m = Screen.Rows("select Supplier, saddress, Challan_No from Purchase_Master where Purchase_Id=1")(0)
        Assert.Equal({"Mitra Stores", "Lake Road", "C-7"}, m.ItemArray.Select(Function(v) v.ToString()).ToArray())
        ' RadioButton2 puts in CASH and locks the supplier box; RadioButton1 unlocks it.
        f.RadioButton2.Checked = True
        Assert.Equal("CASH", f.sna.Text)
        Assert.False(f.sna.Enabled)
        f.RadioButton1.Checked = True
        Assert.True(f.sna.Enabled)
    End Sub

    <Fact>
    Public Sub ApprovalRules()
        Screen.Fresh()
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40)
        Dim f As New Purchase
        f.Show()
        ' A failed sign-in leaves the approval panel locked.
        f.u1.Text = "rsen"
        f.p1.Text = "wrong"
        f.Button4.PerformClick()
        Assert.Equal("Invalid user.", Screen.LastSaid())
        Assert.False(f.panApp.Enabled)
        ' What a good sign-in does (its passwords are not known here): the panel opens, appBy named.
        f.panApp.Enabled = True
        f.appBy.Text = "Ravi Sen"
        ' Loading an inward leaves the approver name as it is.
        Pick(f.ino, "1", False)
        Assert.Equal("Ravi Sen", f.appBy.Text)
        ' An empty time is refused.
        f.appTim.Text = ""
        f.approve.PerformClick()
        Assert.Equal("Empty Data", Screen.LastSaid())
        f.appTim.Text = "10:30"
        f.appRea.Text = "checked"
        Dim status = Function() Screen.Rows("select approve, approve_by from Purchase_Master where Purchase_Id=1")(0)(0).ToString()
        ' Update only applies to an approved inward, and the message quotes the current status.
        f.appUpdate.PerformClick()
        Assert.Equal("This is not Approved Requisition. Status :no", Screen.LastSaid())
        ' Cancel answers the question for both approve and Button7, so the status stays "no".
        Screen.Answer = DialogResult.Cancel
        f.approve.PerformClick()
        f.Button7.PerformClick()
        Assert.Equal("no", status())
        ' Yes approves and stores the appBy text as the approver.
        Screen.Answer = DialogResult.Yes
        f.approve.PerformClick()
        Assert.Equal("yes", status())
        Assert.Equal("Ravi Sen", Screen.Rows("select approve_by from Purchase_Master where Purchase_Id=1")(0)(0))
        ' Approve and Button7 are both refused once the inward is approved.
        f.approve.PerformClick()
        Assert.Equal("Already Approved.", Screen.LastSaid())
        f.Button7.PerformClick()
        Assert.Equal("Already Approved.", Screen.LastSaid())
        Assert.Equal("yes", status())
        ' Update asks first: Cancel keeps "yes", and Yes puts the inward back to "no".
        Screen.Answer = DialogResult.Cancel
        f.appUpdate.PerformClick()
        Assert.Equal("yes", status())
        Screen.Answer = DialogResult.Yes
        f.appUpdate.PerformClick()
        Assert.Equal("no", status())
        ' Button7, still answered Yes, rejects; approving afterwards with No leaves it rejected.
        f.Button7.PerformClick()
        Assert.Equal("reject", status())
        Screen.Answer = DialogResult.No
        f.approve.PerformClick()
        Assert.Equal("reject", status())
    End Sub

    <Fact>
    Public Sub DeletesOnlyAnUnapprovedInwardAndReversesItsStock()
        Screen.Fresh()
        Screen.Execute("insert into Stock values('Rice','Kg',30,5,0)")
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40)
        Inward(2, "02-03-2026", "Sen Traders", "yes", "Rice", 4, 40)
        Dim f As New Purchase
        f.Show()
        ' The number is typed, not picked. An approved inward cannot be deleted.
        f.ino.Text = "2"
        f.dele_inward.PerformClick()
        Assert.Equal("Approved Requisition Can Not Be Deleted/Modified.", Screen.LastSaid())
        f.ino.Text = "1"
        ' Cancel keeps the lines and the stock.
        Screen.Answer = DialogResult.Cancel
        f.dele_inward.PerformClick()
        Assert.Equal(30.0, StockOf("Rice"))
        Assert.Equal(1, Screen.Rows("select * from Purchase_Item where Purchase_Id=1").Count)
        ' Yes removes inward 1's lines and master and takes its 5 out of stock (30 - 5 = 25).
        ' Inward 2 is kept.
        Screen.Answer = DialogResult.Yes
        f.dele_inward.PerformClick()
        Assert.Equal("Deletion Completed.", Screen.LastSaid())
        Assert.Equal(25.0, StockOf("Rice"))
        Assert.Equal(0, Screen.Rows("select * from Purchase_Item where Purchase_Id=1").Count)
        Assert.Equal(0, Screen.Rows("select * from Purchase_Master where Purchase_Id=1").Count)
        Assert.Equal(1, Screen.Rows("select * from Purchase_Master where Purchase_Id=2").Count)
    End Sub

    <Fact>
    Public Sub PrintsAnApprovedInwardOnly()
        Screen.Fresh()
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40)
        Inward(2, "02-03-2026", "Das & Co", "yes", "Rice", 3, 40, "Dal", 2, 90)
        Dim f As New Purchase
        f.Show()
        ' The same click arguments are reused for both tries.
        Dim link = New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))
        ' The unapproved inward is refused.
        f.ino.Text = "1"
        Raise(f.LinkLabel1, "LinkClicked", link)
        Assert.Equal("Unapproved Inword No. can not be printed.", Screen.LastSaid())
        f.ino.Text = "2"
        Raise(f.LinkLabel1, "LinkClicked", link)
        ' Single() passes only if the refused click opened no print window.
        Dim p = Application.OpenForms.OfType(Of Print_Inword)().Single()
        Dim shown As DataTable = CType(p.crvinword.ReportSource, Inword_Print).DataSource
        Assert.Equal(2, shown.Rows.Count)
        ' Column 2 holds the supplier and column 14 the item; row 1 is the Dal line.
        Assert.Equal({"Das & Co", "Dal"}, {shown.Rows(1)(2).ToString(), shown.Rows(1)(14).ToString()})
        p.Close()
    End Sub

    <Fact>
    Public Sub PriceEditUpdatesTheDoubleClickedRate()
        Screen.Fresh()
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40, "Dal", 2, 90)
        Inward(2, "02-03-2026", "Das & Co", "no", "Rice", 3, 42)
        Dim f As New Edit
        f.Show()
        ' The list holds the two inward numbers.
        Assert.Equal(2, f.txtpar1.Items.Count)
        Pick(f.txtpar1, "1", False)
        Assert.Equal("Rice", f.dg1.Rows(0).Cells(1).Value)
        ' Updating before a rate has been double-clicked is refused.
        f.txtupdate.Text = "45"
        f.Button2.PerformClick()
        Assert.Equal("Double Click on the desired Unit Rate.", Screen.LastSaid())
        ' Row 1, column 4 is Dal's rate.
        DoubleClick(f.dg1, 1, 4)
        Assert.Equal("90", f.txtupdate.Text)
        ' Ordered by inward and then item, the rates are Dal 95, Rice 40 and Rice 42. The amount
        ' is recomputed as 2 × 95 = 190.
        f.txtupdate.Text = "95"
        f.Button2.PerformClick()
        Dim rates = Screen.Rows("select Unit_Rate from Purchase_Item order by Purchase_Id, Item_Name")
        Assert.Equal({95.0, 40.0, 42.0}, rates.Cast(Of DataRow)().Select(Function(d) CDbl(d(0))).ToArray())
        Assert.Equal(190.0, CDbl(Screen.Rows("select Amount from Purchase_Item where Item_Name='Dal'")(0)(0)))
        ' The header keeps its padding spaces.
        Assert.Equal(" Remarks ", f.dg1.Columns(6).HeaderText)
    End Sub

    <Fact>
    Public Sub TallyPriceListsAnItemsRatesAcrossPurchases()
        Screen.Fresh()
        Screen.Execute("insert into Item values('Rice','Kg',40)")
        Screen.Execute("insert into Item values('Salt','Kg',20)")
        Inward(1, "01-03-2026", "Sen Traders", "no", "Rice", 5, 40, "Dal", 2, 90)
        Inward(2, "02-03-2026", "Das & Co", "yes", "Rice", 3, 42)
        Dim f As New Edit
        f.Show()
        ' Every purchase of the item is listed, approved or not, with the supplier in column 0 and
        ' the rate in column 5.
        f.txtpar.Text = "Rice"
        f.tally_price.PerformClick()
        Dim seen = f.dg1.Rows.Cast(Of DataGridViewRow)().Where(Function(w) Not w.IsNewRow)
        Assert.Equal({"Sen Traders 40", "Das & Co 42"}, seen.Select(Function(w) w.Cells(0).Value & " " & w.Cells(5).Value).ToArray())
        ' Row 1 is inward 2, so only its rate becomes 44.
        DoubleClick(f.dg1, 1, 5)
        Assert.Equal("42", f.txtupdate.Text)
        f.txtupdate.Text = "44"
        f.Button2.PerformClick()
        Assert.Equal(44.0, CDbl(Screen.Rows("select Unit_Rate from Purchase_Item where Purchase_Id=2")(0)(0)))
        ' Salt is an item but was never bought, so no rows are found.
        f.txtpar.Text = "Salt"
        f.tally_price.PerformClick()
        Assert.Equal("No Data Found.", Screen.LastSaid())
    End Sub

    <Fact>
    Public Sub ReceiveReportByItemSupplierAndPeriod()
        Screen.Fresh()
        Inward(1, "01-03-2026", "Sen Traders", "yes", "Rice", 5, 10)
        Inward(2, "15-03-2026", "Sen Traders", "yes", "Rice", 3, 10, "Dal", 2, 50)
        Inward(3, "10-04-2026", "Das & Co", "yes", "Rice", 4, 10)
        Dim f As New Inword_Report
        f.Show()
        ' With no item chosen, the report asks for one.
        f.bItem.PerformClick()
        Assert.Equal("Please Select An Item", Screen.LastSaid())
        ' Rice appears on three lines, 5 + 3 + 4 = 12, each at 10, so the total is 120.
        Pick(f.mat, "Rice")
        f.bItem.PerformClick()
        Assert.Equal({"No. of Item=3", "Total Quantity=12", "Total Amount=120"}, {f.icount.Text, f.totq.Text, f.tota.Text})
        ' Only one Rice line comes from this supplier: 4.
        Pick(f.txtsupplier, "Das & Co")
        f.bItemSupp.PerformClick()
        Assert.Equal({"No. of Item=1", "Total Quantity=4"}, {f.icount.Text, f.totq.Text})
        ' The supplier report covers every item: 5 + 3 + 2 = 10, and 50 + 30 + 100 = 180.
        Pick(f.txtsupplier, "Sen Traders")
        f.bSupp.PerformClick()
        Assert.Equal({"No. of Item=3", "Total Quantity=10", "Total Amount=180"}, {f.icount.Text, f.totq.Text, f.tota.Text})
        ' The window holds inwards 2 and 3, so Rice shows 3 + 4 = 7.
        f.r1.Checked = True
        f.dtpfrom.Value = New Date(2026, 3, 10)
        f.dtpto.Value = New Date(2026, 4, 30)
        f.bItem.PerformClick()
        Assert.Equal({"No. of Item=2", "Total Quantity=7"}, {f.icount.Text, f.totq.Text})
        ' With the supplier still set, only inward 2's Rice falls in the window.
        f.bItemSupp.PerformClick()
        Assert.Equal("No. of Item=1", f.icount.Text)
        ' Inward 2 gives 30 + 100 = 130.
        f.bSupp.PerformClick()
        Assert.Equal({"No. of Item=2", "Total Amount=130"}, {f.icount.Text, f.tota.Text})
        ' An end date before the start date is refused.
        f.dtpto.Value = New Date(2026, 3, 1)
        f.bSupp.PerformClick()
        Assert.Equal("Start Date Cannot be Grater Than End Date", Screen.LastSaid())
    End Sub
End Class
