''' <summary>
''' Report class of the layout rptEstStockComercialPorTemporadaSTC.rpt. The program uses it, and the first commit holds neither its
''' generated class nor the .rpt: the report engine finds the layout by FullResourceName, and here
''' the report stand-in shows, prints and exports the data the caller sets with SetDataSource.
''' </summary>
Public Class rptEstStockComercialPorTemporadaSTC
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptEstStockComercialPorTemporadaSTC.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.rptEstStockComercialPorTemporadaSTC.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class
