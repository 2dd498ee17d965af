' Builds the yearly model 347 customer listing: for the chosen year it sums invoice totals per
' customer, split into four quarters, shows them in a grid and prints them. Every filter control
' (year, customer name, minimum amount, country, proformas) restarts Timer1 through ActivarTimer,
' and only the timer's tick runs Filtrar3, so a burst of edits produces a single query. Filtrar3
' builds the SQL from the controls' current state and sorts the result by OrdenDatosClientes. That
' sort is set by the column header clicks from the column Tags assigned in AsociarDatasetTabla.
' ImprimirFacturas then reads the grid rows back, in their shown order, into the printed report.
Imports System.Data.SqlClient

Partial Public Class frmFacturacion347

#Region "Declaraciones"
    Dim OrdenDatosFacturas As String = ""
    Dim OrdenDatosConceptos As String = ""
    ''' <summary>
    ''' Sort expression for the results DataView in Filtrar3, built from column Tags by
    ''' TablaClientes_ColumnHeaderMouseClick; while empty, rows keep the order the query returned
    ''' them in.
    ''' </summary>
    Dim OrdenDatosClientes As String = ""
#End Region

#Region "Constructor"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
#End Region

    Private Sub frmFacturacion347_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hides the window's control box on every resize, leaving btnCerrar or Escape as the ways
        ' to close it.
        ControlBox = False
    End Sub

    Private Sub frmFacturacion347_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tags must be set before any header click, since that handler uses them as the DataView
        ' sort columns.
        AsociarDatasetTabla()
        ' Starts on the current year; a change of value raises numAnyo_ValueChanged, which queues
        ' a reload.
        numAnyo.Value = Now.Year
        CargarComboPaises()
    End Sub

    Private Sub CargarComboPaises()
        Dim cTable As New DataTable

        ConsultaSQL("SELECT Nombre, Codigo FROM Paises ORDER BY Nombre", cTable, -1)

        ' ValueMember must be Codigo because Filtrar3 compares Clientes.NPais with SelectedValue
        ' and btnBuscarPais_Click sets SelectedValue to the searcher's code.
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = cTable

        If cbPais.SelectedIndex > 0 Then cbPais.SelectedIndex = 0
    End Sub

    Private Sub AsociarDatasetTabla()

        ' Each Tag names a column of the result of Filtrar3's query, so it can be used as a
        ' DataView sort key; renaming an alias in the SQL requires changing the matching Tag here.
        cCliente3.Tag = "Cliente"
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

    Private Sub frmFacturacion347_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btnControl As ToolStripButton = Nothing

        ' Key presses with Shift held are ignored.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.Escape
                    'CERRAR EL FORMULARIO
                    btnControl = Me.btnCerrar
                    If Not btnControl Is Nothing Then
                        ' Escape closes only while the close button is usable, so disabling or
                        ' hiding btnCerrar also blocks the shortcut.
                        If btnControl.Enabled And btnControl.Visible Then
                            Me.Close()
                        End If
                    End If

                Case Keys.Enter
                    SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub frmFacturacion347_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Every activation schedules a reload through the timer, so returning to the window
        ' refreshes the grid with current data.
        Application.DoEvents()
        Me.Timer1.Enabled = True
        Me.Timer1.Start()
    End Sub

#Region "MODELO 347"

    Private Sub Filtrar3()
        Dim cTable As New DataTable
        Dim sWhere As String
        Dim dv As DataView

        ' Invoices in series marked OcultarSerie are always excluded; a NULL flag counts as not
        ' hidden.
        Dim Where As String = " and isNull(SeriesFacturas.OcultarSerie,'False') = 'False'"
        Dim sCliente As String
        Dim sProforma As String
        Dim sPais As String
        Dim sEjercicio As String
        Dim Having As String
        Dim sConsulta As String

        'Generar las cláusulas Where

        'Cliente
        If chCliente3.Checked Then
            ' Case- and accent-insensitive partial match on the customer name; single quotes are
            ' doubled so a name containing an apostrophe stays inside the SQL literal.
            sCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente3.Text, "'", "''") & "%'"
        Else
            sCliente = ""
        End If

        'Ejercicio
        sEjercicio = " AND Year(Facturas.Fecha)='" & numAnyo.Value & "' "

        'Pais
        If ckPais.Checked Then
            sPais = " AND Clientes.NPais='" & Replace(CStr(cbPais.SelectedValue), "'", "''") & "'"
        Else
            sPais = ""
        End If

        'Importe
        If chImporte3.Checked Then
            ' Applied to the outer grouping, so the minimum is compared with each customer's
            ' yearly total. The decimal comma becomes a point, so typing 3005,06 sends '3005.06'
            ' for SQL Server to convert. When unchecked, Having stays Nothing, which concatenates
            ' as an empty string.
            Having = " HAVING SUM(Importe)>= '" & Replace(Replace(txtImporte3.Text, ",", "."), "'", "''") & "'"
        End If

        'Proformas
        If chProforma3.Checked Then
            sProforma = ""
        Else
            ' Proforma series are left out unless chProforma3 is checked; a NULL flag counts as
            ' not proforma.
            sProforma = " and isNull(SeriesFacturas.Proforma,'False')='False'"
        End If

        ' The same conditions, including the year from numAnyo, are appended to all five branches
        ' of the query, so the quarters and the annual total cover the same invoices.
        sWhere = sEjercicio & sCliente & sPais & sProforma & Where

        '------------------CONSULTA SQL Y DATAVIEW PARA LOS RESULTADOS3--------------------"
        sConsulta = "SELECT Cast(Sum(Importe) AS Numeric(10,2)) AS Importe,Cast(Sum(Imp1) AS Numeric(10,2)) As Imp1,Cast(Sum(Imp2) AS Numeric(10,2)) As Imp2,Cast(Sum(Imp3) AS Numeric(10,2)) As Imp3 ,Cast(Sum(Imp4) AS Numeric(10,2)) As Imp4,T1.Cliente As Cliente,T1.NIF AS CIF,T1.CPostal,T1.Direccion,T1.Poblacion,T1.Telefono  " & _
                    "FROM  " & _
                    "(SELECT SUM(Facturas.Total) AS Importe,0 AS Imp1,0 AS Imp2,0 AS Imp3,0 As Imp4, Clientes.Nombre AS Cliente,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre AS Poblacion,Clientes.Telefono  " & _
                    "FROM Facturas " & _
                    "INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
                    "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                    "Poblaciones ON Clientes.NPoblacion=Poblaciones.Codigo and CLientes.NProvincia=Poblaciones.NProvincia and CLientes.NPais=Poblaciones.NPais " & _
                    " WHERE 1=1  " & sWhere & _
                    " GROUP BY Clientes.Nombre,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre,Clientes.Telefono " & _
                    " UNION ALL " & _
                    " SELECT 0 AS Importe,SUM(Facturas.Total) AS Imp1,0 AS Imp2,0 AS Imp3,0 As Imp4, Clientes.Nombre AS Cliente,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre AS Poblacion,Clientes.Telefono " & _
                    " FROM Facturas " & _
                    "INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
                    "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                    "Poblaciones ON Clientes.NPoblacion=Poblaciones.Codigo and CLientes.NProvincia=Poblaciones.NProvincia and CLientes.NPais=Poblaciones.NPais " & _
                    " WHERE 1=1 and Month(Facturas.Fecha) in ('1','2','3') " & sWhere & _
                    " GROUP BY Clientes.Nombre,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre,Clientes.Telefono " & _
                    " UNION ALL " & _
                    " SELECT 0 AS Importe,0 AS Imp1,SUM(Facturas.Total)  AS Imp2,0 AS Imp3,0 As Imp4, Clientes.Nombre AS Cliente,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre AS Poblacion,Clientes.Telefono " & _
                    " FROM Facturas " & _
                    "INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
                    "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                    "Poblaciones ON Clientes.NPoblacion=Poblaciones.Codigo and CLientes.NProvincia=Poblaciones.NProvincia and CLientes.NPais=Poblaciones.NPais " & _
                    " WHERE 1=1 and Month(Facturas.Fecha) in ('4','5','6')  " & sWhere & _
                    " GROUP BY Clientes.Nombre,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre,Clientes.Telefono " & _
                    " UNION ALL " & _
                    " SELECT 0 AS Importe,0 AS Imp1,0 AS Imp2,SUM(Facturas.Total)  AS Imp3,0 As Imp4, Clientes.Nombre AS Cliente,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre AS Poblacion,Clientes.Telefono " & _
                    " FROM Facturas " & _
                    "INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
                    "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                    "Poblaciones ON Clientes.NPoblacion=Poblaciones.Codigo and CLientes.NProvincia=Poblaciones.NProvincia and CLientes.NPais=Poblaciones.NPais " & _
                    " WHERE 1=1  and Month(Facturas.Fecha) in ('7','8','9')  " & sWhere & _
                    " GROUP BY Clientes.Nombre,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre,Clientes.Telefono " & _
                    " UNION ALL " & _
                    " SELECT 0 AS Importe,0 AS Imp1,0 AS Imp2,0 AS Imp3,SUM(Facturas.Total) As Imp4, Clientes.Nombre AS Cliente,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre AS Poblacion,Clientes.Telefono " & _
                    " FROM Facturas " & _
                    "INNER JOIN SeriesFacturas ON SeriesFacturas.Serie=Substring(NFactura,1,1) " & _
                    "INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                    "Poblaciones ON Clientes.NPoblacion=Poblaciones.Codigo and CLientes.NProvincia=Poblaciones.NProvincia and CLientes.NPais=Poblaciones.NPais " & _
                    " WHERE 1=1  and Month(Facturas.Fecha) in ('10','11','12')  " & sWhere & _
                    " GROUP BY Clientes.Nombre,CLientes.NIF,Clientes.CPostal,Clientes.Direccion,Poblaciones.Nombre,Clientes.Telefono) As T1 " & _
                    "GROUP BY T1.Cliente,T1.NIF,T1.CPostal,T1.Direccion,T1.Poblacion,T1.Telefono " & Having

        ' The inner query unions five groupings per customer: the year's total in Importe and one
        ' per quarter in Imp1 to Imp4 (months 1-3, 4-6, 7-9, 10-12), each with zeros in the other
        ' amounts. The outer GROUP BY adds them into one row per customer, so 1000 invoiced in
        ' February and 500 in August give Importe 1500, Imp1 1000, Imp3 500 and zero in Imp2 and
        ' Imp4. Each invoice's series is the first character of NFactura.
        ConsultaSQL(sConsulta, cTable, -1)

        ' The sort is applied in memory and ToTable copies the rows in that order, so the grid
        ' receives them already sorted.
        dv = New DataView(cTable, "", OrdenDatosClientes, DataViewRowState.CurrentRows)

        ActualizarDatosTabla(dv.ToTable, TablaClientes, "", 0, False, Nothing)

    End Sub

    ''' <summary>
    ''' Like the other change handlers here, it only restarts the delay; the query itself runs on
    ''' the timer's tick.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub opContabilizadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub opNoContabilizadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub chProforma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub ActivarTimer()
        'LE DAMOS UN INTERVALO ANTES DE EJECUTAR LA SENTENCIA SQL PARA ORGANIZAR LAS PETICIONES SEGUIDAS
        Me.Timer1.Stop()
        Me.Timer1.Enabled = False

        Me.Timer1.Enabled = True
        Me.Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer works as one-shot: it is stopped before filtering so it does not fire again
        ' until the next change or activation.
        Me.Timer1.Stop()
        Me.Timer1.Enabled = False

        ' Only the first tab's grid is reloaded; a tick while another tab is shown does nothing,
        ' though the next activation schedules it again.
        If TabControl1.SelectedIndex = 0 Then
            Filtrar3()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtDesde2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtHasta2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub chProforma2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub txtCliente2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub

    Private Sub txtConcepto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub

    Private Sub rbNacional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub rbExtranjero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub


