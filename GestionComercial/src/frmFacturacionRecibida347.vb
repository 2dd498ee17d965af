' Builds a per-supplier summary of received invoices for one year and lets the user print it.
' Every filter control calls ActivarTimer, which restarts Timer1 so that a burst of edits ends in
' a single Filtrar3 call on the next tick. Filtrar3 queries the year total and the four quarterly
' totals of each supplier and loads them into TablaClientes, sorted by OrdenDatosClientes. Column
' header clicks rebuild that sort expression from the column Tags set in AsociarDatasetTabla, so
' those Tags must be in place before any sort. Printing reads the grid rows as they are shown, so
' it reflects the last filter and sort.
Imports System.Runtime.InteropServices

Imports GestionComercial.ModuloPrincipal
Imports GestionComercial.ModuloComun

Public Class frmFacturacionRecibida347

    Private OrdenDatosFacturas As String = ""
    Private OrdenDatosConceptos As String = ""
    ''' <summary>
    ''' DataView sort expression for the supplier grid, built from column Tags; while it is empty
    ''' the rows keep the order the query returns.
    ''' </summary>
    Private OrdenDatosClientes As String = ""

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Private Sub frmFacturacionRecibida347_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Reapplied on every resize, so the title-bar buttons stay hidden and the form closes only
        ' through btnCerrar or Escape.
        ControlBox = False
    End Sub

    Private Sub frmFacturacionRecibida347_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Tags must be set before any header click, because the sort expression is built from
        ' them.
        AsociarDatasetTabla()

        ' Raises numAnyo.ValueChanged, and so starts the first query, only when the current year
        ' differs from the control's existing value.
        numAnyo.Value = Now.Year

    End Sub

    ''' <summary>
    ''' Each Tag holds the name of the matching field in the query result, for example "Proveedor"
    ''' for the supplier column, so that a clicked column can be turned straight into a DataView
    ''' sort key.
    ''' </summary>
    Private Sub AsociarDatasetTabla()
        cCliente3.Tag = "Proveedor"
        cImporte3.Tag = "Importe"
        cVal1.Tag = "Imp1"
        cVal2.Tag = "Imp2"
        cVal3.Tag = "Imp3"
        cVal4.Tag = "Imp4"
        cCIF.Tag = "Cif"
        cDireccion.Tag = "Direccion"
        cCodPostal.Tag = "CPostal"
        cPoblacion.Tag = "Poblacion"
        cTelefono.Tag = "Telefono"

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmFacturacionRecibida347_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' With Shift held, neither key is handled; Escape closes only while btnCerrar is enabled
        ' and visible, so disabling that button also blocks the key.
        Dim btn As ToolStripButton = Nothing
        If Not (e.Shift) Then
            Select Case e.KeyCode
                Case Keys.Escape
                    btn = btnCerrar
                    If btn Is Nothing = False Then
                        If btn.Enabled And btn.Visible Then
                            Me.Close()
                        End If
                    End If
                Case Keys.Enter
                    SendEnter(Me)

            End Select
        End If
    End Sub

    Private Sub frmFacturacionRecibida347_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Pending messages are processed before the timer restarts, so each activation of the form
        ' refreshes the grid once on the next tick.
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Each UNION ALL branch sums FacturasEntrada.Total per supplier into one column: the whole
    ''' year goes into Importe and each quarter into Imp1 to Imp4, with zeros in the other columns.
    ''' The outer query then adds the branches up by supplier. For example, 100 in February and 50
    ''' in August give the rows (150,0,0,0,0), (0,100,0,0,0) and (0,0,0,50,0), which become a single
    ''' row with Importe 150, Imp1 100 and Imp3 50.
    ''' </summary>
    Private Sub Filtrar3()
        Dim datos As New DataTable

        ' Drops invoices whose series, the first character of NFactura, is flagged OcultarSerie; a
        ' null flag is treated as 'False', so the invoice is kept.
        Dim condmes As String = " and isNull(SeriesFacturasEntrada.OcultarSerie,'False') = 'False'"


        Dim datosTabla As DataView

        Dim cNombre As String
        Dim cScripMoneda As String = ""
        Dim cScripPagos As String = ""
        If chCliente3.Checked = True Then
            ' Quotes are doubled so that an apostrophe in the name cannot end the SQL literal. The
            ' CI_AI collation makes the substring match ignore case and accents.
            cNombre = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente3.Text, "'", "''") & "%'"
        Else
            cNombre = ""
        End If
        Dim cHaving As String

        Dim cFechasFacturas As String = " AND Year(FacturasEntrada.Fecha)='" & numAnyo.Value & "' "

        Dim cSript As String = ""

        Dim cPais As String
        If Me.ckPais.Checked = True Then
            ' Country is a substring match, so a short text can match several countries.
            cPais = " AND Proveedores.Pais like '%" & Replace(txtPais.Text, "'", "''") & "%'"
        Else
            cPais = ""
        End If


        If chImporte3.Checked = True Then
            ' HAVING applies to the outer grouping, so the threshold is compared with each
            ' supplier's annual total, not with single invoices. The comma is swapped for a dot,
            ' so "3005,06" becomes '3005.06'.
            cHaving = " HAVING SUM(Importe)>= '" & Replace(Replace(Me.txtImporte3.Text, ",", "."), "'", "''") & "'"
        Else
            cHaving = ""
        End If

        ' The same fragment goes into all five branches, so the year total and the quarters cover
        ' exactly the same invoices; cScripMoneda is always empty here.
        Dim filtro As String = cFechasFacturas & cNombre & cPais & cScripMoneda & condmes


        ConsultaSQL("SELECT Cast(Sum(Importe) AS Numeric(10,2)) AS Importe,Cast(Sum(Imp1) AS Numeric(10,2)) As Imp1,Cast(Sum(Imp2) AS Numeric(10,2)) As Imp2,Cast(Sum(Imp3) AS Numeric(10,2)) As Imp3 ,Cast(Sum(Imp4) AS Numeric(10,2)) As Imp4,T1.Proveedor As Proveedor,T1.CIF,T1.CPostal,T1.Direccion,T1.Poblacion,T1.Telefono  FROM " & _
                    " (SELECT SUM(FacturasEntrada.Total) AS Importe,0 AS Imp1,0 AS Imp2,0 AS Imp3,0 As Imp4, Proveedores.Nombre AS Proveedor,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono  FROM FacturasEntrada INNER JOIN SeriesFacturasEntrada ON SeriesFacturasEntrada.Serie=Substring(NFactura,1,1) INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor" & _
                    " WHERE 1=1  " & filtro & _
                    " GROUP BY Proveedores.Nombre,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono  " & _
                    " UNION ALL " & _
                    " SELECT 0 AS Importe,SUM(FacturasEntrada.Total) AS Imp1,0 AS Imp2,0 AS Imp3,0 As Imp4, Proveedores.Nombre AS Proveedor,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono " & _
                     " FROM FacturasEntrada INNER JOIN SeriesFacturasEntrada ON SeriesFacturasEntrada.Serie=Substring(NFactura,1,1) INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor" & _
                     " WHERE 1=1 and Month(FacturasEntrada.Fecha) in ('1','2','3') " & filtro & _
                     " GROUP BY Proveedores.Nombre,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono  " & _
                     " UNION ALL " & _
                    " SELECT 0 AS Importe,0 AS Imp1,SUM(FacturasEntrada.Total)  AS Imp2,0 AS Imp3,0 As Imp4, Proveedores.Nombre AS Proveedor,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono " & _
                     " FROM FacturasEntrada INNER JOIN SeriesFacturasEntrada ON SeriesFacturasEntrada.Serie=Substring(NFactura,1,1) INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor" & _
                     " WHERE 1=1 and Month(FacturasEntrada.Fecha) in ('4','5','6')  " & filtro & _
                     " GROUP BY Proveedores.Nombre,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono  " & _
                     " UNION ALL " & _
                    " SELECT 0 AS Importe,0 AS Imp1,0 AS Imp2,SUM(FacturasEntrada.Total)  AS Imp3,0 As Imp4, Proveedores.Nombre AS Proveedor,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono " & _
                     " FROM FacturasEntrada INNER JOIN SeriesFacturasEntrada ON SeriesFacturasEntrada.Serie=Substring(NFactura,1,1) INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor" & _
                     " WHERE 1=1  and Month(FacturasEntrada.Fecha) in ('7','8','9')  " & filtro & _
                     " GROUP BY Proveedores.Nombre,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono  " & _
                     " UNION ALL " & _
                    " SELECT 0 AS Importe,0 AS Imp1,0 AS Imp2,0 AS Imp3,SUM(FacturasEntrada.Total) As Imp4, Proveedores.Nombre AS Proveedor,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono " & _
                     " FROM FacturasEntrada INNER JOIN SeriesFacturasEntrada ON SeriesFacturasEntrada.Serie=Substring(NFactura,1,1) INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor" & _
                     " WHERE 1=1  and Month(FacturasEntrada.Fecha) in ('10','11','12')  " & filtro & _
                     " GROUP BY Proveedores.Nombre,Proveedores.CIF,Proveedores.CPostal,Proveedores.Direccion,Proveedores.Poblacion,Proveedores.Telefono ) As T1 GROUP BY T1.Proveedor,T1.CIF,T1.CPostal,T1.Direccion,T1.Poblacion,T1.Telefono  " & cHaving, datos, -1)

        ' ToTable copies the rows in sorted order, so the grid receives them already sorted by
        ' OrdenDatosClientes.
        datosTabla = New DataView(datos, "", OrdenDatosClientes, DataViewRowState.CurrentRows)

        ActualizarDatosTabla(datosTabla.ToTable, TablaClientes, "", 0, False, Nothing)

    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub opContabilizadas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub opNoContabilizadas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub chProforma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub


    Private Sub ActivarTimer()
        ' Stopping and re-enabling the timer starts its interval again, so each new edit postpones
        ' the query instead of adding another one.
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so that one tick runs exactly one query, and only while the
        ' first tab is selected.
        Me.Timer1.Stop()
        Me.Timer1.Enabled = False

        If TabControl1.SelectedIndex = 0 Then
            Filtrar3()
        End If

    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtDesde2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtHasta2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub chProforma2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub txtCliente2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub

    Private Sub txtConcepto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub

    Private Sub rbNacional_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub rbExtranjero_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub btnBuscar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar3.Click
        Dim nuevoBuscador As New dlgBuscador
        Dim dsX As DataSet
        nuevoBuscador.Owner = Me
        nuevoBuscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        nuevoBuscador.Cargar = True
        nuevoBuscador.ShowDialog()

        ' An empty Codigo means no supplier was chosen, and the filter is left as it was. Setting
        ' the text also fires txtCliente3_TextChanged, which restarts the timer as well.
        If nuevoBuscador.Codigo <> "" Then
            txtCliente3.Text = nuevoBuscador.Nombre
            ActivarTimer()
        End If
        nuevoBuscador.Dispose()

    End Sub

    Private Sub chCliente3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente3.CheckedChanged
        ' The name filter is read from Checked in Filtrar3, so hiding the box also removes the
        ' filter, whatever text it still holds.
        If chCliente3.Checked = True Then
            txtCliente3.Visible = True
            btnBuscar3.Visible = True
            txtCliente3.Focus()
        Else
            txtCliente3.Visible = False
            btnBuscar3.Visible = False
        End If
        ActivarTimer()
    End Sub

    Private Sub txtImporte3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporte3.TextChanged
        FormatoTextBox(sender, 6)
        ActivarTimer()
    End Sub

    Private Sub chImporte3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chImporte3.CheckedChanged
        ' The threshold text is used only while this box is checked.
        If chImporte3.Checked = True Then
            txtImporte3.Visible = True
            Label18.Visible = True
        Else
            txtImporte3.Visible = False
            Label18.Visible = False
        End If
        ActivarTimer()

    End Sub

    Private Sub txtCliente3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente3.TextChanged
        FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub


    Private Sub dtDesde3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtHasta3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub rbNacional3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub rbExtranjero3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub TablaClientes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaClientes.CellContentClick

    End Sub


    Private Sub TablaClientes_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles TablaClientes.ColumnHeaderMouseClick
        ' The toggle depends on the previous expression, not on which column was clicked. From
        ' empty, a click on the total gives "Importe, Proveedor", the next click gives "Importe
        ' DESC , Proveedor", and the one after that gives ascending again. The supplier name is
        ' always the second key.
        If (InStr(OrdenDatosClientes, "DESC ") = 0 And OrdenDatosClientes <> "") Then
            OrdenDatosClientes = TablaClientes.Columns(e.ColumnIndex).Tag & " DESC , " & TablaClientes.Columns(Me.cCliente3.Name).Tag
        Else
            OrdenDatosClientes = TablaClientes.Columns(e.ColumnIndex).Tag & ", " & TablaClientes.Columns(Me.cCliente3.Name).Tag
        End If

        ' Calls Filtrar3 directly rather than through the timer, so a sort takes effect at once
        ' with a fresh query.
        Filtrar3()
    End Sub

    Private Sub chProforma3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub


    Private Sub numAnyo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numAnyo.ValueChanged
        ActivarTimer()
    End Sub

    Private Sub ListadoModelo347ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ckPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPais.CheckedChanged
        ' As with the other filters, the country text is applied only while ckPais is checked.
        If ckPais.Checked = True Then
            PanelPais.Visible = True
        Else
            PanelPais.Visible = False
        End If
        ActivarTimer()
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
        ActivarTimer()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirFacturas(1)
    End Sub

    ''' <summary>
    ''' Prints the suppliers of the grid, the year's model 347 listing: CIF, name, town and the
    ''' year's total of each, with the report of bases by supplier. Tipo 1 is the listing the
    ''' window asks for.
    ''' </summary>
    Private Sub ImprimirFacturas(ByVal Tipo As Integer)
        Dim dlg As New dlgImprimir
        Dim datos As New datosImp2
        Dim Total As Double = 0

        ' Rows come from the grid as filtered and sorted on screen, with no new query. Total adds
        ' up the unformatted amounts, so rounding in the "#,##0.00" text does not build up in the
        ' sum.
        For Each fila As DataGridViewRow In TablaClientes.Rows
            datos.Lineas.AddLineasRow("", CStr(ExtraeCampo(fila.Cells(cCIF.Index).Value, "")), CStr(ExtraeCampo(fila.Cells(cCliente3.Index).Value, "")), CStr(ExtraeCampo(fila.Cells(cPoblacion.Index).Value, "")), Format(CDbl(ExtraeCampo(fila.Cells(cImporte3.Index).Value, 0)), "#,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
            Total += CDbl(ExtraeCampo(fila.Cells(cImporte3.Index).Value, 0))
        Next
        ' A single header row carries the year, the title, the company name in upper case and the
        ' grand total.
        datos.Cabecera.AddCabeceraRow("Ejercicio " & numAnyo.Value & vbCrLf, "DECLARACIÓN ANUAL DE OPERACIONES CON TERCEROS (MODELO 347) - PROVEEDORES", ModuloComun.NombreEmpresa.ToUpper, Format(Total, "#,##0.00"), "Importe", "PROVEEDOR", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

        Dim lfact As New ListadoBasesProv
        dlg.Owner = Me
        ' The report is bound to the filled dataset before it is assigned to the viewer and
        ' refreshed, so the dialog opens already showing the data.
        lfact.SetDataSource(datos)
        dlg.Impresora.ReportSource = lfact
        dlg.Impresora.Refresh()
        dlg.ShowDialog()
    End Sub
End Class
