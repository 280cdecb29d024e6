' Builds a combined inward (purchase) and outward (issue) report for one item over a date range,
' and shows that item's current stock quantity. Button3_Click joins each item table to its master
' table in one query per side and writes row counts and totals to labels. Button1_Click instead
' loads the master ids first and then queries the item rows once per id. The handlers share the
' class-level st, adp and cn and several datasets, so each one rebuilds adp before it fills.
Imports System.Data.OleDb
Public Class Combined_Report
   


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtpar1.Text.Trim = "" Then
            MsgBox("Please Enter Item Name")
            txtpar1.Focus()
            Exit Sub
        End If


        Try
            ' These datasets are fields that persist between clicks; clearing them stops earlier
            ' search results from piling up with the new rows.
            ds11.Clear()
            ds12.Clear()
            Dim ds10 As New DataSet
            If dtpfrom.Value > dtpto.Value Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If

            
            ' Between is inclusive at both ends. The start date comes from Value.Date but the end
            ' date comes from the picker's displayed text, and CDATE parses both strings.
            st = "select Purchase_id from Purchase_Master where  Purchase_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "') "
            adp = New OleDbDataAdapter(st, cn)
            ds10.Clear()
            adp.Fill(ds10, "Purchase_Master")
            ds11.Clear()
            ' Runs one query per purchase id. Fill appends into the same Purchase_Item table, so
            ' ds11 gathers matches across ids: three purchases in range means three queries, each
            ' adding its matching rows.
            For a As Integer = 0 To ds10.Tables("Purchase_Master").Rows.Count - 1
                Dim pid As Integer = ds10.Tables("Purchase_Master").Rows(a).Item(0)
                st = "select * from Purchase_Item where Purchase_Id=" & pid & " and item_Name=? "
                adp = New OleDbDataAdapter(st, cn)
                ' OleDb binds "?" by position and ignores the name, so this one value fills the
                ' single placeholder.
                adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text.Trim)
                adp.Fill(ds11, "Purchase_Item")

                dg1.DataSource = ds11
                dg1.DataMember = "Purchase_Item"
                ' The headers are set by column index, so they depend on Purchase_Item's column
                ' order; a table with fewer than six columns makes this throw.
                dg1.Columns(0).HeaderText = " ID "
                dg1.Columns(1).HeaderText = " Particular "
                dg1.Columns(2).HeaderText = " Mesurement Type "
                dg1.Columns(3).HeaderText = " Quantity"
                dg1.Columns(4).HeaderText = " Unit Rate"
                dg1.Columns(5).HeaderText = " Remarks "


            Next
        Catch ex As Exception
            MsgBox("Data Error" + ex.ToString)
        End Try
        Try
            Dim ds01 As New DataSet
            st = "select Issue_id from Issue_Master where   Ref_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "') "
            adp = New OleDbDataAdapter(st, cn)
            ds01.Clear()

            adp.Fill(ds01, "Issue_Master")
            ds12.Clear()
            ' Same per-id pattern as the purchase side. Issue rows match on the parti column
            ' rather than item_name.
            For b As Integer = 0 To ds01.Tables("Issue_Master").Rows.Count - 1
                Dim iid As Integer = ds01.Tables("Issue_Master").Rows(b).Item(0)
                st = "select * from Issue_Item where Issue_id=" & iid & " and parti=?"
                adp = New OleDbDataAdapter(st, cn)
                adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text.Trim)
                adp.Fill(ds12, "Issue_Item")

                dg2.DataSource = ds12
                dg2.DataMember = "Issue_Item"

                dg2.Columns(0).HeaderText = " ID "
                dg2.Columns(1).HeaderText = " Particular "
                dg2.Columns(2).HeaderText = " Mesurement Type "
                dg2.Columns(3).HeaderText = " Quantity"
                dg2.Columns(4).HeaderText = " Remarks "


            Next
        Catch ex As Exception
            MsgBox("Data Error" + ex.ToString)
        Finally
            cn.Close()
        End Try

        Try
            st = "select * from Stock where Item_Name=?"
            ds3.Clear()
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text)
            ' Opening cn explicitly means Fill leaves it open afterwards, hence the Close straight
            ' after.
            cn.Close()
            cn.Open()
            Dim a As Integer = adp.Fill(ds3, "Stock")
            cn.Close()
            If a > 0 Then
                ' Shows the third column of the first matching Stock row; any further matches are
                ' ignored.
                TXTRS1.Text = ds3.Tables("Stock").Rows(0).Item(2)
            Else
                MsgBox("No Item in Stock")
            End If
        Catch ex As Exception
            MsgBox("Data Error" + ex.ToString)
        Finally
            cn.Close()
        End Try

    End Sub

    Private Sub Combined_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try


            ds.Clear()
            ' Items are added on each load without clearing first. Sorted then orders the whole
            ' list alphabetically.
            txtpar1.SelectedItem = " Select An Item"
            st = "select DISTINCT Commodity from Item order by Commodity"
            adp = New OleDbDataAdapter(st, cn)
            adp.Fill(ds, "Item")
            For i As Integer = 0 To ds.Tables("Item").Rows.Count - 1
                txtpar1.Items.Add(ds.Tables("Item").Rows(i).Item(0))
            Next
            txtpar1.Sorted = True
            ds11.Clear()
            ds12.Clear()
        Catch ex As Exception
            MsgBox("Data Error")
        Finally

        End Try


    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim p As New Print_Combined
        p.Show()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If dtpfrom.Value > dtpto.Value Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If
            Dim ds10 As New DataSet
            Dim a, b As Integer
            Dim c, d As Double
            If txtpar1.Text = "" Then
                ' An empty item box drops the item filter, so every purchase in the range is
                ' listed and totalled.
                st = "select Purchase_Item.*,Purchase_Master.Purchase_date,Purchase_Master.Supplier,Purchase_Master.saddress  from Purchase_Item,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Master.Purchase_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "')"
            Else
                st = "select Purchase_Item.*,Purchase_Master.Purchase_date,Purchase_Master.Supplier,Purchase_Master.saddress  from Purchase_Item,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Item.item_name=? and Purchase_Master.Purchase_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "')"
            End If

            adp = New OleDbDataAdapter(st, cn)
            ' The parameter is added only when the query above has a placeholder; both checks must
            ' stay in step.
            If txtpar1.Text <> "" Then adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text.Trim)
            a = adp.Fill(ds10, "pur")
            dg1.DataSource = ds10
            dg1.DataMember = "pur"
            ' With no inward rows the totals below come out 0, and the issue and stock parts
            ' still load.
            If a = 0 Then
                MsgBox("Data not available from Inward.")
            End If
            c = 0
            d = 0
            ' For zero rows a = 0, so the loop does not run.
            For i As Integer = 0 To a - 1
                ' Adding a String to a Double relies on implicit conversion. Rows holding "5" and
                ' "2.5" at position 3 give c = 7.5. A null or non-numeric cell throws into the
                ' Catch.
                c = c + ds10.Tables("pur").Rows(i).Item(3).ToString
                ' d sums the column at position 5 for the amount label.
                d = d + ds10.Tables("pur").Rows(i).Item(5).ToString

            Next
            icount.Text = "No. of Item=" & a
            totq.Text = "Total Quantity=" & c
            tota.Text = "Total Amount=" & d


            Dim ds11 As New DataSet
            If txtpar1.Text = "" Then
                st = "select Issue_Item.*,Issue_Master.ref_date,Issue_Master.issue_to,Issue_Master.iaddress  from Issue_Item,Issue_Master  where Issue_Item.Issue_id=Issue_Master.Issue_id and Issue_Master.Ref_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "')"
            Else
                st = "select Issue_Item.*,Issue_Master.ref_date,Issue_Master.issue_to,Issue_Master.iaddress  from Issue_Item,Issue_Master  where Issue_Item.Issue_id=Issue_Master.Issue_id and Issue_Item.parti=? and Issue_Master.Ref_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "')"
            End If

            adp = New OleDbDataAdapter(st, cn)
            If txtpar1.Text <> "" Then adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text.Trim)
            b = adp.Fill(ds11, "Issue")
            dg2.DataSource = ds11
            dg2.DataMember = "Issue"
            If b = 0 Then
                MsgBox("Data not available from Issue.")
                icount1.Text = "No. of Item=0"
                totq1.Text = "Total Quantity=0"
            Else
                ' d is reused here; the purchase amount has already been written to tota, so
                ' resetting it loses nothing shown.
                d = 0
                For i As Integer = 0 To b - 1

                    d = d + ds11.Tables("Issue").Rows(i).Item(3).ToString

                Next


                icount1.Text = "No. of Item=" & b
                totq1.Text = "Total Quantity=" & d
            End If
            ' Stock is looked up only for a named item; the whole-range report stops here.
            If txtpar1.Text.Trim = "" Then
                Exit Sub
            End If
            st = "select quantity from stock where Item_Name=?"
            adp = New OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text.Trim)
            Dim ds As New DataSet
            Dim c1 As Integer = adp.Fill(ds, "Item")
            If c1 = 0 Then
                MsgBox("The item is not present in Stock.")
                Exit Sub
            End If
            ' Takes quantity from the first matching stock row.
            TXTRS1.Text = ds.Tables("Item").Rows(0).Item(0)
        Catch ex As Exception
            MsgBox("Improper Data" + ex.ToString)

        Finally
            cn.Close()

        End Try
    End Sub



    Private Sub rd1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


            Dim ds As New DataSet
            ds.Clear()
            txtpar1.Text = ""
            ' The list is emptied and then refilled from item names that appear in purchases,
            ' rather than from the Item table used on load.
            txtpar1.Items.Clear()
            st = "select distinct item_name from Purchase_Item"
            adp = New OleDbDataAdapter(st, cn)
            adp.Fill(ds, "Purchase_Item")
            For i As Integer = 0 To ds.Tables("Purchase_Item").Rows.Count - 1
                txtpar1.Items.Add(ds.Tables("Purchase_Item").Rows(i).Item(0))
            Next
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub txtpar1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpar1.SelectedIndexChanged
        Try
            Dim ds13 As New DataSet
            st = "select m_type from Item where Commodity=?"

            adp = New OleDbDataAdapter(st, cn)
            ' Uses the box text, which is already the newly selected entry when this event fires.
            adp.SelectCommand.Parameters.AddWithValue("?", txtpar1.Text)
            adp.Fill(ds13, "Item")
            ' Rows(0) throws when no Item row matches. The Catch turns that into a "Data Error"
            ' message and leaves mea unchanged.
            mea.Text = ds13.Tables("Item").Rows(0).Item(0)

        Catch ex As Exception
            MsgBox("Data Error")
        Finally

        End Try
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