#End Region

#Region "modelo 347"

    Private Sub btnBuscar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar3.Click
        Dim New_Buscador As New dlgBuscador

        New_Buscador.Owner = Me
        New_Buscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        New_Buscador.Cargar = True
        New_Buscador.ShowDialog()

        ' An empty Codigo means nothing was chosen. The name, not the code, is copied because
        ' Filtrar3 filters by name with LIKE, so customers whose names contain it are listed too.
        If New_Buscador.Codigo <> "" Then
            txtCliente3.Text = New_Buscador.Nombre
            ActivarTimer()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its values are read.
        New_Buscador.Dispose()
    End Sub

    Private Sub chCliente3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente3.CheckedChanged
        If chCliente3.Checked Then
            txtCliente3.Visible = True
            btnBuscar3.Visible = True
            txtCliente3.Focus()
        Else
            ' Hiding the box keeps its text; Filtrar3 ignores that text while the box is
            ' unchecked.
            txtCliente3.Visible = False
            btnBuscar3.Visible = False
        End If

        ActivarTimer()
    End Sub

    Private Sub txtImporte3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImporte3.TextChanged
        Call FormatoTextBox(sender, 6)
        ActivarTimer()
    End Sub

    Private Sub chImporte3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chImporte3.CheckedChanged
        If chImporte3.Checked Then
            txtImporte3.Visible = True
            Label18.Visible = True
        Else
            txtImporte3.Visible = False
            Label18.Visible = False
        End If
        ActivarTimer()
    End Sub

    Private Sub txtCliente3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente3.TextChanged
        Call FormatoTextBox(sender, 55)
        ActivarTimer()
    End Sub

    Private Sub dtDesde3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub dtHasta3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub rbNacional3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub rbExtranjero3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarTimer()
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub TablaClientes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaClientes.CellContentClick

    End Sub

    Private Sub TablaClientes_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles TablaClientes.ColumnHeaderMouseClick

        ' The direction toggles on each header click, whichever column is clicked: an empty order
        ' becomes ascending, an ascending one descending and a descending one ascending. The
        ' customer name is always the second key. For example, a first click on Importe gives
        ' "Importe, Cliente" and a next click on Imp1 gives "Imp1 DESC , Cliente".
        If InStr(OrdenDatosClientes, "DESC ") = 0 And OrdenDatosClientes <> "" Then
            OrdenDatosClientes = TablaClientes.Columns(e.ColumnIndex).Tag & " DESC , " & TablaClientes.Columns(cCliente3.Name).Tag
        Else
            OrdenDatosClientes = TablaClientes.Columns(e.ColumnIndex).Tag & ", " & TablaClientes.Columns(cCliente3.Name).Tag
        End If

        ' Runs at once instead of through the timer, querying the database again to apply the new
        ' sort.
        Filtrar3()
    End Sub

    Private Sub chProforma3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProforma3.CheckedChanged
        ActivarTimer()
    End Sub

    Private Sub numAnyo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numAnyo.ValueChanged
        ActivarTimer()
    End Sub

    Private Sub ListadoModelo347ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ImprimirFacturas(1)
    End Sub

