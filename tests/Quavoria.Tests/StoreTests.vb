' The store masters as the main menu opens them: new item, opening stock, re-order level, stock
' with its print, daily sheet and backup.
Public Class StoreTests
    ''' <summary>
    ''' Inserts the Item row directly, through Screen.Execute, with the third column as 0. Tests use
    ''' it to have items in place without going through the Add_Item screen.
    ''' </summary>
    Private Sub Item(ByVal name As String, ByVal unit As String)
        Screen.Execute("insert into Item values(?,?,0)", name, unit)
    End Sub

    <Fact>
    Public Sub NewItemsGoIntoItemAndTheIssueList()
        Screen.Fresh()
        Dim f As New Add_Item
        f.Show()
        ' Each array holds name, unit and rate text, in the order they go into comm, uni and rat.
        ' Each save raises a message box, which the Screen watcher closes and records.
        For Each it In {({"Rice", "KG", "30"}), ({"Oil", "Ltr", "120.5"})}
            f.comm.Text = it(0)
            f.uni.Text = it(1)
            f.rat.Text = it(2)
            f.btnsave.PerformClick()
            Assert.Equal("Successfully Saved.", Screen.LastSaid())
        Next
        ' Ordering by Commodity puts the second item saved first. The rate comes back as a number,
        ' so CStr turns it back to text: 120.5 compares as "120.5" and 30 as "30".
        Dim rows = Screen.Rows("select * from Item order by Commodity")
        Assert.Equal(2, rows.Count)
        Assert.Equal({"Oil", "Ltr", "120.5"}, {rows(0)(0), rows(0)(1), CStr(rows(0)(2))})
        Assert.Equal({"Rice", "KG", "30"}, {rows(1)(0), rows(1)(1), CStr(rows(1)(2))})
        ' After two saves, the form's own grid must show both items. A fresh Issue form must then
        ' list the new item in txtpar1, so that screen reads Item when it opens.
        Assert.Equal(2, f.dg1.Rows.Count)
        Dim g As New Issue
        g.Show()
        Assert.Contains("Oil", g.txtpar1.Items.Cast(Of Object).Select(Function(x) x.ToString))
    End Sub

    <Fact>
    Public Sub NewItemRefusesAnEmptyOrRepeatedName()
        Screen.Fresh()
        Item("Rice", "KG")
        Dim f As New Add_Item
        f.Show()
        ' A name of only spaces must count as empty, so the name is trimmed before it is checked.
        ' The second try repeats a stored name with a different unit, and it is still refused. The
        ' final count of 1 shows that neither attempt wrote a row.
        f.comm.Text = "  "
        f.btnsave.PerformClick()
        Assert.Equal("Enter the Commodity Name.", Screen.LastSaid())
        f.comm.Text = "Rice"
        f.uni.Text = "Bag"
        f.btnsave.PerformClick()
        Assert.Equal("Item Already Exists.", Screen.LastSaid())
        Assert.Equal(1, Screen.Rows("select * from Item").Count)
    End Sub

    <Fact>
    Public Sub OpeningBalanceMakesTheStockRow()
        Screen.Fresh()
        Item("Rice", "KG")
        Item("Oil", "Ltr")
        Dim f As New Open_bal
        f.Show()
        For Each it In {({"Rice", "10"}), ({"Oil", "4"})}
            f.mat.Text = it(0)
            f.qnt.Text = it(1)
            f.btnsave.PerformClick()
            Assert.Equal("Successfully Saved.", Screen.LastSaid())
        Next
        ' Stock columns run Item_Name, M_Type, Quantity, Reorder, Open_Bal. A new row takes its
        ' unit from Item, Reorder 0, and the opening quantity as both Quantity and Open_Bal.
        Dim r = Screen.Rows("select * from Stock where Item_Name=?", "Rice")(0)
        Assert.Equal({"Rice", "KG", "10", "0", "10"}, r.ItemArray.Select(Function(x) CStr(x)))
        Assert.Equal("Ltr", Screen.Rows("select M_Type from Stock where Item_Name=?", "Oil")(0)(0))
    End Sub

    <Fact>
    Public Sub OpeningBalanceChangedKeepsWhatMovedAndRefusesAnUnknownItem()
        Screen.Fresh()
        Item("Rice", "KG")
        ' Quantity 15 against an opening of 10 means 5 has moved since. Re-entering the opening as
        ' 12 must give 17 (15 + (12 − 10)), leave Reorder at 3 and add no second row.
        Screen.Execute("insert into Stock values('Rice','KG',15,3,10)")
        Dim f As New Open_bal
        f.Show()
        f.mat.Text = "Rice"
        f.qnt.Text = "12"
        f.btnsave.PerformClick()
        Dim r = Screen.Rows("select Quantity,Reorder,Open_Bal from Stock where Item_Name=?", "Rice")
        Assert.Equal(1, r.Count)
        Assert.Equal({17.0, 3.0, 12.0}, r(0).ItemArray.Select(Function(x) CDbl(x)))
        ' An item with no Item row is refused before anything is written to Stock.
        f.mat.Text = "Sugar"
        f.qnt.Text = "5"
        f.btnsave.PerformClick()
        Assert.Equal("Invalid Item. Create New Item.", Screen.LastSaid())
        Assert.Empty(Screen.Rows("select * from Stock where Item_Name=?", "Sugar"))
    End Sub

    <Fact>
    Public Sub ReorderLevelIsSetAndAnItemWithoutStockRefused()
        Screen.Fresh()
        ' Stock rows are written directly. The item that exists only in Item is refused, so this
        ' screen checks Stock rather than Item. The 2.5 checks that fractions are kept.
        Screen.Execute("insert into Stock values('Rice','KG',15,0,0)")
        Screen.Execute("insert into Stock values('Oil','Ltr',6,0,0)")
        Item("Sugar", "KG")
        Dim f As New Set_Reorder_Level
        f.Show()
        For Each it In {({"Rice", "20"}), ({"Oil", "2.5"})}
            f.mat.Text = it(0)
            f.reo.Text = it(1)
            f.btnsave.PerformClick()
            Assert.Equal("Successfully Saved.", Screen.LastSaid())
        Next
        Assert.Equal(20.0, CDbl(Screen.Rows("select Reorder from Stock where Item_Name=?", "Rice")(0)(0)))
        Assert.Equal(2.5, CDbl(Screen.Rows("select Reorder from Stock where Item_Name=?", "Oil")(0)(0)))
        f.mat.Text = "Sugar"
        f.reo.Text = "5"
        f.btnsave.PerformClick()
        Assert.Equal("Item is not available in Stock.", Screen.LastSaid())
    End Sub

    <Fact>
    Public Sub StockMarksItemsAtOrBelowReorderAndPrintsThem()
        Screen.Fresh()
        ' A row is marked red when Quantity is at or below Reorder: 5 ≤ 10 and 10 = 10 are marked,
        ' 50 is not. Sorting makes the check independent of grid order.
        Screen.Execute("insert into Stock values('Rice','KG',5,10,0)")
        Screen.Execute("insert into Stock values('Salt','KG',10,10,0)")
        Screen.Execute("insert into Stock values('Oil','Ltr',50,10,0)")
        Dim f As New Stock
        f.Show()
        Dim marked = f.dg1.Rows.Cast(Of DataGridViewRow).Where(Function(x) x.DefaultCellStyle.BackColor = Color.Red).Select(Function(x) CStr(x.Cells(0).Value))
        Assert.Equal({"Rice", "Salt"}, marked.OrderBy(Function(x) x))
        Assert.Equal("Re-Order Items=2", f.lre.Text)
        ' Print fills the shared stock_ds with every Stock row and opens a Print_Stock form. The
        ' last one open is taken, since earlier tests may have left others.
        f.print.PerformClick()
        Assert.Equal(3, stock_ds.Tables("Stock").Rows.Count)
        Dim p = Application.OpenForms.OfType(Of Print_Stock).Last()
        Assert.Equal(3, p.crv1.Grid.Rows.Cast(Of DataGridViewRow).Count(Function(x) Not x.IsNewRow))
    End Sub

    <Fact>
    Public Sub DailySheetShowsOneDaysReceiptsIssuesAndSales()
        Screen.Fresh()
        ' Each voucher number gets a purchase, an issue and a sale on one dd-MM-yyyy date string.
        ' The two strings swap day and month, so reading the picker in the wrong order would show
        ' the other number's rows.
        For Each d In {({1, "05-12-2025"}), ({2, "12-05-2025"})}
            Screen.Execute("insert into Purchase_Master values(?,?,'Ram','Town','*','*','*','*','NA','no','01-01-2013','*','*','*')", d(0), d(1))
            Screen.Execute("insert into Purchase_Item values(?,'Rice','KG',10,30,300,'NA')", d(0))
            Screen.Execute("insert into Issue_Master values(?,?,'Shop','Town')", d(0), d(1))
            Screen.Execute("insert into Issue_Item values(?,'Oil','Ltr',4,'NA')", d(0))
            Screen.Execute("insert into SaleMaster values(?,?,'Hari','Town','WB1','Raju',0,0,100,'',"  & _
                           "'Cash','',0,0,0,0,0,'',0,'',0)", d(0), d(1))
            Screen.Execute("insert into SaleItem values(?,'Egg',2,10,20,5,100,0,'1',0,0,100,'Pcs','White')", d(0))
        Next
        ' An extra purchase line goes only to number 1, so its day shows two receipt items and the
        ' other day shows one.
        Screen.Execute("insert into Purchase_Item values(1,'Salt','KG',3,10,30,'NA')")
        Dim f As New DailySheet
        f.Show()
        f.dtp.Value = New Date(2025, 5, 12)
        f.bShow.PerformClick()
        Assert.Equal("No. of Item=1", f.icIn.Text)
        f.dtp.Value = New Date(2025, 12, 5)
        f.bShow.PerformClick()
        Assert.Equal({"No. of Item=2", "No. of Item=1", "No. of Item=1"}, {f.icIn.Text, f.icOut.Text, f.icSale.Text})
        ' Column 2 of the out and sale grids holds the item name.
        Assert.Equal("Oil", f.dgOut.Rows(0).Cells(2).Value)
        Assert.Equal("Egg", f.dgSale.Rows(0).Cells(2).Value)
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDataFileWithTheDateAndRefusesAMissingFolder()
        Screen.Fresh()
        Dim folder = Screen.DataFolder("backup")
        ' Removing the folder makes the first click meet a missing folder even if an earlier run
        ' left one behind.
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        ' The data file is the one beside the program (Module1's connection string at start).
        Dim source = IO.Path.Combine(Application.StartupPath, "prinerel_system.mdb")
        ' If no data file sits beside the program, a file with unique text stands in so the copy
        ' can be compared byte for byte. Finally deletes it only when the test made it.
        Dim made = Not IO.File.Exists(source)
        If made Then IO.File.WriteAllText(source, "data " & Now.Ticks)
        Try
            Dim f As New backup
            f.Show()
            f.fol.Text = folder
            f.bak.PerformClick()
            Assert.Equal("Folder does not exist.", Screen.LastSaid())
            IO.Directory.CreateDirectory(folder)
            f.bak.PerformClick()
            ' The copy is named after the data file plus the current date as dd-MM-yyyy.
            Dim copy = IO.Path.Combine(folder, "prinerel_system_" & Now.ToString("dd-MM-yyyy") & ".mdb")
            Assert.Equal("Backup Saved as " & copy, Screen.LastSaid())
            Assert.Equal(IO.File.ReadAllBytes(source), IO.File.ReadAllBytes(copy))
        Finally
            If made Then IO.File.Delete(source)
        End Try
    End Sub
End Class
