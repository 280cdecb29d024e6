''' <summary>
''' Looks up issued goods by item, by recipient or by both, over all dates or, with r1 checked,
''' between two dates. Load fills the item list from Issue_Item and the recipient list from
''' Issue_Master. Choosing an item shows its unit from Item and its stock line from Stock. Each
''' button adds its filter to the shared select and hands the query and its values to display_data,
''' which binds the grid and totals the quantities. The fields r and i are reused by every loop in
''' the form.
''' </summary>
Public Class Issue_Report
    Dim r, i As Integer
    Dim lds1 As DataSet

    Private Sub Issue_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lds As New DataSet
            st = "select distinct Parti from Issue_Item order by Parti"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            ' One DataSet holds both lists under separate table names, so the second fill does not
            ' mix into the first.
            r = adp.Fill(lds, "Issue_Item")
            For i = 0 To r - 1
                mat.Items.Add(lds.Tables("Issue_Item").Rows(i).Item(0))
            Next
            st = "select distinct Issue_to from Issue_Master order by Issue_to"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            r = adp.Fill(lds, "Issue_Master")
            For i = 0 To r - 1
                ito.Items.Add(lds.Tables("Issue_Master").Rows(i).Item(0))
            Next
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub mat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mat.SelectedIndexChanged
        Try
            uni.Text = ""
            Dim lds As New DataSet
            st = "select * from Item where Commodity=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", mat.Text)
            If adp.Fill(lds, "Item") > 0 Then
                ' Column 1 of the item's Item row is its unit; with no row the unit stays blank.
                uni.Text = lds.Tables("Item").Rows(0).Item(1)
            End If

            st = "select * from Stock where Item_Name=?"
            adp = New OleDb.OleDbDataAdapter(st, cn)
            adp.SelectCommand.Parameters.AddWithValue("?", mat.Text)
            ' Columns 0 and 2 of the item's Stock row fill smat and sqnt; an item without a Stock
            ' row shows its own name and "NA".
            If adp.Fill(lds, "Stock") > 0 Then
                smat.Text = lds.Tables("Stock").Rows(0).Item(0)
                sqnt.Text = lds.Tables("Stock").Rows(0).Item(2)
            Else
                smat.Text = mat.Text
                sqnt.Text = "NA"
                MsgBox(" Item is not available in Stock.")
            End If
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Every query puts Issue_Item.* first, so display_data finds the quantity at position 3.
    ''' </summary>
    Private Const sel As String = "select Issue_Item.*,Issue_Master.Issue_to,Issue_Master.iaddress,Issue_Master.Ref_date " & _
        " from Issue_Item,Issue_Master where Issue_Item.Issue_Id=Issue_Master.Issue_Id"
    Private Const period As String = " and Issue_Master.Ref_date between CDATE(?) and CDATE(?)"

    Private Sub bItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bItem.Click
        If mat.Text.Trim = "" Then
            MsgBox("Please Select An Item")
        ElseIf r1.Checked = True Then
            ' A range whose end date falls before its start is refused before any query runs; the
            ' same check guards each button.
            If dtpto.Value.Date < dtpfrom.Value.Date Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If
            ' With a range, the item goes first, then the start and end dates, turned to text in
            ' the current short date format.
            Call display_data(sel & " and Issue_Item.Parti=?" & period, mat.Text.Trim, CStr(dtpfrom.Value.Date), CStr(dtpto.Value.Date))
        Else
            Call display_data(sel & " and Issue_Item.Parti=?", mat.Text.Trim)
        End If
    End Sub

    Private Sub bItemIto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bItemIto.Click
        If mat.Text.Trim = "" Or ito.Text.Trim = "" Then
            MsgBox("Please Select An Item and Issued To name.")
        ElseIf r1.Checked = True Then
            If dtpto.Value.Date < dtpfrom.Value.Date Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If
            ' Issue_to comes before Parti in both the SQL and the values, as positional binding
            ' needs.
            Call display_data(sel & " and Issue_Master.Issue_to=? and Issue_Item.Parti=?" & period, ito.Text.Trim, mat.Text.Trim, CStr(dtpfrom.Value.Date), CStr(dtpto.Value.Date))
        Else
            Call display_data(sel & " and Issue_Master.Issue_to=? and Issue_Item.Parti=?", ito.Text.Trim, mat.Text.Trim)
        End If
    End Sub

    Private Sub bIto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bIto.Click
        If ito.Text.Trim = "" Then
            MsgBox("Please Select Issued To name.")
        ElseIf r1.Checked = True Then
            If dtpto.Value.Date < dtpfrom.Value.Date Then
                MsgBox("Start Date Cannot be Grater Than End Date")
                Exit Sub
            End If
            Call display_data(sel & " and Issue_Master.Issue_to=?" & period, ito.Text.Trim, CStr(dtpfrom.Value.Date), CStr(dtpto.Value.Date))
        Else
            Call display_data(sel & " and Issue_Master.Issue_to=?", ito.Text.Trim)
        End If
    End Sub

    Public Sub display_data(ByVal st As String, ByVal ParamArray values() As Object)
        Try
            ' A fresh DataSet on each call means the grid shows only the latest query's rows.
            lds1 = New DataSet
            adp = New OleDb.OleDbDataAdapter(st, cn)
            For Each v In values
                ' Parameters are bound by position, so the values must come in the order of the
                ' question marks in st; their names play no part.
                adp.SelectCommand.Parameters.AddWithValue("?", v)
            Next
            r = adp.Fill(lds1, "Issue_Item")
            dg1.DataSource = lds1
            dg1.DataMember = "Issue_Item"
            ' The row count comes from Fill and also bounds the quantity loop.
            icount.Text = "No. of Item=" & r

            Dim tq As Double = 0.0
            For i = 0 To r - 1
                tq = tq + lds1.Tables("Issue_Item").Rows(i).Item(3)
            Next
            totq.Text = "Total Quantity=" & tq
        Catch ex As Exception
            MsgBox("Improper Data" & ex.ToString)
        Finally
            cn.Close()
        End Try
    End Sub
End Class