#End Region

    Private Sub ckPais_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPais.CheckedChanged
        If ckPais.Checked Then
            PanelPais.Visible = True
        Else
            PanelPais.Visible = False
        End If
        ActivarTimer()
    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim New_Buscador As New dlgBuscador

        New_Buscador.Owner = Me
        New_Buscador.TipoBuscador = dlgBuscador.Buscadores.Paises
        New_Buscador.Cargar = True
        New_Buscador.ShowDialog()

        If New_Buscador.Codigo <> "" Then
            ' Selecting by code works because the combo's ValueMember is Codigo.
            cbPais.SelectedValue = New_Buscador.Codigo
            ActivarTimer()
        End If
    End Sub

    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        ActivarTimer()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirFacturas(1)
    End Sub

    ''' <summary>
    ''' Prints the customers of the grid, the year's model 347 listing: CIF, name, town and the
    ''' year's total of each, with the report of bases by customer. Tipo 1 is the listing the
    ''' window asks for.
    ''' </summary>
    Private Sub ImprimirFacturas(ByVal Tipo As Integer)
        Dim dlg As New dlgImprimir
        Dim datos As New datosImp2
        Dim Total As Double = 0

        ' Rows are read from the grid, so the report follows the grid's current sort and its last
        ' completed filter, not filters edited since.
        For Each fila As DataGridViewRow In TablaClientes.Rows
            ' Amounts are printed with thousands separators and two decimals, using the current
            ' culture's separators.
            datos.Lineas.AddLineasRow("", CStr(ExtraeCampo(fila.Cells(cCIF.Index).Value, "")), CStr(ExtraeCampo(fila.Cells(cCliente3.Index).Value, "")), CStr(ExtraeCampo(fila.Cells(cPoblacion.Index).Value, "")), Format(CDbl(ExtraeCampo(fila.Cells(cImporte3.Index).Value, 0)), "#,##0.00"), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
            ' The grand total adds the same Importe values that are printed and goes into the
            ' header row below.
            Total += CDbl(ExtraeCampo(fila.Cells(cImporte3.Index).Value, 0))
        Next
        ' The header carries the year, the report title, the company name in capitals and the
        ' formatted total; the remaining fields are left empty.
        datos.Cabecera.AddCabeceraRow("Ejercicio " & numAnyo.Value & vbCrLf, "DECLARACIÓN ANUAL DE OPERACIONES CON TERCEROS (MODELO 347) - CLIENTES", ModuloComun.NombreEmpresa.ToUpper, Format(Total, "#,##0.00"), "Importe", "CLIENTE", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")

        Dim lfact As New ListadoBasesClientes
        dlg.Owner = Me
        ' The dataset is attached before the report is handed to the viewer and refreshed, and
        ' only then is the dialog shown modally.
        lfact.SetDataSource(datos)
        dlg.Impresora.ReportSource = lfact
        dlg.Impresora.Refresh()
        dlg.ShowDialog()
    End Sub
End Class
