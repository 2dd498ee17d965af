' Declares per-instance data tables and a condition string shared across this partial form, and
' builds the designer controls on construction.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmListadoArtPendServiryFactVentas


    Private dtStockComercial As New DataSetImp.EstStockComercialDataTable

    Private Condiciones As String = ""
    Private dtFiltroSeries As New dsAplicacion.SeriesDataTable

    Public Sub New()
        InitializeComponent()
    End Sub


End Class
