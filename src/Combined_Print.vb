' Typed report of the program: the rows it is given through SetDataSource are what it shows.
Public Class Combined_Print
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
