' Issuing items (Issue), its chit print, Issue Report and Combine Report.
Public Class IssueTests
    ''' <summary>Apple 12 kg and Pear 20 kg in stock; Plum is an item with no Stock row.</summary>
    Private Sub Stocked()
        ' Starts from a fresh store, so the first chit number comes out as 1 and every row count
        ' asserted later is counted from nothing.
        Screen.Fresh()
        ' Every name gets an Item row, but only two get Stock rows, so Plum reaches the path for
        ' an item that has no stock.
        For Each it In {"Apple", "Pear", "Plum"}
            Screen.Execute("insert into Item values (?,?,?)", it, "kg", 10)
        Next
        Screen.Execute("insert into Stock values (?,?,?,?,?)", "Apple", "kg", 12, 0, 0)
        Screen.Execute("insert into Stock values (?,?,?,?,?)", "Pear", "kg", 20, 0, 0)
    End Sub

    ''' <summary>
    ''' Reads column 0 of the first row, so the item must already have a Stock row.
    ''' </summary>
    Private Function Stock(ByVal item As String) As Double
        Return Screen.Rows("select Quantity from Stock where Item_Name=?", item)(0)(0)
    End Function

    ''' <summary>Chit 1 to Ravi, Farm 2, with Apple 5 and Pear 8 (stock left: Apple 7, Pear 12).</summary>
    Private Function Chit() As Issue
        ' The master must be saved with Button4 before any line is added. Both Add calls then take
        ' 5 and 8 from stock.
        Dim f As New Issue
        f.Show()
        f.ito.Text = "Ravi"
        f.iad.Text = "Farm 2"
        f.Button4.PerformClick()
        Add(f, "Apple", "5")
        Add(f, "Pear", "8")
        Return f
    End Function

    ''' <summary>
    ''' The item is set before the quantity because setting txtpar1 fills the screen from Stock, as
    ''' txtqty showing 7 in a later test shows.
    ''' </summary>
    Private Sub Add(ByVal f As Issue, ByVal item As String, ByVal qty As String)
        f.txtpar1.Text = item
        f.txtq1.Text = qty
        f.btnsave.PerformClick()
    End Sub

    <Fact>
    Public Sub IssuingAChitTakesItsItemsOutOfStock()
        Stocked()
        Dim f As New Issue
        f.Show()
        ' An empty Issue_Master gives chit number 1.
        Assert.Equal("1", f.cno.Text)
        f.ito.Text = "Ravi"
        ' With the address still blank, the save is refused and no master row is written.
        f.Button4.PerformClick()
        Assert.Equal("Some Fields are Empty.", Screen.LastSaid())
        Assert.Equal(0, Screen.Rows("select * from Issue_Master").Count)
        f.iad.Text = "Farm 2"
        f.Button4.PerformClick()
        Assert.Equal("Save Master Data.", Screen.LastSaid())
        Add(f, "Apple", "5")
        Add(f, "Pear", "8")
        ' 12 - 5 = 7 and 20 - 8 = 12, so each saved line takes its quantity out of stock at once.
        Assert.Equal(7.0, Stock("Apple"))
        Assert.Equal(12.0, Stock("Pear"))
        Dim m = Screen.Rows("select Issue_to, iaddress from Issue_Master where Issue_Id=1")
        Assert.Equal("Ravi", m(0)(0))
        Assert.Equal("Farm 2", m(0)(1))
        Assert.Equal(2, Screen.Rows("select * from Issue_Item where Issue_Id=1").Count)
        ' The footer counts two lines, and 5 + 8 gives the total of 13.
        Assert.Equal("No. of Item=2", f.icount.Text)
        Assert.Equal("Total Quantity=13", f.totq.Text)
    End Sub

    <Fact>
    Public Sub AnIssueBeyondTheStockOrWithoutAStockRowIsRefused()
        Stocked()
        Dim f = Chit()
        f.txtpar1.Text = "Apple"
        ' Picking Apple shows what is left in stock, 12 - 5 = 7.
        Assert.Equal("7", f.txtqty.Text)
        ' 7.5 is more than the 7 left, so the line is refused and the stock stays unchanged.
        f.txtq1.Text = "7.5"
        f.btnsave.PerformClick()
        Assert.Equal("Out of Stock.", Screen.LastSaid())
        Assert.Equal(7.0, Stock("Apple"))
        ' Exactly the stock left is accepted and brings Apple to 0, so the limit includes the
        ' amount in stock.
        f.txtq1.Text = "7"
        f.btnsave.PerformClick()
        Assert.Equal(0.0, Stock("Apple"))
        ' Only the item is set here; the quantity box is evidently empty after the last save,
        ' because the empty-field message follows.
        f.txtpar1.Text = "Pear"
        f.btnsave.PerformClick()
        Assert.Equal("Some Fields are Empty.", Screen.LastSaid())
        ' With no Stock row, the refusal comes as soon as the item is chosen, and the save button
        ' is disabled.
        f.txtpar1.Text = "Plum"
        Assert.Equal("No Item in Stock", Screen.LastSaid())
        Assert.False(f.btnsave.Enabled)
        ' Three lines were kept: Apple 5, Pear 8 and Apple 7.
        Assert.Equal(3, Screen.Rows("select * from Issue_Item").Count)
    End Sub

    <Fact>
    Public Sub ALineModifiedOrDeletedPutsItsStockRight()
        Stocked()
        Dim f = Chit()
        ' Row index 2 lies past the chit's two lines, so the selection is refused.
        Raise(f.dg1, "CellDoubleClick", New DataGridViewCellEventArgs(0, 2))
        Assert.Equal("Selection is wrong. Double click on cell", Screen.LastSaid())
        Raise(f.dg1, "CellDoubleClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("Apple", f.txtpar1.Text)
        ' Changing the line from 5 to 3 gives back the difference: 7 + 2 = 9.
        f.txtq1.Text = "3"
        f.modify_item.PerformClick()
        Assert.Equal(9.0, Stock("Apple"))
        Assert.Equal(3.0, Screen.Rows("select Quantity from Issue_Item where Parti='Apple'")(0)(0))
        ' The new total is 3 + 8 = 11.
        Assert.Equal("Total Quantity=11", f.totq.Text)
        Raise(f.dg1, "CellDoubleClick", New DataGridViewCellEventArgs(0, 1))
        ' Answering No to the delete question leaves Pear at 12.
        Screen.Answer = DialogResult.No
        f.dele_item.PerformClick()
        Assert.Equal(12.0, Stock("Pear"))
        Screen.Answer = DialogResult.Yes
        ' Answering Yes returns the line's 8: 12 + 8 = 20.
        f.dele_item.PerformClick()
        Assert.Equal(20.0, Stock("Pear"))
        Assert.Equal(1, Screen.Rows("select * from Issue_Item").Count)
        Assert.Equal("No. of Item=1", f.icount.Text)
    End Sub

    <Fact>
    Public Sub AnItemOnTwoLinesChangesOneLineAtATime()
        Stocked()
        Dim f = Chit()
        ' A second Apple line brings Apple to 12 - 5 - 2 = 5. Grid row 2 is now that line.
        Add(f, "Apple", "2")
        Raise(f.dg1, "CellDoubleClick", New DataGridViewCellEventArgs(0, 2))
        ' 2 to 4 takes 2 more (stock 3), and 4 to 6 takes another 2 (stock 1).
        f.txtq1.Text = "4"
        f.modify_item.PerformClick()
        f.txtq1.Text = "6"
        f.modify_item.PerformClick()
        Assert.Equal(1.0, Stock("Apple"))
        Dim qty = Function() Screen.Rows("select Quantity from Issue_Item where Parti='Apple' order by Quantity").Cast(Of DataRow)().Select(Function(d) CDbl(d(0))).ToArray()
        ' The other Apple line keeps its 5, so a change touches only the selected line.
        Assert.Equal({5.0, 6.0}, qty())
        ' Going to 8 would need 2 more than the 1 left, so it is refused and the stock holds at 1.
        f.txtq1.Text = "8"
        f.modify_item.PerformClick()
        Assert.Equal("Out of Stock.", Screen.LastSaid())
        Assert.Equal(1.0, Stock("Apple"))
        ' The quantity is put back to the line's 6 before deleting. Deleting returns it: 1 + 6 =
        ' 7.
        f.txtq1.Text = "6"
        f.dele_item.PerformClick()
        Assert.Equal(7.0, Stock("Apple"))
        Assert.Equal({5.0}, qty())
    End Sub

    <Fact>
    Public Sub AnEarlierChitLoadsAndItsDeletionRestoresTheStock()
        Stocked()
        ' Saving and closing one chit makes the next new screen offer number 2.
        Chit().Close()
        Dim f As New Issue
        f.Show()
        Assert.Equal("2", f.cno.Text)
        ' Recipients from earlier chits are offered, and choosing one fills in its saved address.
        Assert.Contains("Ravi", f.ito.Items.Cast(Of Object).Select(Function(o) o.ToString))
        f.ito.SelectedItem = "Ravi"
        Assert.Equal("Farm 2", f.iad.Text)
        ' Clicking fills the chit number list, and picking its first entry loads chit 1 with its
        ' two lines.
        Raise(f.cno, "Click")
        f.cno.SelectedIndex = 0
        Assert.Equal("Ravi", f.ito.Text)
        Assert.Equal("No. of Item=2", f.icount.Text)
        ' No keeps the chit; Yes deletes it, puts 5 and 8 back into stock and removes its lines.
        Screen.Answer = DialogResult.No
        f.Button3.PerformClick()
        Assert.Equal(1, Screen.Rows("select * from Issue_Master").Count)
        Screen.Answer = DialogResult.Yes
        f.Button3.PerformClick()
        Assert.Equal("Deletion Completed.", Screen.LastSaid())
        Assert.Equal(12.0, Stock("Apple"))
        Assert.Equal(20.0, Stock("Pear"))
        Assert.Equal(0, Screen.Rows("select * from Issue_Item").Count)
        ' With the table empty again, Button5 resets the number to 1 and locks the item tab.
        f.Button5.PerformClick()
        Assert.Equal("1", f.cno.Text)
        Assert.False(f.tab1.Enabled)
    End Sub

    <Fact>
    Public Sub ASavedChitPrintsAndAnUnsavedOneIsRefused()
        Stocked()
        Dim f = Chit()
        ' Chit 9 was never saved, so printing it is refused.
        f.cno.Text = "9"
        Raise(f.LinkLabel1, "LinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
        Assert.Equal("Wrong Chit No.", Screen.LastSaid())
        f.cno.Text = "1"
        Raise(f.LinkLabel1, "LinkClicked", New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0)))
        ' Last() takes the newest print window. Its report rows hold the recipient in column 2,
        ' the item in 4 and the quantity in 6.
        Dim p = Application.OpenForms.OfType(Of Print_Issue)().Last()
        Dim rows = CType(p.crvissue.ReportSource, Issue_Print).DataSource.Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal("Ravi", rows(0)(2))
        Assert.Equal("Apple", rows(0)(4))
        Assert.Equal(5.0, rows(0)(6))
        p.Close()
    End Sub

    ''' <summary>Ravi took Apple 5 and Pear 8 on 01-12-2026; Sita took Apple 4 on 10-12-2026.</summary>
    Private Sub Issued()
        Stocked()
        Screen.Execute("insert into Issue_Master values (?,?,?,?)", 1, "01-12-2026", "Ravi", "Farm 2")
        Screen.Execute("insert into Issue_Master values (?,?,?,?)", 2, "10-12-2026", "Sita", "Farm 3")
        Screen.Execute("insert into Issue_Item values (?,?,?,?,?)", 1, "Apple", "kg", 5, "NA")
        Screen.Execute("insert into Issue_Item values (?,?,?,?,?)", 1, "Pear", "kg", 8, "NA")
        Screen.Execute("insert into Issue_Item values (?,?,?,?,?)", 2, "Apple", "kg", 4, "NA")
    End Sub

    <Fact>
    Public Sub IssueReportCountsAndTotalsByItemRecipientAndPeriod()
        Issued()
        Dim f As New Issue_Report
        f.Show()
        ' With no item chosen, the item report asks for one.
        f.bItem.PerformClick()
        Assert.Equal("Please Select An Item", Screen.LastSaid())
        ' Choosing the item shows its unit and its Stock quantity of 12, not what was issued.
        f.mat.SelectedItem = "Apple"
        Assert.Equal("kg", f.uni.Text)
        Assert.Equal("12", f.sqnt.Text)
        ' Apple appears on two lines, 5 + 4 = 9.
        f.bItem.PerformClick()
        Assert.Equal("No. of Item=2", f.icount.Text)
        Assert.Equal("Total Quantity=9", f.totq.Text)
        ' The first recipient's chit holds 5 + 8 = 13. The item-and-recipient report narrows this
        ' to one line of 5.
        f.ito.SelectedItem = "Ravi"
        f.bIto.PerformClick()
        Assert.Equal("Total Quantity=13", f.totq.Text)
        f.bItemIto.PerformClick()
        Assert.Equal("No. of Item=1", f.icount.Text)
        Assert.Equal("Total Quantity=5", f.totq.Text)
        ' r1 limits the reports to the date window, which holds only chit 2: one line of 4.
        f.r1.Checked = True
        f.dtpfrom.Value = New Date(2026, 12, 5)
        f.dtpto.Value = New Date(2026, 12, 10)
        f.bItem.PerformClick()
        Assert.Equal("No. of Item=1", f.icount.Text)
        Assert.Equal("Total Quantity=4", f.totq.Text)
        ' A start date after the end date is refused.
        f.dtpfrom.Value = New Date(2026, 12, 11)
        f.bIto.PerformClick()
        Assert.Equal("Start Date Cannot be Grater Than End Date", Screen.LastSaid())
    End Sub

    <Fact>
    Public Sub CombineReportShowsWhatCameAndWentInThePeriod()
        Issued()
        ' Purchase 1 falls inside the later window (12 × 10 = 120); purchase 2 falls before it.
        Screen.Execute("insert into Purchase_Master (Purchase_Id, Purchase_Date, Supplier) values (?,?,?)", 1, "02-12-2026", "Hari")
        Screen.Execute("insert into Purchase_Item values (?,?,?,?,?,?,?)", 1, "Apple", "kg", 12, 10, 120, "NA")
        Screen.Execute("insert into Purchase_Master (Purchase_Id, Purchase_Date, Supplier) values (?,?,?)", 2, "20-11-2026", "Hari")
        Screen.Execute("insert into Purchase_Item values (?,?,?,?,?,?,?)", 2, "Pear", "kg", 20, 5, 100, "NA")
        Dim f As New Combined_Report
        f.Show()
        ' The start date here comes after the end date, so the report is refused.
        f.dtpfrom.Value = New Date(2026, 12, 11)
        f.dtpto.Value = New Date(2026, 12, 1)
        f.Button3.PerformClick()
        Assert.Equal("Start Date Cannot be Grater Than End Date", Screen.LastSaid())
        f.dtpfrom.Value = New Date(2026, 12, 1)
        f.dtpto.Value = New Date(2026, 12, 15)
        ' The window catches the one inward line worth 120 and all three issue lines, 5 + 8 + 4 =
        ' 17.
        f.Button3.PerformClick()
        Assert.Equal("No. of Item=1", f.icount.Text)
        Assert.Equal("Total Amount=120", f.tota.Text)
        Assert.Equal("No. of Item=3", f.icount1.Text)
        Assert.Equal("Total Quantity=17", f.totq1.Text)
        ' For Apple, 12 came in, and two issue lines went out, 5 + 4 = 9.
        f.txtpar1.SelectedItem = "Apple"
        Assert.Equal("kg", f.mea.Text)
        f.Button3.PerformClick()
        Assert.Equal("Total Quantity=12", f.totq.Text)
        Assert.Equal("No. of Item=2", f.icount1.Text)
        Assert.Equal("Total Quantity=9", f.totq1.Text)
        Assert.Equal("12", f.TXTRS1.Text)
        ' Pear's purchase lies before the window, so only its issue of 8 shows.
        f.txtpar1.SelectedItem = "Pear"
        f.Button3.PerformClick()
        Assert.Equal({"No. of Item=0", "No. of Item=1", "Total Quantity=8", "20"}, {f.icount.Text, f.icount1.Text, f.totq1.Text, f.TXTRS1.Text})
        ' This window holds purchase 1 but neither issue date, so the issue side shows 0.
        f.dtpfrom.Value = New Date(2026, 12, 2)
        f.dtpto.Value = New Date(2026, 12, 9)
        f.txtpar1.SelectedItem = "Apple"
        f.Button3.PerformClick()
        Assert.Equal({"No. of Item=1", "No. of Item=0", "Total Quantity=0"}, {f.icount.Text, f.icount1.Text, f.totq1.Text})
    End Sub
End Class
