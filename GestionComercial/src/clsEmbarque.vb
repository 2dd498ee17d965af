' Keeps a shipment record (header fields plus its lines) in memory and moves it between the
' Embarques and DetalleEmbarque tables. A shipment can be started empty, prefilled with the
' outstanding lines of a set of purchase orders, or loaded by its code. Guardar writes the header
' and lines inside one transaction, replacing any earlier copy of the same record. Guardar and
' Eliminar both finish by calling ActualizarCantidadesEmbarcadasPedidos, which recomputes each
' affected order line's shipped quantity and each order's shipment status from every shipment line
' in the database.
Imports System.Data.SqlClient
Public Class clsEmbarque

    Public SerieEmbarque As String
    ''' <summary>
    ''' NEmbarqueModificando holds the code the record is stored under in the database, or "" for a
    ''' record not yet saved; Guardar relies on this to choose between inserting and replacing.
    ''' </summary>
    Public NEmbarque, NEmbarqueModificando As String
    Public NNaviera As Integer
    Public ReferenciaNaviera, NombreNaviera As String
    Public NTransitario As Integer
    Public ReferenciaTransitario, NombreTransitario As String
    Public NEntidadBancaria, NombreEntidadBancaria As String
    Public NDivisa As String
    Public CambioDivisa As Decimal
    Public FechaEmbarque, FechaDescarga As Date
    Public Barco, NContenedor As String
    Public NBL, LC, Incoterm, Observaciones, NOperario As String
    ''' <summary>
    ''' Estado defaults to Pendiente and is written by Guardar, but no code in this class changes it
    ''' to any other value.
    ''' </summary>
    Public Estado As EstadosEmbarque
    Public Archivado As Boolean
    ''' <summary>
    ''' Lines of the shipment. Guardar reads them by typed column name, so any row added from
    ''' outside must use this table's columns.
    ''' </summary>
    Public dtDetalleEmbarque As dsAplicacion.DetalleEmbarqueDataTable

    Enum EstadosEmbarque
        Pendiente = 1
        Confirmado = 2
        ServidoParcial = 3
        Servido = 4
    End Enum

    ''' <summary>
    ''' Starts a new, unsaved shipment using the defaults set by InicializarVariables.
    ''' </summary>
    Public Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Builds a new shipment prefilled with the lines of the given orders. Only the NPedido column
    ''' of dtPedidos is read, and rows where it is empty are skipped.
    ''' </summary>
    Public Sub New(ByVal dtPedidos As DataTable)
        Dim drPedido As DataRow
        Dim PrimeraVez As Boolean = True
        Dim PedidosIN As String = ""

        InicializarVariables()

        If dtPedidos.Rows.Count > 0 Then

            ' Builds a quoted, comma-separated list for the SQL IN clause. Orders A1 and B2 give
            ' 'A1','B2', and a quote inside an order code is doubled.
            For Each drPedido In dtPedidos.Rows

                If ModuloComun.ExtraeCampo(drPedido("NPedido")) <> "" Then

                    If PrimeraVez Then
                        PrimeraVez = False
                        PedidosIN = PedidosIN & "'" & Replace(ModuloComun.ExtraeCampo(drPedido("NPedido")), "'", "''") & "'"
                    Else
                        PedidosIN = PedidosIN & ",'" & Replace(ModuloComun.ExtraeCampo(drPedido("NPedido")), "'", "''") & "'"
                    End If

                End If

            Next

            ' Each line's Cantidad is what remains to ship, with a NULL CantidadEmbarcada counted
            ' as 0. Importe applies the line discount plus the prompt-payment discount as a
            ' fraction, or no discount at all when the order's Descuento is '0'. For example,
            ' price 10, quantity 100 and 40 already shipped leave 60; with Dto 0.1 and DtoPPago
            ' 0.05 this gives 10 * 60 * 0.85 = 510.
            Dim Consulta As String = "SELECT DetallePedidoEntrada.NPedido," _
                 & "PedidosEntrada.NProveedor," _
                 & "Proveedores.Nombre as NombreProveedor," _
                 & "DetallePedidoEntrada.Origen," _
                 & "DetallePedidoEntrada.NArticulo," _
                 & "DetallePedidoEntrada.Referencia," _
                 & "DetallePedidoEntrada.CodBarras," _
                 & "DetallePedidoEntrada.CodBarras2,DetallePedidoEntrada.ReferenciaCliente,DetallePedidoEntrada.CodBarrasCliente,DetallePedidoEntrada.ReferenciaProveedor,DetallePedidoEntrada.CodBarrasProveedor," _
                 & "DetallePedidoEntrada.Concepto," _
                 & "DetallePedidoEntrada.Talla," _
                 & "DetallePedidoEntrada.Color," _
                 & "(DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadEmbarcada,0)) as Cantidad," _
                 & "DetallePedidoEntrada.NMedida," _
                 & "DetallePedidoEntrada.CantidadMedida," _
                 & "DetallePedidoEntrada.Precio," _
                 & "DetallePedidoEntrada.Precio * (DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadEmbarcada,0)) * (1 - CASE PedidosEntrada.Descuento WHEN '0' THEN 0 ELSE (DetallePedidoEntrada.Dto + PedidosEntrada.DtoPPago) END) AS Importe," _
                 & "CASE PedidosEntrada.Descuento WHEN '0' THEN 0 ELSE (DetallePedidoEntrada.Dto + PedidosEntrada.DtoPPago) END AS Dto " _
                 & " FROM DetallePedidoEntrada" _
                 & " INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido" _
                 & " LEFT OUTER JOIN Proveedores ON PedidosEntrada.NProveedor=Proveedores.NProveedor" _
                 & " WHERE DetallePedidoEntrada.NPedido IN (" & PedidosIN & ")"

            ' Fills the empty typed table that InicializarVariables created, so the result keeps
            ' the DetalleEmbarque column layout.
            ModuloComun.ConsultaSQL(Consulta, dtDetalleEmbarque)

        End If

    End Sub

    ''' <summary>
    ''' Loads a saved shipment by its code. If the code does not exist, the object is reset to the
    ''' same defaults as a new shipment.
    ''' </summary>
    Public Sub New(ByVal CodigoEmbarque As String)
        Dim dtDatosEmbarque As New DataTable
        Dim drDatosEmbarque As DataRow

        ModuloComun.ConsultaSQL("SELECT Embarques.*, Navieras.Referencia as ReferenciaNaviera, Navieras.Nombre as NombreNaviera, Transitarios.Referencia as ReferenciaTransitario, Transitarios.Nombre as NombreTransitario, Entidades.Nombre as NombreEntidadBancaria FROM Embarques" _
                & " LEFT OUTER JOIN Navieras ON Embarques.NNaviera=Navieras.NNaviera" _
                & " LEFT OUTER JOIN Transitarios ON Embarques.NTransitario=Transitarios.NTransitario" _
                & " LEFT OUTER JOIN Entidades ON Embarques.NEntidadBancaria=Entidades.Codigo" _
                & " WHERE NEmbarque='" & Replace(CodigoEmbarque, "'", "''") & "'", dtDatosEmbarque)

        If dtDatosEmbarque.Rows.Count > 0 Then
            drDatosEmbarque = dtDatosEmbarque.Rows(0)
            ' The series is taken as the first character of the code, which matches the layout
            ' that AsignarCodigo produces.
            SerieEmbarque = Mid(ModuloComun.ExtraeCampo(drDatosEmbarque("NEmbarque")), 1, 1)
            NEmbarque = ModuloComun.ExtraeCampo(drDatosEmbarque("NEmbarque"))
            ' Recording the loaded code here makes a later Guardar delete and rewrite this record
            ' instead of inserting a second one.
            NEmbarqueModificando = ModuloComun.ExtraeCampo(drDatosEmbarque("NEmbarque"))
            ' For a NULL date, ExtraeCampo is given today's date as a dd/MM/yy string, which is
            ' then converted to Date on assignment.
            FechaEmbarque = ModuloComun.ExtraeCampo(drDatosEmbarque("FechaEmbarque"), Now.ToString("dd/MM/yy"))
            FechaDescarga = ModuloComun.ExtraeCampo(drDatosEmbarque("FechaDescarga"), Now.ToString("dd/MM/yy"))
            NNaviera = ModuloComun.ExtraeCampo(drDatosEmbarque("NNaviera"), Nothing)
            ReferenciaNaviera = ModuloComun.ExtraeCampo(drDatosEmbarque("ReferenciaNaviera"))
            NombreNaviera = ModuloComun.ExtraeCampo(drDatosEmbarque("NombreNaviera"))
            NTransitario = ModuloComun.ExtraeCampo(drDatosEmbarque("NTransitario"), Nothing)
            ReferenciaTransitario = ModuloComun.ExtraeCampo(drDatosEmbarque("ReferenciaTransitario"))
            NombreTransitario = ModuloComun.ExtraeCampo(drDatosEmbarque("NombreTransitario"))
            NEntidadBancaria = ModuloComun.ExtraeCampo(drDatosEmbarque("NEntidadBancaria"))
            NombreEntidadBancaria = ModuloComun.ExtraeCampo(drDatosEmbarque("NombreEntidadBancaria"))
            NDivisa = ModuloComun.ExtraeCampo(drDatosEmbarque("NDivisa"))
            ' A missing exchange rate is given 1 as its fallback.
            CambioDivisa = ModuloComun.ExtraeCampo(drDatosEmbarque("CambioDivisa"), 1)
            Barco = ModuloComun.ExtraeCampo(drDatosEmbarque("Barco"))
            NContenedor = ModuloComun.ExtraeCampo(drDatosEmbarque("NContenedor"))
            NBL = ModuloComun.ExtraeCampo(drDatosEmbarque("NBL"))
            LC = ModuloComun.ExtraeCampo(drDatosEmbarque("LC"))
            Incoterm = ModuloComun.ExtraeCampo(drDatosEmbarque("Incoterm"))
            Observaciones = ModuloComun.ExtraeCampo(drDatosEmbarque("Observaciones"))
            NOperario = ModuloComun.ExtraeCampo(drDatosEmbarque("NOperario"))
            ' A fresh typed table is used so no lines from another shipment remain before the
            ' lines are read.
            dtDetalleEmbarque = New dsAplicacion.DetalleEmbarqueDataTable
            ' Lines are matched to their order line by order, origin, article, size, colour and
            ' measure, with NULL and '' treated as equal. Price, Importe and Dto come from the
            ' order. Importe is worked out from the order line's quantity still pending, not from
            ' the quantity on this shipment line.
            ModuloComun.ConsultaSQL("SELECT DetalleEmbarque.*,Proveedores.Nombre as NombreProveedor,DetallePedidoEntrada.Precio,DetallePedidoEntrada.Precio * (DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadEmbarcada,0)) * (1 - CASE PedidosEntrada.Descuento WHEN '0' THEN 0 ELSE (DetallePedidoEntrada.Dto + PedidosEntrada.DtoPPago) END) AS Importe,CASE PedidosEntrada.Descuento WHEN '0' THEN 0 ELSE (DetallePedidoEntrada.Dto + PedidosEntrada.DtoPPago) END AS Dto " _
                                    & " FROM DetalleEmbarque LEFT OUTER JOIN Proveedores ON DetalleEmbarque.NProveedor=Proveedores.NProveedor" _
                                    & " LEFT OUTER JOIN DetallePedidoEntrada" _
                                    & " ON DetalleEmbarque.NPedido=DetallePedidoEntrada.NPedido" _
                                    & " AND DetalleEmbarque.Origen=DetallePedidoEntrada.Origen" _
                                    & " AND DetalleEmbarque.NArticulo=DetallePedidoEntrada.NArticulo" _
                                    & " AND ISNULL(DetalleEmbarque.Talla,'')=ISNULL(DetallePedidoEntrada.Talla,'')" _
                                    & " AND ISNULL(DetalleEmbarque.Color,'')=ISNULL(DetallePedidoEntrada.Color,'')" _
                                    & " AND ISNULL(DetalleEmbarque.NMedida,'')=ISNULL(DetallePedidoEntrada.NMedida,'')" _
                                    & " LEFT OUTER JOIN PedidosEntrada ON DetalleEmbarque.NPedido=PedidosEntrada.NPedido" _
                                    & " WHERE NEmbarque='" & Replace(CodigoEmbarque, "'", "''") & "'", dtDetalleEmbarque)
        Else
            ' No matching shipment was found, so the fields return to the defaults used for a new
            ' shipment.
            InicializarVariables()
        End If

    End Sub

    ''' <summary>
    ''' Saves the shipment and returns True on success. Otherwise it returns False and explains why
    ''' in MensajeError. The shipping line and forwarder are checked before the connection is
    ''' opened, so a failed check leaves the database untouched.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim strCamposTabla As String
        Dim strValoresCampos As String

        Dim NPedido As String
        Dim NArticulo As String
        Dim strColor As String
        Dim strTalla As String

        Dim drDetalleEmbarque As DataRow
        Dim ErrorSQL As String

        If Not ClsNaviera.ExisteNaviera(NNaviera) Then
            MensajeError = "Debe indicar una naviera"
            Return False
        End If

        If Not ClsTransitario.ExisteTransitario(NTransitario) Then
            MensajeError = "Debe indicar un transitario"
            Return False
        End If

        ' The saved record is always stamped with the current operator, whatever the loaded value
        ' was.
        NOperario = NOperarioActual

        Conexion.Open()

        ErrorSQL = ""

        'tran comienzo de la transaccion
        Dim tran As SqlTransaction
        ' All deletes and inserts below run on this transaction. Each one runs only while ErrorSQL
        ' is still empty, so the first failure stops the rest.
        ModuloComun.IniciaTransaccion(Conexion, tran)

        ' For a new record, the proposed code is replaced by the next free code of the same series
        ' and year if another shipment has already taken it.
        If NEmbarqueModificando = "" Then
            If ExisteEmbarque(NEmbarque) Then
                NEmbarque = AsignarCodigo(SerieEmbarque, FechaEmbarque)
            End If
        Else
            ' For an existing record, the old header and its lines are deleted and written again.
            ' This is also what allows the shipment's code to change on save.
            ErrorSQL = EjecutaSQLTransaccion("DELETE FROM Embarques WHERE NEmbarque='" & Replace(NEmbarqueModificando, "'", "''") & "'", tran)
            If ErrorSQL = "" Then
                ErrorSQL = EjecutaSQLTransaccion("DELETE FROM DetalleEmbarque WHERE NEmbarque='" & Replace(NEmbarqueModificando, "'", "''") & "'", tran)
            End If
        End If

        If ErrorSQL = "" Then
            ErrorSQL = EjecutaSQLTransaccion("INSERT INTO Embarques(NEmbarque,FechaEmbarque,FechaDescarga,NNaviera,NTransitario,NEntidadBancaria,NDivisa,Barco,NContenedor,NBL,LC,Incoterm,Observaciones,NOperario,Estado,Archivado)" _
                     & " VALUES ('" & Replace(NEmbarque, "'", "''") & "','" _
                     & SqlFecha(FechaEmbarque) & "','" _
                     & SqlFecha(FechaDescarga) & "','" _
                     & NNaviera & "','" _
                     & NTransitario & "','" _
                     & Replace(NEntidadBancaria, "'", "''") & "','" _
                     & ModuloComun.SqlStr(NDivisa) & "','" _
                     & ModuloComun.SqlStr(Barco) & "'," _
                     & "'" & ModuloComun.SqlStr(NContenedor) & "'," _
                     & "'" & ModuloComun.SqlStr(NBL) & "'," _
                     & "'" & ModuloComun.SqlStr(LC) & "'," _
                     & "'" & ModuloComun.SqlStr(Incoterm) & "'," _
                     & "'" & ModuloComun.SqlStr(Observaciones) & "'," _
                     & "'" & ModuloComun.SqlStr(NOperario) & "'," _
                     & "'" & Estado & "'," _
                     & "'" & IIf(Archivado, "1", "0") & "')", tran)
        End If

        Dim Secuencia As Integer = 1
        Dim strSecuencia As String

        For Each drDetalleEmbarque In dtDetalleEmbarque.Rows

            ' Despite its name, strSecuencia carries the line quantity. It becomes NULL when the
            ' quantity is not numeric; otherwise Str turns it into text with a period as the
            ' decimal mark, whatever the regional settings.
            If Not IsNumeric(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.CantidadColumn.ColumnName))) Then
                strSecuencia = "NULL"
            Else
                strSecuencia = "'" & Str(drDetalleEmbarque(dtDetalleEmbarque.CantidadColumn.ColumnName)) & "'"
            End If

            NPedido = ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.NPedidoColumn.ColumnName))
            ' A line with no article is stored with article "0".
            NArticulo = ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.NArticuloColumn.ColumnName), "0")
            ' An empty colour or size is stored as NULL. The joins in this class compare these
            ' columns through ISNULL(...,''), so NULL and an empty string match the same order
            ' line.
            If ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.ColorColumn.ColumnName)) = "" Then
                strColor = "NULL"
            Else
                strColor = "'" & Replace(drDetalleEmbarque(dtDetalleEmbarque.ColorColumn.ColumnName), "'", "''") & "'"
            End If
            If ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.TallaColumn.ColumnName)) = "" Then
                strTalla = "NULL"
            Else
                strTalla = "'" & Replace(drDetalleEmbarque(dtDetalleEmbarque.TallaColumn.ColumnName), "'", "''") & "'"
            End If

            ' Origen is stored as 2 for raw material, 1 otherwise: the lines read from the orders or from a
            ' saved shipment carry that code, the grid's text for it is "Mat. Prima".
            If ErrorSQL = "" Then
                ' CantidadMedida falls back to "1", and any decimal comma in it is turned into a
                ' period before it goes into the SQL text.
                ErrorSQL = EjecutaSQLTransaccion("INSERT INTO DetalleEmbarque " _
                                     & "(NEmbarque,NConcepto,NPedido,Origen,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto," _
                                     & "Color,Talla,Cantidad,NMedida,CantidadMedida)" _
                                     & " VALUES ('" & Replace(NEmbarque, "'", "''") & "','" & Secuencia & "','" & Replace(NPedido, "'", "''") & "','" _
                                     & IIf(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.OrigenColumn.ColumnName), "Artículo") = "Mat. Prima" OrElse ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.OrigenColumn.ColumnName)) = "2", "2", "1") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.ReferenciaColumn.ColumnName)), "'", "''") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.CodBarrasColumn.ColumnName)), "'", "''") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.CodBarras2Column.ColumnName)), "'", "''") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.ReferenciaClienteColumn.ColumnName)), "'", "''") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.CodBarrasClienteColumn.ColumnName)), "'", "''") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.ReferenciaProveedorColumn.ColumnName)), "'", "''") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.CodBarrasProveedorColumn.ColumnName)), "'", "''") & "','" _
                                     & Replace(NArticulo, "'", "''") & "','" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.ConceptoColumn.ColumnName)), "'", "''") & "'," _
                                     & strColor & "," _
                                     & strTalla & "," _
                                     & strSecuencia & ",'" _
                                     & Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.NMedidaColumn.ColumnName)), "'", "''") & "','" _
                                     & Replace(Replace(ModuloComun.ExtraeCampo(drDetalleEmbarque(dtDetalleEmbarque.CantidadMedidaColumn.ColumnName), "1"), ",", "."), "'", "''") & "')", tran)
            End If

            Secuencia = Secuencia + 1

            ' The loop stops at the first failing insert, so the lines after it are not tried.
            If ErrorSQL <> "" Then
                Exit For
            End If

        Next

        ' The transaction is committed and the connection closed before the recalculation, so
        ' ActualizarCantidadesEmbarcadasPedidos runs outside the transaction and reads the newly
        ' saved lines.
        If ErrorSQL = "" Then
            tran.Commit()
            Conexion.Close()

            Dim dtPedidosModificados As New DataTable

            ' The orders to recalculate are the distinct orders that the saved shipment now
            ' contains.
            ModuloComun.ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleEmbarque" _
                                    & " WHERE NEmbarque='" & Replace(NEmbarque, "'", "''") & "'", dtPedidosModificados)

            ActualizarCantidadesEmbarcadasPedidos(dtPedidosModificados)

            ' From here on the object counts as saved under NEmbarque, so saving it again replaces
            ' this record.
            NEmbarqueModificando = NEmbarque
            Return True
        Else
            Conexion.Close()

            MensajeError = "Error creando el embarque. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & ErrorSQL
            Return False
        End If

    End Function

    ''' <summary>
    ''' Recomputes the shipped quantities and shipment status for the orders listed in the NPedido
    ''' column of dtPedidos. Rows with an empty NPedido are skipped, and if nothing is left, no
    ''' UPDATE runs.
    ''' </summary>
    Public Shared Sub ActualizarCantidadesEmbarcadasPedidos(ByVal dtPedidos As DataTable)
        Dim PrimeraVez As Boolean = True
        Dim PedidosIN As String = ""
        Dim drPedido As DataRow

        'Pedidos Modificados
        If dtPedidos.Rows.Count > 0 Then

            For Each drPedido In dtPedidos.Rows

                If ModuloComun.ExtraeCampo(drPedido("NPedido")) <> "" Then

                    If PrimeraVez Then
                        PrimeraVez = False
                        PedidosIN = PedidosIN & "'" & Replace(ModuloComun.ExtraeCampo(drPedido("NPedido")), "'", "''") & "'"
                    Else
                        PedidosIN = PedidosIN & ",'" & Replace(ModuloComun.ExtraeCampo(drPedido("NPedido")), "'", "''") & "'"
                    End If

                End If

            Next

            If PedidosIN <> "" Then

                Dim strConsulta As String

                ' Each order line's CantidadEmbarcada becomes the total DetalleEmbarque.Cantidad
                ' over all shipments with the same order, origin, article, size, colour and
                ' measure, with NULL treated as ''. For example, two shipments carrying 30 and 20
                ' of one size and colour give 50.
                strConsulta = "UPDATE DetallePedidoEntrada SET CantidadEmbarcada=" _
                    & "(SELECT CantidadEmbarcada FROM" _
                        & " (SELECT DetallePedidoEntrada.NPedido,DetallePedidoEntrada.Origen,DetallePedidoEntrada.NArticulo,ISNULL(DetallePedidoEntrada.Talla,'') as Talla,ISNULL(DetallePedidoEntrada.Color,'') as Color,ISNULL(DetallePedidoEntrada.NMedida,'') as NMedida,T1.CantidadEmbarcada FROM DetallePedidoEntrada" _
                      & " INNER JOIN" _
                      & " (SELECT SUM(DetalleEmbarque.Cantidad) as CantidadEmbarcada,DetalleEmbarque.NPedido,DetalleEmbarque.Origen,DetalleEmbarque.NArticulo,ISNULL(DetalleEmbarque.Talla,'') as Talla,ISNULL(DetalleEmbarque.Color,'') as Color,ISNULL(DetalleEmbarque.NMedida,'') as NMedida FROM DetalleEmbarque GROUP BY DetalleEmbarque.NPedido,DetalleEmbarque.Origen,DetalleEmbarque.NArticulo,ISNULL(DetalleEmbarque.Talla,''),ISNULL(DetalleEmbarque.Color,''),ISNULL(DetalleEmbarque.NMedida,'')) as T1" _
                      & " ON DetallePedidoEntrada.NPedido=T1.NPedido AND DetallePedidoEntrada.Origen=T1.Origen AND DetallePedidoEntrada.NArticulo=T1.NArticulo AND ISNULL(DetallePedidoEntrada.Talla,'')=T1.Talla AND ISNULL(DetallePedidoEntrada.Color,'')=T1.Color AND ISNULL(DetallePedidoEntrada.NMedida,'')=T1.NMedida" _
                        & " WHERE T1.NPedido IN(" & PedidosIN & ")" _
                       & " ) as T2 WHERE T2.NPedido=DetallePedidoEntrada.NPedido AND T2.Origen=DetallePedidoEntrada.Origen AND T2.NArticulo=DetallePedidoEntrada.NArticulo AND T2.Talla=ISNULL(DetallePedidoEntrada.Talla,'') AND T2.Color=ISNULL(DetallePedidoEntrada.Color,'') AND T2.NMedida=ISNULL(DetallePedidoEntrada.NMedida,''))"

                ModuloComun.EjecutaSQL(strConsulta)

                ' Each listed order gets a status worked out from its lines that appear in any
                ' shipment. The pending amount per line is Cantidad minus shipped, clamped at 0 so
                ' that over-shipping counts as complete. For example, lines of 100 and 50 with 100
                ' and 20 shipped give 0 + 30 = 30 pending out of 150, which is 'EMBARCADO PARC'. A
                ' pending total of 0 gives 'EMBARCADO', and a pending total at or above the total
                ' gives 'PENDIENTE'.
                strConsulta = "UPDATE PedidosEntrada SET EstadoEmbarque=" _
                 & "(SELECT CASE WHEN CantidadPendiente=0 THEN 'EMBARCADO' WHEN CantidadPendiente >=CantidadTotal THEN 'PENDIENTE' ELSE 'EMBARCADO PARC' END as EstadoEmbarque FROM" _
                 & " (SELECT DetallePedidoEntrada.NPedido, SUM(DetallePedidoEntrada.Cantidad) AS CantidadTotal, SUM(CASE WHEN (DetallePedidoEntrada.Cantidad - T1.CantidadEmbarcada) < 0 THEN 0 ELSE (DetallePedidoEntrada.Cantidad - T1.CantidadEmbarcada) END) as CantidadPendiente" _
                         & " FROM DetallePedidoEntrada" _
                         & " INNER JOIN" _
                         & " (SELECT SUM(DetalleEmbarque.Cantidad) as CantidadEmbarcada,DetalleEmbarque.NPedido,DetalleEmbarque.Origen,DetalleEmbarque.NArticulo,ISNULL(DetalleEmbarque.Talla,'') as Talla,ISNULL(DetalleEmbarque.Color,'') as Color,ISNULL(DetalleEmbarque.NMedida,'') as NMedida FROM DetalleEmbarque GROUP BY DetalleEmbarque.NPedido,DetalleEmbarque.Origen,DetalleEmbarque.NArticulo,ISNULL(DetalleEmbarque.Talla,''),ISNULL(DetalleEmbarque.Color,''),ISNULL(DetalleEmbarque.NMedida,'')) as T1" _
                         & " ON DetallePedidoEntrada.NPedido=T1.NPedido AND DetallePedidoEntrada.Origen=T1.Origen AND DetallePedidoEntrada.NArticulo=T1.NArticulo AND ISNULL(DetallePedidoEntrada.Talla,'')=T1.Talla AND ISNULL(DetallePedidoEntrada.Color,'')=T1.Color AND ISNULL(DetallePedidoEntrada.NMedida,'')=T1.NMedida" _
                         & " WHERE T1.NPedido IN(" & PedidosIN & ")" _
                         & " GROUP BY DetallePedidoEntrada.NPedido) AS T2 WHERE T2.NPedido=PedidosEntrada.NPedido)"

                ' This runs after the first UPDATE but does not depend on it, because it sums
                ' DetalleEmbarque again itself.
                ModuloComun.EjecutaSQL(strConsulta)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the defaults for a new shipment. This includes a proposed code, which Guardar may still
    ''' replace if another shipment takes it first. Archivado, CambioDivisa and NOperario are not
    ''' touched here.
    ''' </summary>
    Private Sub InicializarVariables()

        FechaEmbarque = Now
        FechaDescarga = Now

        Dim dtSeriesEmbarques As DataTable = clsEmbarque.CargarTablaSeries

        ' CargarTablaSeries always returns at least one row, so Rows(0) exists and the first
        ' series in alphabetical order becomes the default.
        SerieEmbarque = ModuloComun.ExtraeCampo(dtSeriesEmbarques.Rows(0)("Serie"), "A")
        NEmbarque = AsignarCodigo(SerieEmbarque, Now())
        ' An empty value marks the record as not yet saved. Guardar tests this to decide whether
        ' to insert or replace.
        NEmbarqueModificando = ""

        NNaviera = 0
        ReferenciaNaviera = ""
        NombreNaviera = ""
        NTransitario = 0
        ReferenciaTransitario = ""
        NombreTransitario = ""
        NEntidadBancaria = ""
        NombreEntidadBancaria = ""

        Dim dtDivisa As New DataTable

        ' The default currency is the one flagged Defecto='1'. If none is flagged, the currency is
        ' left empty.
        ModuloComun.ConsultaSQL("SELECT NDivisa FROM Divisas WHERE Defecto='1'", dtDivisa)
        If dtDivisa.Rows.Count > 0 Then
            NDivisa = ModuloComun.ExtraeCampo(dtDivisa.Rows(0)("NDivisa"))
        Else
            NDivisa = ""
        End If

        Barco = ""
        NContenedor = ""
        NBL = ""
        LC = ""
        Incoterm = ""
        Observaciones = ""

        Estado = EstadosEmbarque.Pendiente
        dtDetalleEmbarque = New dsAplicacion.DetalleEmbarqueDataTable
    End Sub

    ''' <summary>
    ''' Codes are the series, followed by the two-digit year of the date, followed by a five-digit
    ''' counter. The counter is read as characters 4 to 8 of the highest existing code with that
    ''' prefix, which fits a one-character series. For example, a highest code of "Axx00017" gives
    ''' 17 + 1 and returns "Axx00018". When no code exists yet, the counter starts at 00001.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal FechaEmbarque As Date) As String
        Dim dtDatosEmbarque As New DataTable

        ModuloComun.ConsultaSQL("SELECT MAX(NEmbarque) as Maximo FROM Embarques WHERE NEmbarque LIKE '" & Replace(Serie, "'", "''") & FechaEmbarque.ToString("yy") & "%'", dtDatosEmbarque)
        ' MAX over no rows returns a single NULL row, so Rows(0) always exists and an empty value
        ' means the prefix is unused.
        If ModuloComun.ExtraeCampo(dtDatosEmbarque.Rows(0)(0)) = "" Then
            Return Serie & FechaEmbarque.ToString("yy") & "00001"
        Else
            Return Serie & FechaEmbarque.ToString("yy") & Format((CDbl(Mid(ModuloComun.ExtraeCampo(dtDatosEmbarque.Rows(0)(0)), 4, 5))) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Returns the shipment series sorted by name. If none are configured, it returns a single row
    ''' holding "A", so callers can always read the first row.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable
        Dim dtSeries As New DataTable
        Dim drSerie As DataRow

        ModuloComun.ConsultaSQL("SELECT Serie FROM SeriesEmbarques ORDER BY Serie", dtSeries)

        If dtSeries.Rows.Count <= 0 Then
            drSerie = dtSeries.NewRow
            drSerie("Serie") = "A"
            dtSeries.Rows.Add(drSerie)
        End If

        Return dtSeries

    End Function

    ''' <summary>
    ''' Reports whether a header row exists for the code, after the code has been passed through
    ''' TextoNumerico with "0" as its second argument.
    ''' </summary>
    Public Shared Function ExisteEmbarque(ByVal NEmbarque As String) As Boolean

        Dim dtEmbarque As New DataTable

        ModuloComun.ConsultaSQL("SELECT NEmbarque FROM Embarques WHERE NEmbarque='" & Replace(TextoNumerico(NEmbarque, "0"), "'", "''") & "'", dtEmbarque)

        If dtEmbarque.Rows.Count > 0 Then Return True Else Return False

    End Function

    ''' <summary>
    ''' Deletes a shipment and its lines, then recomputes the orders those lines belonged to. These
    ''' statements run one by one and not inside a transaction.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NEmbarque As String)

        'Pedidos Afectados
        Dim dtPedidosAfectados As New DataTable

        ' The affected orders must be read before the lines are deleted; afterwards nothing would
        ' link them to this shipment.
        ModuloComun.ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleEmbarque" _
                                & " WHERE NEmbarque='" & Replace(NEmbarque, "'", "''") & "'", dtPedidosAfectados)

        ModuloComun.EjecutaSQL("DELETE Embarques WHERE NEmbarque='" & Replace(NEmbarque, "'", "''") & "'")
        ModuloComun.EjecutaSQL("DELETE DetalleEmbarque WHERE NEmbarque='" & Replace(NEmbarque, "'", "''") & "'")
        ' The recalculation runs after the delete, so the removed lines no longer count towards
        ' the orders' shipped quantities.
        ActualizarCantidadesEmbarcadasPedidos(dtPedidosAfectados)

    End Sub

End Class
