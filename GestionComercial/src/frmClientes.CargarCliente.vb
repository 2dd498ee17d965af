' Fills the client form from one row of the Clientes table, with the names of related lookups
' joined in, and shows the client's risk figures. It also loads the VAT and withholding combos.
' CargarCliente queries by client code and copies each column into a control through ExtraeCampo.
' It then refreshes the risk labels through ActualizarRiesgoCliente and finally calls
' DatosDocumentosCliente, which runs even when no row was found. Both combo loaders add a
' '<NINGUNO>' row whose value is an empty string. The stored VAT and withholding codes can only
' select a row if those combos are bound before CargarCliente runs.
Imports System.Data.SqlClient
Imports Componentes.Configuracion
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModContabilidad
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports GestionComercial.clsIdioma

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one client by code into the form's controls. Single quotes in the code are doubled
    ''' before being placed in the SQL literal, so O'Neil becomes O''Neil and the string stays
    ''' closed. When no row matches, every control keeps whatever it showed before.
    ''' </summary>
    Private Sub CargarCliente(ByVal NCliente As String)
        Dim dtsCliente As New DataSet()

        ' Tarifas, GruposTarifas and their currencies sit on the outer side of RIGHT OUTER JOINs
        ' toward Clientes, so a client with no tariff or group is still returned. Poblaciones,
        ' Paises and Provincias are inner-joined to each other first, then left-joined on all
        ' three client codes. Their names are therefore filled only when country, province and
        ' town all match together.
        ConsultaSQL("SELECT Clientes.*,DiseñosImpresiones.Nombre AS Diseño, FormasPago.Descripcion AS FormaPago, Representantes.Nombre As Representante ,R2.Nombre As Representante2 ,Poblaciones.Nombre AS Poblacion, Paises.Nombre As Pais, Provincias.Nombre As Provincia, Tarifas.Referencia as RefTarifa, Tarifas.Nombre as NomTarifa, GruposTarifas.Referencia as RefGrupoTarifa, GruposTarifas.Nombre as NomGrupoTarifa,TiposClientes.Nombre as TipoCliente,Divisas.Nombre As DivisaTarifa, Divisas_GruposTarifas.Nombre AS DivisaGrupoTarifa  FROM Divisas AS Divisas_GruposTarifas RIGHT OUTER JOIN GruposTarifas ON Divisas_GruposTarifas.NDivisa = GruposTarifas.NDivisa RIGHT OUTER JOIN Divisas RIGHT OUTER JOIN Tarifas ON Divisas.NDivisa = Tarifas.NDivisa RIGHT OUTER JOIN Clientes LEFT OUTER JOIN Representantes AS R2 ON Clientes.NRepresentante2 = R2.NRepresentante LEFT OUTER JOIN Representantes ON Clientes.NRepresentante = Representantes.NRepresentante LEFT OUTER JOIN Poblaciones INNER JOIN Paises ON Poblaciones.NPais = Paises.Codigo INNER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo ON Clientes.NPais = Paises.Codigo AND  Clientes.NPoblacion = Poblaciones.Codigo AND Clientes.NProvincia = Provincias.Codigo LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago ON Tarifas.NTarifa = Clientes.NTarifa ON  GruposTarifas.NGrupo = Clientes.NGrupoTarifa LEFT OUTER JOIN TiposClientes ON Clientes.NTipoCliente = TiposClientes.Codigo LEFT OUTER JOIN DiseñosImpresiones ON Clientes.NDiseño = DiseñosImpresiones.NDiseño " & " WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dtsCliente)

        ' Only the first row is read. An empty result skips all control updates and the risk
        ' refresh.
        If dtsCliente.Tables(0).Rows.Count > 0 Then

            ' Every ExtraeCampo call in this block passes the column value, an optional fallback
            ' such as 0, False, "" or today's date, and the same "dd/MM/yy" format.
            txtCodigo.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NCliente"), , "dd/MM/yy")
            txtNombre.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Nombre"), , "dd/MM/yy")
            txtNombreComercial.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NombreComercial"), , "dd/MM/yy")

            cbTipoCliente.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("TipoCliente"), , "dd/MM/yy")

            ' These header labels repeat the code and name. Their background colour is set further
            ' down from FechaBaja.
            lbNCliente.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NCliente"), , "dd/MM/yy")
            lbCliente.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Nombre"), , "dd/MM/yy")
            txtCodContable.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CodContable"), , "dd/MM/yy")
            txtCuentaDev.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CodContableDev"), , "dd/MM/yy")
            txtCodNorma.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CuentaNormaBancaria"), , "dd/MM/yy")
            txtCodAdelanto.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CodContableAdelantos"), , "dd/MM/yy")
            txtDireccion.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Direccion"), , "dd/MM/yy")
            ' Country, province and town are chosen by code, not by text. An empty fallback leaves
            ' no matching item when the column is null.
            cbPais.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NPais"), "", "dd/MM/yy")
            cbProvincia.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NProvincia"), "", "dd/MM/yy")
            cbPoblacion.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NPoblacion"), "", "dd/MM/yy")
            txtCodPostal.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CPostal"), , "dd/MM/yy")
            txtTelefono.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Telefono"), , "dd/MM/yy")
            txtTelefono2.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Telefono2"), , "dd/MM/yy")
            txtFax.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Fax"), , "dd/MM/yy")
            txtPorcB.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("PorcB"), 0, "dd/MM/yy")
            txtEMail.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("EMail"), , "dd/MM/yy")
            txtWeb.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Web"), , "dd/MM/yy")
            txtNIF.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NIF"), , "dd/MM/yy")
            ' A client with no registration date shows today's date.
            dtFechaAlta.Value = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("FechaAlta"), DateTime.Today, "dd/MM/yy")
            ckBloqueado.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Bloqueado"), False, "dd/MM/yy")

            ' With no discharge date, the picker is only unchecked and its Value is left as it
            ' was, and the header turns light yellow. A stored date is shown checked, and the
            ' header turns salmon to mark the client as discharged.
            If IsDBNull(dtsCliente.Tables(0).Rows(0).Item("FechaBaja")) Then
                dtFechaBaja.Checked = False
                lbNCliente.BackColor = Color.LightYellow
                lbCliente.BackColor = Color.LightYellow
            Else
                dtFechaBaja.Value = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("FechaBaja"), DateTime.Today, "dd/MM/yy")
                dtFechaBaja.Checked = True
                lbNCliente.BackColor = Color.LightSalmon
                lbCliente.BackColor = Color.LightSalmon
            End If

            cbTipoIVA.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NIVA"), "", "dd/MM/yy")
            cbRetencion.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NRetencion"), "", "dd/MM/yy")
            txtObservaciones.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Observaciones"), , "dd/MM/yy")

            ' FPago is used as a position in the combo's item list, not as a key. A stored 2
            ' selects the third item, and null selects the first. The payment code and its joined
            ' description go to separate labels.
            cbFormaPago.SelectedIndex = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("FPago"), 0, "dd/MM/yy")
            lbNFPago.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CPago"), , "dd/MM/yy")
            lbFPago.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("FormaPago"), , "dd/MM/yy")

            chAlbValorado.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("AlbValorado"), False, "dd/MM/yy")
            chPedidosValorados.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("PedValorado"), False, "dd/MM/yy")

            txtDiaPago1.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("DiaPago1"), , "dd/MM/yy")
            txtDiaPago2.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("DiaPago2"), , "dd/MM/yy")
            txtDiaPago3.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("DiaPago3"), , "dd/MM/yy")
            txtRiesgoMaximo.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("RiesgoMaximo"), , "dd/MM/yy")
            cbMesNoPago.SelectedIndex = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("MesNoPago"), 0, "dd/MM/yy")
            ' Both radio buttons come from the same column. Null counts as True, so due dates
            ' default to the invoice date.
            rbVencimientoFechaFactura.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CalculoVencimientosFechaFactura"), True, "dd/MM/yy")
            rbVencimientosFechaAlbaran.Checked = Not ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CalculoVencimientosFechaFactura"), True, "dd/MM/yy")

            ' Discounts are shown with two decimals: 5 becomes "5.00", and null becomes "0.00".
            txtDtoProntoPago.Text = Format(ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("DtoProntoPago"), 0, "dd/MM/yy"), "0.00")
            txtDto.Text = Format(ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Dto"), 0, "dd/MM/yy"), "0.00")
            txtDto2.Text = Format(ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Dto2"), 0, "dd/MM/yy"), "0.00")


            ' The Tag keeps the tariff number and the Text its reference. With no tariff, the name
            ' label reads "<NINGUNA>" and the currency label reads "EURO".
            lbRefTarifa.Tag = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NTarifa"), , "dd/MM/yy")
            lbRefTarifa.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("RefTarifa"), , "dd/MM/yy")
            lbTarifa.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NomTarifa"), "<NINGUNA>", "dd/MM/yy")
            lbDivisaTarifa.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("DivisaTarifa"), "EURO", "dd/MM/yy")

            ' The tariff group follows the same pattern: number in Tag, reference in Text, and
            ' "<NINGUNA>"/"EURO" when there is no group.
            lbRefGrupoTarifa.Tag = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NGrupoTarifa"), , "dd/MM/yy")
            lbRefGrupoTarifa.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("RefGrupoTarifa"), , "dd/MM/yy")
            lbGrupoTarifa.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NomGrupoTarifa"), "<NINGUNA>", "dd/MM/yy")
            lbDivisaGrupoTarifa.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("DivisaGrupoTarifa"), "EURO", "dd/MM/yy")

            ' The test uses the joined name, not the stored code. A code that points to no
            ' existing representative yields a null name, so the combo falls back to its first
            ' item instead of an unmatched value.
            If ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Representante"), , "dd/MM/yy") <> "" Then
                cbRepresentante.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NRepresentante"), "", "dd/MM/yy")
            Else
                cbRepresentante.SelectedIndex = 0
            End If

            ' Same rule for the print design. Its code fallback is 0, not an empty string.
            If ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Diseño"), , "dd/MM/yy") <> "" Then
                cbDiseño.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NDiseño"), 0, "dd/MM/yy")
            Else
                cbDiseño.SelectedIndex = 0
            End If

            ' Same rule for the second representative, joined through the R2 alias.
            If ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Representante2"), , "dd/MM/yy") <> "" Then
                cbRepresentante2.SelectedValue = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NRepresentante2"), "", "dd/MM/yy")
            Else
                cbRepresentante2.SelectedIndex = 0
            End If

            txtObservacionesPresupuesto.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ObservacionesPresupuesto"), , "dd/MM/yy")
            txtObservacionesPedido.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ObservacionesPedido"), , "dd/MM/yy")
            txtObservacionesAlbaran.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ObservacionesAlbaran"), , "dd/MM/yy")
            txtObservacionesFactura.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ObservacionesFactura"), , "dd/MM/yy")
            ' When null, the print and copy flags for observations default to checked, while the
            ' order-observation warning below defaults to unchecked.
            chImprimirObservacionesPresupuesto.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ImprimirObservacionesPresupuesto"), True, "dd/MM/yy")
            chImprimirObservacionesPedido.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ImprimirObservacionesPedido"), True, "dd/MM/yy")
            chImprimirObservacionesAlbaran.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ImprimirObservacionesAlbaran"), True, "dd/MM/yy")
            chImprimirObservacionesFactura.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("ImprimirObservacionesFactura"), True, "dd/MM/yy")
            chCopiarObservacionesAlPedido.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CopiarObservacionesAlPedido"), True, "dd/MM/yy")
            chCopiarObservacionesAlAlbaran.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CopiarObservacionesAlAlbaran"), True, "dd/MM/yy")
            chCopiarObservacionesALaFactura.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("CopiarObservacionesALaFactura"), True, "dd/MM/yy")
            chAvisoObservacionesPedido.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("AvisoObservacionesPedido"), False, "dd/MM/yy")

            ' The weekly, fortnightly and monthly flags are separate checkboxes, so any
            ' combination can be loaded.
            ckSemanal.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Semanal"), False, "dd/MM/yy")
            ckQuincenal.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Quincenal"), False, "dd/MM/yy")
            ckMensual.Checked = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("Mensual"), False, "dd/MM/yy")

            txtGLN.Text = ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("GLN_EDI"), , "dd/MM/yy")

            ' Risk is recalculated with the code read back from the row, not with the argument
            ' passed in.
            ActualizarRiesgoCliente(ExtraeCampo(dtsCliente.Tables(0).Rows(0).Item("NCliente"), , "dd/MM/yy"))

        End If

        ' Runs whether or not a client row was found.
        DatosDocumentosCliente()

    End Sub
    ''' <summary>
    ''' Copies the risk breakdown returned by clsCliente.CalcularRiesgoCliente into the labels,
    ''' passing Nothing as its second argument. The format "#,###,##0.00" always shows two decimals:
    ''' 1234567.5 appears as 1,234,567.50 under a culture with comma grouping, and 0 appears as
    ''' 0.00.
    ''' </summary>
    Private Sub ActualizarRiesgoCliente(ByVal NCliente As String)
        Dim DetalleRiesgo As clsCliente.DetalleRiesgoCli = clsCliente.CalcularRiesgoCliente(NCliente, Nothing)

        lbRiesgoPedidos.Text = DetalleRiesgo.Pedidos.ToString("#,###,##0.00")
        lbRiesgoAlbaranes.Text = DetalleRiesgo.Albaranes.ToString("#,###,##0.00")
        lbRiesgoFacturas.Text = DetalleRiesgo.Facturas.ToString("#,###,##0.00")
        lbTotalRiesgo.Text = DetalleRiesgo.Total.ToString("#,###,##0.00")
        lbRiesgoMaximo.Text = DetalleRiesgo.RiesgoMaximo.ToString("#,###,##0.00")
        lbTotalDisponible.Text = DetalleRiesgo.TotalDisponible.ToString("#,###,##0.00")
        lbTotalExcedido.Text = DetalleRiesgo.TotalExcedido.ToString("#,###,##0.00")

        ' The exceeded-risk warning is visible only while ExisteRiesgo is true and is hidden
        ' otherwise, so a previous client's warning does not persist.
        If DetalleRiesgo.ExisteRiesgo Then
            lbRiesgoSuperado.Visible = True
        Else
            lbRiesgoSuperado.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Binds the VAT combo to a table whose extra '&lt;NINGUNO&gt;' row has an empty NIVA. That row
    ''' lets the "" fallback used in CargarCliente select something.
    ''' </summary>
    Private Sub CargarComboIVA()

        Dim dtsIVA As New DataTable

        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'' as NIVA UNION ALL SELECT Nombre,NIVA FROM TiposIVA", dtsIVA, -1)

        ' ValueMember and DisplayMember are set before DataSource, so the binding uses these
        ' columns as soon as the table is attached.
        cbTipoIVA.ValueMember = "NIVA"
        cbTipoIVA.DisplayMember = "Nombre"
        cbTipoIVA.DataSource = dtsIVA
        ' Starts on the first row, which is the one listed first by the UNION ALL.
        cbTipoIVA.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Same pattern as the VAT combo, keyed on NRetencion.
    ''' </summary>
    Private Sub CargarComboRetencion()

        Dim dtsRetencion As New DataTable

        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'' as NRetencion UNION ALL SELECT Nombre,NRetencion FROM TiposRetencion", dtsRetencion, -1)

        cbRetencion.ValueMember = "NRetencion"
        cbRetencion.DisplayMember = "Nombre"
        cbRetencion.DataSource = dtsRetencion
        cbRetencion.SelectedIndex = 0

    End Sub
 
    ''' <summary>
    ''' Hides the window's control box on every resize, so the title bar buttons stay hidden after
    ''' any size change.
    ''' </summary>
    Private Sub frmClientes_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

End Class
