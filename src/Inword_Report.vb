''' <summary>
''' Report form that lists purchase lines for a chosen item, supplier or both, optionally limited to
''' a purchase-date range, in a grid with a row count and totals. Clicking the mat and txtsupplier
''' combo boxes reloads their choices from distinct values in Purchase_Item and Purchase_Master, and
''' choosing an item also shows its unit and current stock. Each of the three report buttons builds
''' a join on Purchase_Id, adds the date clause only when r1 is checked, and passes the query to
''' display_data, which fills the grid and sums the rows. All queries go through the shared st, adp
''' and cn, and the field r carries the row count of the last fill.
''' </summary>
Public Class Inword_Report
    ''' <summary>
    ''' r holds the row count from the last adapter fill and is written by txtsupplier_Click,
    ''' display_data and the item-selection handler; i is display_data's loop counter.
    ''' </summary>
    Dim r, i As Integer
    ''' <summary>
    ''' lds1 is rebuilt on every display_data call and stays bound to dg1 until the next report
    ''' replaces it.
    ''' </summary>
    Dim lds1 As DataSet
    Private Sub Inword_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ds11.Clear()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim f As New Print_Inword()
        f.Show()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub txtsupplier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsupplier.Click
        Try
            Dim I As Integer
            Dim ds11 As New DataSet
            ds11.Clear()
            txtsupplier.Items.Clear()
            txtsupplier.Text = ""
            ' Only one column is selected, so Item(0) below reads the supplier name, and DISTINCT
            ' keeps each name once in the list.
            st = "select distinct Supplier from Purchase_Master"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ' Fill returns the number of rows it added, which becomes the loop bound; this also
            ' overwrites the form's r.
            r = adp.Fill(ds11, "Purchase_Master")
            txtsupplier.Items.Clear()
            For I = 0 To r - 1
                txtsupplier.Items.Add(ds11.Tables("Purchase_Master").Rows(I).Item(0))

            Next
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub mat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            uni.Text = ""

            st = "select * from Item where Commodity='" & mat.Text.Replace("'", "''") & "'"
            ds2.Clear()
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(ds2, "Item")
            uni.Text = ds2.Tables("Item").Rows(0).Item(1)

            Dim ds12 As New DataSet
            st = "select * from Stock where Item_Name='" & mat.Text.Replace("'", "''") & "'"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim n As Integer = adp.Fill(ds12, "Stock")

            If Not (n = 0) Then
                smat.Text = ds12.Tables("Stock").Rows(0).Item(0)
                sqnt.Text = ds12.Tables("Stock").Rows(0).Item(2)
            Else
                smat.Text = mat.Text
                sqnt.Text = "NA"
                MsgBox(" Item is not available in Stock.")
            End If

        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub bItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bItem.Click
        If mat.Text.Trim = "" Then
            MsgBox("Please Select An Item")
        ElseIf r1.Checked = True Then
            ' Value includes the time of day, so this check compares full date-times, while the
            ' query uses the date part of dtpfrom and the display text of dtpto.
            If dtpto.Value < dtpfrom.Value Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If

            ' The joined master columns come after Purchase_Item.*, so the positional indexes
            ' summed in display_data still point at Purchase_Item columns. BETWEEN is inclusive,
            ' so purchases on both end dates are listed.
            st = "select Purchase_Item.*,Purchase_Master.Supplier,Purchase_Master.saddress,Purchase_Master.Purchase_Date " & _
                    " from Purchase_Item ,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Item.item_Name='" & mat.Text.Trim.Replace("'", "''") & "' and" & _
                    " Purchase_Master.Purchase_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "')"

        Else
            ' Without r1 checked, no date clause is added, so every purchase of the item is
            ' listed.
            st = "select Purchase_Item.*,Purchase_Master.Supplier,Purchase_Master.saddress,Purchase_Master.Purchase_Date " & _
                " from Purchase_Item,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Item.item_Name='" & mat.Text.Trim.Replace("'", "''") & "'"

        End If
        Call display_data(st)
    End Sub
    Public Sub display_data(ByVal st As String)

        Try
            ' A fresh DataSet on each call keeps rows from the previous report out of the grid and
            ' the totals.
            lds1 = New DataSet
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ' The table is filled and read as "Purchase_item" but bound as "Purchase_Item".
            ' DataSet name lookup falls back to a case-insensitive match when only one table fits,
            ' so don't add a second table whose name differs only in case.
            r = adp.Fill(lds1, "Purchase_item")
            dg1.DataSource = lds1
            dg1.DataMember = "Purchase_Item"

            icount.Text = "No. of Item=" & r

            Dim tq As Double = 0.0
            Dim ta As Double = 0.0

            ' With zero rows the loop is skipped and both totals show 0.
            If r <> 0 Then

                For i = 0 To r - 1
                    ' Columns 3 and 5 are read by position from Purchase_Item.* and feed the
                    ' quantity and amount totals. For two rows with 2 and 5 in column 3 and 100
                    ' and 250 in column 5, tq is 7 and ta is 350, shown as "Total Quantity=7" and
                    ' "Total Amount=350".
                    tq = tq + lds1.Tables("Purchase_item").Rows(i).Item(3)
                    ta = ta + lds1.Tables("Purchase_item").Rows(i).Item(5)
                Next
            End If

            totq.Text = "Total Quantity=" & tq
            tota.Text = "Total Amount=" & ta
            ' TXTRS repeats the amount label text.
            TXTRS.Text = tota.Text


        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
            ' Fill opens a closed connection and closes it again afterwards; closing here also
            ' closes cn if it was left open, and it runs even when the query fails.
            cn.Close()
        End Try
    End Sub

    Private Sub bItemSupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bItemSupp.Click
        ' Both an item and a supplier are required, and either one blank stops the report.
        If mat.Text.Trim = "" Or txtsupplier.Text.Trim = "" Then
            MsgBox("Please Select An Item and Supplier name.")

        ElseIf r1.Checked = True Then
            If dtpto.Value < dtpfrom.Value Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If
            ' The Supplier column is left out of the select because every row already matches the
            ' chosen supplier.
            st = "select Purchase_Item.*,Purchase_Master.saddress,Purchase_Master.Purchase_Date " & _
                        " from Purchase_Item,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Master.Supplier='" & txtsupplier.Text.Trim.Replace("'", "''") & "' and Purchase_Item.item_Name='" & mat.Text.Trim.Replace("'", "''") & "'   and" & _
                        " Purchase_Master.Purchase_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "')"
        Else
            st = "select Purchase_Item.*,Purchase_Master.saddress,Purchase_Master.Purchase_Date " & _
                    " from Purchase_Item,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Master.Supplier='" & txtsupplier.Text.Trim.Replace("'", "''") & "' and Purchase_Item.item_Name='" & mat.Text.Trim.Replace("'", "''") & "'"

        End If
        Call display_data(st)
    End Sub

    Private Sub bSupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSupp.Click
        If txtsupplier.Text.Trim = "" Then
            MsgBox("Please Select An Item")
        ElseIf r1.Checked = True Then
            If dtpto.Value < dtpfrom.Value Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If
            ' The dates work as in bItem_Click: the start is the date part of dtpfrom, and the end
            ' is dtpto's text parsed by CDATE.
            st = "select Purchase_Item.*,Purchase_Master.saddress,Purchase_Master.Purchase_date " & _
                    " from Purchase_Item,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Master.Supplier='" & txtsupplier.Text.Trim.Replace("'", "''") & "' and" & _
                    " Purchase_Master.Purchase_date between CDATE ('" & dtpfrom.Value.Date & "') and CDATE('" & dtpto.Text.Trim & "')"
        Else
            st = "select Purchase_Item.*,Purchase_Master.saddress,Purchase_Master.Purchase_date " & _
                    " from Purchase_Item,Purchase_Master  where Purchase_Item.Purchase_id=Purchase_Master.Purchase_id and Purchase_Master.Supplier='" & txtsupplier.Text.Trim.Replace("'", "''") & "'"

        End If
        Call display_data(st)
    End Sub

    Private Sub mat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mat.Click
        Try
            Dim I As Integer
            ' This local ds11 shadows the form-level one cleared in Load, so each click starts
            ' from an empty set.
            Dim ds11 As New DataSet
            ds11.Clear()
            mat.Text = ""
            mat.Items.Clear()
            st = "select distinct item_name from Purchase_Item"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.Fill(ds11, "Purchase_Item")
            mat.Items.Clear()
            ' The loop bound comes from the table's row count rather than Fill's return value, so
            ' r is left unchanged here.
            For I = 0 To ds11.Tables("Purchase_Item").Rows.Count - 1
                mat.Items.Add(ds11.Tables("Purchase_Item").Rows(I).Item(0))

            Next
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
        End Try
    End Sub

    Private Sub mat_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mat.SelectedIndexChanged
        Try
            uni.Text = ""

            ' Replace doubles single quotes, so a name such as O'Brien stays inside the SQL
            ' literal as O''Brien.
            st = "select * from Item where Commodity='" & mat.Text.Replace("'", "''") & "'"
            ds2.Clear()
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ' r is the shared field, so choosing an item overwrites the count that display_data
            ' last set.
            r = adp.Fill(ds2, "Item")
            If Not (r = 0) Then
                ' Column 1 of the first matching Item row fills uni; with no match, the message
                ' box shows the count 0.
                uni.Text = ds2.Tables("Item").Rows(0).Item(1)
            Else
                MsgBox(r)
            End If

            Dim ds12 As New DataSet
            st = "select * from Stock where Item_Name='" & mat.Text.Replace("'", "''") & "'"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            Dim n As Integer = adp.Fill(ds12, "Stock")

            ' When stock exists, the first Stock row gives column 0 to smat and column 2 to sqnt;
            ' otherwise smat repeats the selection and sqnt shows NA.
            If Not (n = 0) Then
                smat.Text = ds12.Tables("Stock").Rows(0).Item(0)
                sqnt.Text = ds12.Tables("Stock").Rows(0).Item(2)
            Else
                smat.Text = mat.Text
                sqnt.Text = "NA"
                MsgBox(" Item is not available in Stock.")
            End If

        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
        End Try
    End Sub
End Class
