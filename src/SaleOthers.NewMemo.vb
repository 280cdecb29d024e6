' Sets up the sales form for a new entry and exports its grid. new_inv clears every input through
' init, then fills the commodity, challan and egg-type lists from the database using the shared
' st, adp, cn and r members. It proposes the next challan number as one above the highest stored.
' cnew repeats only the challan steps. exp_excel copies dg1 into a new Excel workbook, saves and
' reopens it, and releaseObject frees the Excel COM objects afterwards.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Public Class SaleOthers
    Inherits System.Windows.Forms.Form

    Public WithEvents toBal As System.Windows.Forms.TextBox

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub
    Private Sub releaseObject(ByVal obj As Object)

        ' Releasing the runtime wrapper lets the Excel process end once Quit has run; a failed
        ' release is ignored.
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing

        Finally
            ' Forces a collection in both the success and failure cases, so leftover wrappers are
            ' finalized straight away.
            GC.Collect()
        End Try

    End Sub
    Private Sub exp_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exp_excel.Click
        Dim i, j As Integer
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As New Excel.Application
        Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add(misValue)
        Dim xlWorkSheet As Excel.Worksheet = CType(xlWorkBook.Sheets("sheet1"), Excel.Worksheet)

        ' Row 1 holds the column headers, and Excel indices start at 1, hence the i + 1 offset.
        For i = 0 To dg1.ColumnCount - 1
            xlWorkSheet.Cells(1, i + 1) = dg1.Columns(i).HeaderText
        Next

        ' Stops at RowCount - 2, which leaves out the grid's last row (the blank entry row when
        ' the grid allows adding rows). Data row i is written to sheet row i + 2, below the
        ' headers.
        For i = 0 To dg1.RowCount - 2

            For j = 0 To dg1.ColumnCount - 1
                xlWorkSheet.Cells(i + 2, j + 1) = dg1(j, i).Value.ToString()
            Next j

        Next
        ' The relative name "report.xls" resolves against the process's current directory, and the
        ' same name is used to open the file below.
        xlWorkSheet.SaveAs("report.xls")
        xlWorkBook.Close()
        xlApp.Quit()
        ' Excel is quit before its objects are released, so the workbook is already closed when
        ' the wrappers go.
        releaseObject(xlApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)

        MsgBox("You can find the file report.xls")
        System.Diagnostics.Process.Start("excel.Exe", "report.xls")

    End Sub
    Public Sub init()
        dchno.Text = ""
        toAcno.Text = ""
        toBan.Text = ""
        ' With Option Strict Off, numeric 0 is converted to the text "0" on assignment.
        TyNa.Text = 0
        qt.Text = 0
        amt.Text = 0
        rat.Text = 0
        toBal.Text = 0
        bal.Text = 0


        OtherLess1.Text = ""
        OtherAmt1.Text = 0
        OtherLess2.Text = ""
        OtherAmt2.Text = 0
        OtherLess3.Text = ""
        OtherAmt3.Text = 0

        Dim ds As New DataSet

        ' Binding an empty DataSet clears any rows shown in the grid.
        dg1.DataSource = ds

        crem.Text = ""
        cAdd.Text = ""
        tno.Text = ""
        bag.Text = "1"
        qt.Text = "0"
        totB.Text = "0"
        totQ.Text = "0"
        vno.Text = "0"
        cBuy.Text = ""
        comm.Text = ""
        oil.Text = "0"
        ffa.Text = "0"
        oilP.Text = "0"
        oilR.Text = "0"
        ffaR.Text = "0"
        fAmt.Text = "0"
        net.Text = "0"
        net1.Text = "0"
        ttax.Text = "0"

    End Sub
    Private Sub new_inv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles new_inv.Click
        tyg.Text = "NA"
        Dim ds As New DataSet
        rd11.Checked = False
        rd22.Checked = False
        rd33.Checked = False
        init()
        Me.saveMaster.Visible = True
        Me.pur_gb1.Visible = False
        Try
            ' Milling and Paddy are kept out of both commodity lists.
            st = "select Commodity from Item where Commodity not in('Milling','Paddy') order by Commodity"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            comm.Items.Clear()
            comm1.Items.Clear()
            For i = 0 To r - 1
                comm.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)
                comm1.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)
            Next

            st = "select  Challan from SaleMaster order by Challan"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")
            cNo.Items.Clear()
            For i = 0 To r - 1
                cNo.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)

            Next
            st = "select max(Challan) from SaleMaster"
            adp = New OleDbDataAdapter(st, cn)
            ds = New DataSet
            r = adp.Fill(ds, "cha")


            ' When SaleMaster has no rows, max() returns a null, which ToString turns into "".
            ' Numbering then starts at 1.
            If ds.Tables("cha").Rows(0).Item(0).ToString = "" Then
                cNo.Text = 1
            Else
                Dim c As Integer
                ' Late-bound addition under Option Strict Off, so a stored maximum of 41 gives 42.
                c = ds.Tables("cha").Rows(0).Item(0) + 1
                cNo.Text = c
            End If
            ' A failure while loading egg types is reported on its own, and the grid is still
            ' cleared afterwards.
            Try
                st = "select distinct EggType from SaleItem order by 1"
                adp = New OleDbDataAdapter(st, cn)
                ds = New DataSet
                r = adp.Fill(ds, "cha")
                tyg.Items.Clear()
                For i = 0 To r - 1
                    tyg.Items.Add(ds.Tables("cha").Rows(i).Item(0).ToString)

                Next
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            ds = New DataSet
            dg1.DataSource = ds
        Catch ex As Exception
            MsgBox("  Database Read Error " & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Refreshes only the challan list and the next challan number, as new_inv does. It clears the
    ''' three transfer fields without calling init, and runs without a Try, so a database error here
    ''' is not caught.
    ''' </summary>
    Private Sub cnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cnew.Click
        Me.saveMaster.Visible = True
        Me.pur_gb1.Visible = False

        dchno.Text = ""
        toBan.Text = ""
        toAcno.Text = ""

        st = "select  Challan from SaleMaster order by Challan"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        cNo.Items.Clear()
        For i = 0 To r - 1
            cNo.Items.Add(ds1.Tables("cha").Rows(i).Item(0).ToString)
        Next
        st = "select max(Challan) from SaleMaster"
        adp = New OleDbDataAdapter(st, cn)
        ds1 = New DataSet
        r = adp.Fill(ds1, "cha")
        If ds1.Tables("cha").Rows(0).Item(0).ToString = "" Then
            cNo.Text = 1
        Else
            Dim c As Integer
            c = ds1.Tables("cha").Rows(0).Item(0) + 1
            cNo.Text = c
        End If

    End Sub
End Class
