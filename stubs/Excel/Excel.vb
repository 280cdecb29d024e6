' Stand-in for Microsoft Excel's automation interface (a host program that is not on this
' machine). It keeps the cells it is given and SaveAs writes them to the file as plain text:
' one sheet row a line, a tab between cells.
Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add(Optional ByVal template As Object = Nothing) As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _sheets As New System.Collections.Generic.Dictionary(Of String, Worksheet)(System.StringComparer.OrdinalIgnoreCase)

        Public ReadOnly Property Sheets(ByVal name As String) As Object
            Get
                ' Asking for a sheet by a name not yet used makes an empty sheet in this stub,
                ' where Excel fails on an unknown sheet name.
                If Not _sheets.ContainsKey(name) Then _sheets(name) = New Worksheet
                Return _sheets(name)
            End Get
        End Property

        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly _cells As New System.Collections.Generic.Dictionary(Of Integer, System.Collections.Generic.Dictionary(Of Integer, Object))

        ''' <summary>
        ''' Reading a cell gives the stored value itself here, where Excel gives a Range object for
        ''' the cell.
        ''' </summary>
        Public Property Cells(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                If _cells.ContainsKey(row) AndAlso _cells(row).ContainsKey(column) Then Return _cells(row)(column)
                Return Nothing
            End Get
            Set(ByVal value As Object)
                If Not _cells.ContainsKey(row) Then _cells(row) = New System.Collections.Generic.Dictionary(Of Integer, Object)
                _cells(row)(column) = value
            End Set
        End Property

        Public Sub SaveAs(ByVal fileName As String)
            Dim lastRow = 0, lastColumn = 0
            For Each row In _cells
                lastRow = System.Math.Max(lastRow, row.Key)
                For Each column In row.Value.Keys
                    lastColumn = System.Math.Max(lastColumn, column)
                Next
            Next
            Using w As New System.IO.StreamWriter(fileName)
                For r = 1 To lastRow
                    Dim line As New System.Collections.Generic.List(Of String)
                    For c = 1 To lastColumn
                        line.Add(System.Convert.ToString(Cells(r, c)))
                    Next
                    w.WriteLine(String.Join(vbTab, line))
                Next
            End Using
        End Sub
    End Class
End Namespace
