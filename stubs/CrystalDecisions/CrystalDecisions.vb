' Stand-in for Crystal Reports (a report renderer that cannot be had here). It renders nothing:
' a report keeps the DataTable handed to SetDataSource, and the viewer shows that table's rows
' in a plain grid.
Namespace CrystalDecisions.Shared
    ''' <summary>Present so that the program's Imports of this namespace resolve.</summary>
    Public Enum ExportFormatType
        NoFormat = 0
    End Enum
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Private _data As System.Data.DataTable

        Public ReadOnly Property DataSource As System.Data.DataTable
            Get
                Return _data
            End Get
        End Property

        Public Sub SetDataSource(ByVal table As System.Data.DataTable)
            _data = table
        End Sub

        Public Sub Refresh()
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly _grid As New System.Windows.Forms.DataGridView
        Private _source As Object

        Public Sub New()
            _grid.Dock = System.Windows.Forms.DockStyle.Fill
            _grid.ReadOnly = True
            _grid.AllowUserToAddRows = False
            Controls.Add(_grid)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        ''' <summary>The grid that shows the report's rows.</summary>
        Public ReadOnly Property Grid As System.Windows.Forms.DataGridView
            Get
                Return _grid
            End Get
        End Property

        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                RefreshReport()
            End Set
        End Property

        Public Sub RefreshReport()
            Dim report = TryCast(_source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            _grid.DataSource = If(report Is Nothing, Nothing, report.DataSource)
        End Sub
    End Class
End Namespace
