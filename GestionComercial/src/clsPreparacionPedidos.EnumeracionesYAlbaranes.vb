' Works on one order preparation: it reads the delivery notes (albaranes) tied to a preparation
' number, prints their notes, packing lists or package labels one note at a time, and adds article
' lines to the preparation's detail tables. The printing routines all start from
' CargarAlbaranesPreparacion, so they share its filter and its ordering by NAlbaran. Text values
' are passed through EscaparTextoSQL before being placed inside quoted SQL literals. Adding an
' article first computes the next concept number, then writes the detail row and its location row
' under that same number.
Partial Public Class clsPreparacionPedidos

    ''' <summary>
    ''' Members take the implicit values 0 to 3. PreparadoParcialmente adds no fifth value but a
    ''' second name for 2, so code comparing values cannot tell it apart from Preparado.
    ''' </summary>
    Public Enum EstadosPreparacion
        Pendiente
        EnCurso
        Preparado
        Finalizado
        ' The warehouse terminal's name for a preparation that is prepared but not yet finished.
        PreparadoParcialmente = Preparado
    End Enum

    Public Enum TiposCantidad
        Preparar
        Preparada
    End Enum


    Public Enum OrigenesImpresion
        Oficina
        Almacen
    End Enum

    Public Enum TiposFormasPago
        Contado
        FormaPago
    End Enum

    Public Enum TiposAlbaranado
        Pedido
        Cliente
    End Enum

    Public Enum ClasesVencimientos
        Talon
        Pagare
        Remesa
        Contado
        Transferencia
    End Enum

    Public Enum TiposImpresion
        CantidadPrepararPorUbicacionesAgrupadaPorPedido
        CantidadPrepararPorUbicaciones
        CantidadPrepararyPreparadaPedidos
    End Enum

    ''' <summary>
    ''' Doubles each single quote so that the text stays inside a quoted SQL literal, e.g. a'b
    ''' becomes a''b.
    ''' </summary>
    Private Shared Function EscaparTextoSQL(Texto As String) As String
        Return Replace(Texto, "'", "''")
    End Function

    ''' <summary>
    ''' The LEFT OUTER JOIN keeps notes whose client is not found; their NombreCliente and NDiseño
    ''' come back as NULL.
    ''' </summary>
    Public Shared Function CargarAlbaranesPreparacion(NPreparacion As String) As DataTable
        Dim TablaAlbaranes As New DataTable
        ConsultaSQL("SELECT Albaranes.NAlbaran, Albaranes.NCliente, Clientes.Nombre as NombreCliente, " _
                & "Clientes.NDiseño FROM Albaranes LEFT OUTER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente " _
                & "WHERE Albaranes.NPreparacion='" & EscaparTextoSQL(NPreparacion) & "' ORDER BY Albaranes.NAlbaran", TablaAlbaranes, -1)
        Return TablaAlbaranes
    End Function

    ''' <summary>
    ''' DISTINCT gives one row per print design in use; notes without a matching client add a single
    ''' NULL design row.
    ''' </summary>
    Public Shared Function ObtenerDiseñosAlbaranesPreparacion(NPreparacion As String) As DataTable
        Dim Diseños As New DataTable
        ConsultaSQL("SELECT DISTINCT Clientes.NDiseño FROM Albaranes LEFT OUTER JOIN Clientes ON " _
                    & "Albaranes.NCliente=Clientes.NCliente WHERE Albaranes.NPreparacion='" & EscaparTextoSQL(NPreparacion) & "'", Diseños, -1)
        Return Diseños
    End Function

    ''' <summary>
    ''' Each note is rebuilt from its number so that its own Valorado setting drives the print. An
    ''' empty NDiseño is sent as "0", and Copias is passed through unchanged.
    ''' </summary>
    Public Shared Sub ImprimirAlbaranesPreparacion(NPreparacion As String, Copias As Integer, NDiseño As String)

        Dim TablaAlbaranes As DataTable
        Dim FilaAlbaran As DataRow
        Dim Albaran As clsAlbaranSalida

        Dim DiseñosImpresion As New clsDiseñosImpresion



        TablaAlbaranes = CargarAlbaranesPreparacion(NPreparacion)


        For Each FilaAlbaran In TablaAlbaranes.Rows

            Albaran = New clsAlbaranSalida(ExtraeCampo(FilaAlbaran("NAlbaran"), "", "dd/MM/yy"))

            clsAlbaranSalida.Imprimir(Albaran.NAlbaran, Albaran.Valorado, True, IIf(NDiseño = "", "0", NDiseño), False, Nothing, Copias, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)

        Next

    End Sub

    ''' <summary>
    ''' Every packing list goes out with design "0" and one copy, whatever the notes' client
    ''' designs.
    ''' </summary>
    Public Shared Sub ImprimirPackingListsPreparacion(NPreparacion As String)

        Dim TablaAlbaranes As DataTable
        Dim FilaAlbaran As DataRow
        Dim Albaran As clsAlbaranSalida

        TablaAlbaranes = CargarAlbaranesPreparacion(NPreparacion)


        For Each FilaAlbaran In TablaAlbaranes.Rows

            Albaran = New clsAlbaranSalida(ExtraeCampo(FilaAlbaran("NAlbaran"), "", "dd/MM/yy"))


            clsAlbaranSalida.ImprimirPackingList(Albaran.NAlbaran, "0", False, Nothing, 1, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)

        Next

    End Sub

    ''' <summary>
    ''' The notes are loaded before the dialog opens. Labels are printed only when the user
    ''' confirms, and then with the single design chosen in the dialog for every note. The dialog is
    ''' disposed on both paths.
    ''' </summary>
    Public Shared Sub ImprimirEtiquetasBultosPreparacion(NPreparacion As String)

        Dim TablaAlbaranes As DataTable
        Dim FilaAlbaran As DataRow
        Dim Dlg As dlgTipoImpresion
        TablaAlbaranes = CargarAlbaranesPreparacion(NPreparacion)

        Dlg = New dlgTipoImpresion
        Dlg.EsBulto = True
        Dlg.GroupBox1.Visible = False
        Dlg.gbListadoCuadrante.Visible = False
        Dlg.ShowDialog()

        If Dlg.ok Then
            For Each FilaAlbaran In TablaAlbaranes.Rows
                clsAlbaranSalida.ImprimirEtiquetasBultosCrystal(ExtraeCampo(FilaAlbaran("NAlbaran"), "", "dd/MM/yy"), Dlg.NombreDiseño)
            Next
        End If
        Dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Returns MAX(NConcepto)+1 for the preparation, e.g. existing concepts up to 7 give 8. The
    ''' aggregate returns one row even when there are no lines, with a NULL MAX, so the result then
    ''' depends on how ExtraeCampo treats NULL with its 0 default.
    ''' </summary>
    Private Function ObtenerMaximoConceptoPreparacion(NPreparacion As String) As Integer

        Dim TablaConceptos As New DataTable
        Dim Maximo As Integer

        ConsultaSQL("SELECT MAX(NConcepto) as max FROM DetallePreparacionPedidos WHERE NPreparacion='" & EscaparTextoSQL(NPreparacion) & "'", TablaConceptos, -1)

        If TablaConceptos.Rows.Count > 0 Then
            Maximo = ExtraeCampo(TablaConceptos.Rows(0)("max"), 0, "dd/MM/yy") + 1
        Else

        End If

        Return Maximo

    End Function
    ''' <summary>
    ''' Adds one article line to this instance's preparation, priced with the order client's two
    ''' discounts and the application's discount mode.
    ''' </summary>
    Public Sub AñadirArticuloPreparacion(NPedido As String, NArticulo As Integer, Talla As String, Color As String, NMedida As String, CantidadPreparar As Decimal)

        Dim DatosArticulo As New clsDatosArticulo
        Dim PorcComision As Decimal
        Dim TablaCliente As DataTable
        Dim Descuento1 As Decimal
        Dim Descuento2 As Decimal
        Dim DatosPedido As New clsPedidoSalida(NPedido)
        Dim Importe As Decimal
        Dim ImporteConDto1 As Decimal
        Dim ValorComision As Decimal
        Dim NConcepto As Integer

        TablaCliente = New DataTable
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & EscaparTextoSQL(DatosPedido.NCliente) & "'", TablaCliente, -1)

        If TablaCliente.Rows.Count > 0 Then
            Descuento1 = ExtraeCampo(TablaCliente.Rows(0)("Dto"), 0, "dd/MM/yy")
            Descuento2 = ExtraeCampo(TablaCliente.Rows(0)("Dto2"), 0, "dd/MM/yy")
        End If

        DatosArticulo.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, NMedida, "", DatosPedido.NCliente, "", "", False, "", "")

        ' Gross is CantidadMedida × PrecioVenta × CantidadPreparar, less the first discount. With
        ' 2 × 10 × 3 = 60 and Dto 10, this gives 54.
        ImporteConDto1 = DatosArticulo.CantidadMedida * DatosArticulo.PrecioVenta * CantidadPreparar - DatosArticulo.CantidadMedida * DatosArticulo.PrecioVenta * CantidadPreparar * Descuento1 / 100

        ' In cascade mode, Dto2 applies to the already discounted amount: 54 − 5% = 51.3.
        ' Otherwise both percentages are added and applied to the gross: 60 − 15% = 51.
        If Aplicacion.TipoCalculoDescuentoComercial = clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada Then

            Importe = ImporteConDto1 - ImporteConDto1 * Descuento2 / 100

        Else

            Importe = DatosArticulo.CantidadMedida * DatosArticulo.PrecioVenta * CantidadPreparar - DatosArticulo.CantidadMedida * DatosArticulo.PrecioVenta * CantidadPreparar * (Descuento1 + Descuento2) / 100

        End If

        PorcComision = clsDatosArticulo.ComisionCombinacionCliente(DatosPedido.NCliente, NArticulo, Talla, Color, Descuento1, Descuento2, Aplicacion.TipoCalculoDescuentoComercial, DatosArticulo.OfertaActiva, -1)
        ' The commission is a percentage of the net amount, e.g. 4% of 51.3 = 2.052.
        ValorComision = Importe * PorcComision / 100
        ' The number must be read before both inserts, because the detail row and its location row
        ' are linked by the same NConcepto.
        NConcepto = ObtenerMaximoConceptoPreparacion(NPreparacion)
        ' Str always writes a period as the decimal separator, whatever the regional settings. The
        ' stored Precio is the unit price multiplied by CantidadMedida, and CantidadPreparada
        ' starts at 0.
        EjecutaSQL("INSERT INTO DetallePreparacionPedidos (NPreparacion,NConcepto,NPedido,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente, " _
                   & " ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,CantidadPreparar,CantidadPreparada,NMedida,CantidadMedida,Precio,Dto,Dto2, " _
                   & " TipoIva,Importe,ImporteConDto1,PorcComision,ValorComision,PrecioTarifa,PrecioOFertaTarifa,OfertaActivaTarifa) VALUES ('" & EscaparTextoSQL(NPreparacion) & "','" & NConcepto _
                   & "','" & EscaparTextoSQL(NPedido) & "','" & EscaparTextoSQL(DatosArticulo.Referencia) & "','" _
                   & EscaparTextoSQL(DatosArticulo.CodBarras) & "','" & EscaparTextoSQL(DatosArticulo.CodBarras2) & "','" _
                   & EscaparTextoSQL(DatosArticulo.ReferenciaCliente) & "','" & EscaparTextoSQL(DatosArticulo.CodBarrasCliente) & "','" _
                   & EscaparTextoSQL(DatosArticulo.ReferenciaProveedor) & "','" & EscaparTextoSQL(DatosArticulo.CodBarrasProveedor) & "','" _
                   & DatosArticulo.NArticulo & "','" & EscaparTextoSQL(DatosArticulo.Nombre) & "','" & EscaparTextoSQL(Color) & "','" & EscaparTextoSQL(Talla) & "','" & Str(CantidadPreparar) & "','0','" & EscaparTextoSQL(NMedida) & "','" _
                   & Str(DatosArticulo.CantidadMedida) & "','" & Str(DatosArticulo.PrecioVenta * DatosArticulo.CantidadMedida) & "','" & Str(Descuento1) & "','" _
                   & Str(Descuento2) & "','" & EscaparTextoSQL(DatosArticulo.NIVA) & "','" & Str(Importe) & "','" & Str(ImporteConDto1) & "','" & Str(PorcComision) & "','" _
                   & Str(ValorComision) & "','" & Str(DatosArticulo.PrecioVentaSinOferta * DatosArticulo.CantidadMedida) & "','" _
                   & Str(DatosArticulo.PrecioVentaOferta * DatosArticulo.CantidadMedida) & "','" & SqlBooleano(DatosArticulo.OfertaActiva) & "')", True, Nothing, Nothing)

        ' The whole quantity to prepare is assigned to one fixed location row, with index 0,
        ' warehouse '01' and aisle, row and height 1.
        EjecutaSQL("INSERT INTO DetallePreparacionPedidosUbicacionesPreparar (NPreparacion,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) " _
                   & "VALUES ( '" & EscaparTextoSQL(NPreparacion) & "','" & NConcepto _
                   & "','0','01','1','1','1','" _
                   & Str(CantidadPreparar) & "')", True, Nothing, Nothing)

    End Sub



End Class
