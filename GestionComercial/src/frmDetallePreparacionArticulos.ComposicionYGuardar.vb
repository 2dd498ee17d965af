Partial Public Class frmDetallePreparacionArticulos
    Inherits System.Windows.Forms.Form

    'Variable usada para saber el editing control (textbox, combo, etc... que estamos modificando) 

    'ValorAnteriorFila la usaremos para almacenar el valor anterior de una celda de tipo numerico cuando comenzamos a editarla.
    'Con esto conseguiremos, calcular cual de la cantidad anterior de la fila seleccionada, y asi calcular el stock de ubicacion

    'Sirve para obtener los articulos Base de la clase y mostarlos en el grid
    'Tambien los limpia iniciando todos los conceptos
    'La variable FilaArticulo es la fila de tipo dataGridViewRow donde estan los datos del articulo base
    'La variable CargarValoresIniciales nos sirve para decidir si se carga la CantidadPrepararAB con 0 o con los conceptos por unidad
    Public Sub ObtenerComposicionArticulosUnitario(ByVal FilaArticulo As DataGridViewRow, Optional ByVal CargarValoresIniciales As Boolean = False)
        Dim DatosArticulo As New clsDatosArticulo
        Dim Fila As DataRow
        Dim dtArticulosBase As DataTable
        ' ind stays -1 until a matching component row is found.
        Dim ind As Integer = -1
        Dim FilaAB As DataGridViewRow

        'Obtenemos los Conceptos Base
        dtArticulosBase = New DataTable
        'Ñamada unica a la base de datos. Hacerlo en 3 veces puede suponer un ejecuccion de 1 minuto mas
        ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & Replace(CStr(FilaArticulo.Tag), "'", "''") & "'", dtArticulosBase, -1)

        'Para cada Concepto 
        For Each Fila In dtArticulosBase.Rows
            For Each FilaAB In dgArticulosBase.Rows
                'Comprobamos que la Fila sea la de un articulo base identico en TALLA, COLOR Y NMEDIDA
                If FilaAB.Tag = Fila.Item("NArticuloC") And FilaAB.Cells(cTallaAB.Name).Value = Fila.Item("Talla") And FilaAB.Cells(cColorAB.Name).Value = Fila.Item("Color") And FilaAB.Cells(cMedidaAB.Name).Value = Fila.Item("NMedida") Then
                    ind = FilaAB.Index
                    'Obtenemos los datos del articulo Base, incluido el stock
                    DatosArticulo.CargarDatosDesdeColumna(Fila.Item("NArticuloC"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Fila.Item("Talla"), Fila.Item("Color"), Fila.Item("NMedida"), "", "", "", "", False, "", "")

                    'Si hay que cargar el valor inicial lo hacemos
                    If CargarValoresIniciales Then

                        'En Preparar Colocamos la Cantidad Unitaria
                        dgArticulosBase.Rows(ind).Cells(cCantUniAB.Name).Value = ExtraeCampo(Fila.Item("Cantidad"), 0, "dd/MM/yy")

                    Else
                        ' Swaps this product's old share of the prepared component total for its
                        ' new share. Example: an old prepared value of 2 (ValorAnteriorFila), 3
                        ' units of the component per product, a new prepared value of 5 and a
                        ' current total of 6 give 6 - 2*3 + 5*3 = 15. This is only right if
                        ' ValorAnteriorFila still holds the prepared quantity from before this
                        ' edit.
                        dgArticulosBase.Rows(ind).Cells(cCantidadPreparadaAB.Name).Value = (TextoNumerico(dgArticulosBase.Rows(ind).Cells(cCantidadPreparadaAB.Name).Value, "0", -1, False) - (ValorAnteriorFila * ExtraeCampo(Fila.Item("Cantidad"), 0, "dd/MM/yy")) + (TextoNumerico(FilaArticulo.Cells(cCantidadPreparada.Name).Value, "0", -1, False) * ExtraeCampo(Fila.Item("Cantidad"), 0, "dd/MM/yy")))

                    End If

                    'Salimos ya que ya hemos encontrado la fila del articulo base
                    Exit For

                End If
            Next

            'En ind hemos guardado la linea del grid donde hemos encontrado el articulo. Si no hemos encontrado, ind vale -1
            ind = -1
        Next

    End Sub


    Private Sub ActualizarCodigoAlbaran()
        If PreparacionArticulosCompuestos Is Nothing Then Exit Sub

        ' Rebuilds the code from the series text plus the two-digit year and compares it with the
        ' first three characters of the number being edited. The label is refreshed only on a
        ' match, which requires a one-character series.
        If cbSerie.Text & dtFecha.Value.ToString("yy") = Mid(PreparacionArticulosCompuestos.NPreparacionModificando, 1, 3) Then
            ' Drops the first character (the series), so the label keeps the year and counter.
            ' ActualizarDatosClase and printing join it back with the series.
            lbCodigo.Text = Mid(PreparacionArticulosCompuestos.NPreparacionModificando, 2)
        End If
    End Sub

    Private Sub Limpiar()
        PreparacionArticulosCompuestos = New clsPreparacionArticulosCompuestos
        ActualizarDatosControles()
    End Sub

    Private Sub frmDetallePreparacionArticulos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Reapplied on every resize so the window never shows its control box.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Public Sub Modificar()
        ' Only the Finalizado state blocks editing.
        If PreparacionArticulosCompuestos.Estado = clsPreparacionArticulosCompuestos.EstadosPreparacion.Finalizado Then
            MsgBox("No puede modificar una preparacion si ya se ha empezado a preparar")
            Exit Sub
        End If
        Habilitar(True)
        txtDescripcion.Focus()
    End Sub

    Private Sub Cancelar()
        'Anula la modificacion actual y saca los datos originales
        Habilitar(False)
        'Consultamos los datos de la clase
        If PreparacionArticulosCompuestos.NPreparacionModificando = "" Then
            Limpiar()
        Else
            ' Reloads from the stored number, discarding all unsaved grid changes.
            PreparacionArticulosCompuestos = New clsPreparacionArticulosCompuestos(PreparacionArticulosCompuestos.NPreparacionModificando)
            ActualizarDatosControles()
        End If
    End Sub

    Private Sub Guardar()
        'Finalizamos la edicion para validar el ultimo cambio
        dgConceptos.EndEdit()

        'Validamos todos los campos del grid de conceptos. Si hay un error salimos
        ValidateChildren()

        'Comprobamos que no hay errores en los articulos de la preparacion
        Dim FilaActual As DataGridViewRow = New DataGridViewRow

        'Recorremos cada fila
        For Each FilaActual In dgConceptos.Rows
            'Si no es la fila nueva
            If Not FilaActual.IsNewRow Then

                'Si tiene la propiedad ErrorText (Esta propiedad nos sirve a nosotros como flags para marcar que hay error en el campo validado)
                If FilaActual.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas del detalle de la preparación. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next

        'Comprobamos que no hay errores en los articulos BASE de la preparacion
        For Each FilaActual In dgArticulosBase.Rows
            'Si no es la fila nueva
            If Not FilaActual.IsNewRow Then

                'Si tiene la propiedad ErrorText (Esta propiedad nos sirve a nosotros como flags para marcar que hay error en el campo validado)
                If FilaActual.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas de los artículos necesarios. Revise las filas marcadas con un asterisco rojo. Hay artículos sin ubicaciones de stock asignadas", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        Next

        'Actualizamos los datos en la clase
        ActualizarDatosClase()

        'Guardamos los datos en la base de datos
        Dim MsgError As String = ""

        'Establecemos el estado si no se tiene que guardar como finalizado
        If PreparacionArticulosCompuestos.Estado <> clsPreparacionArticulosCompuestos.EstadosPreparacion.Finalizado Then
            ' A finished preparation keeps its state. Any other state is recalculated from the
            ' current data before saving.
            PreparacionArticulosCompuestos.Estado = clsPreparacionArticulosCompuestos.ObtenerEstadoPreparacion(PreparacionArticulosCompuestos)
        End If

        ' If saving fails, the message is shown and the form stays in edit mode with the unsaved
        ' data.
        If Not PreparacionArticulosCompuestos.Guardar(MsgError) Then
            MsgBox(MsgError, MsgBoxStyle.Information)
        Else
            'Si todo ha ido bien, recargamos los datos y los mostramos otra vez
            PreparacionArticulosCompuestos = New clsPreparacionArticulosCompuestos(PreparacionArticulosCompuestos.NPreparacion)
            ActualizarDatosControles()

            'Y quitamos el modo de edicion
            Habilitar(False)

        End If

    End Sub

    Private Sub ActualizarDatosClase()
        'Actualizamos los datos en la clase
        PreparacionArticulosCompuestos.SeriePreparacion = cbSerie.Text
        ' The preparation number is always series text plus label text. Guardar reloads by this
        ' number after saving.
        PreparacionArticulosCompuestos.NPreparacion = cbSerie.Text & lbCodigo.Text
        PreparacionArticulosCompuestos.Fecha = dtFecha.Value
        PreparacionArticulosCompuestos.Descripcion = txtDescripcion.Text
        PreparacionArticulosCompuestos.Observaciones = txtObservaciones.Text

        'Limpiamos la tabla de conceptos del detalle
        PreparacionArticulosCompuestos.dtDetallePreparacion = New dsAplicacion.DetallePreparacionArticulosCompuestosDataTable

        'Asignamos los datos del grid a la tabla detalle
        Dim FilaAntigua As DataGridViewRow

        'Recorremos cada fila
        For Each FilaAntigua In dgConceptos.Rows
            'Si no es la fila nueva
            If Not FilaAntigua.IsNewRow Then
                ' Adding the value array builds a new row in the destination table, so the table
                ' of the returned row does not matter.
                PreparacionArticulosCompuestos.dtDetallePreparacion.Rows.Add(AsignarDatosTablaFila(FilaAntigua, False).ItemArray)
            End If
        Next

        'Articulos Base

        'Limpiamos la tabla de conceptos base
        PreparacionArticulosCompuestos.dtDetallePreparacionArticulosBase = New dsAplicacion.DetallePreparacionArticulosCompuestosDataTable

        'Asignamos los datos del grid a la tabla detalle
        'Recorremos cada fila
        For Each FilaAntigua In dgArticulosBase.Rows
            'Si no es la fila nueva
            If Not FilaAntigua.IsNewRow Then
                PreparacionArticulosCompuestos.dtDetallePreparacionArticulosBase.Rows.Add(AsignarDatosTablaFila(FilaAntigua, True).ItemArray)
            End If
        Next


        'Ubicaciones

        'Inicializamos las tablas de destino de la ubicacion de los articulos
        PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparar = New dsAplicacion.DetalleUbicacionesDataTable
        PreparacionArticulosCompuestos.dtDetalleUbicacionesPreparado = New dsAplicacion.DetalleUbicacionesDataTable

        'Asignamos los datos del grid a las tablas de ubicaciones
        'Recorremos cada fila
        For Each FilaAntigua In dgConceptos.Rows
            AsignarDatosUbicacionesTablaClase(FilaAntigua)
        Next

        'Inicializamos las tblas de destino de la ubicacion de los articulos Base
        PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparar = New dsAplicacion.DetalleUbicacionesDataTable
        PreparacionArticulosCompuestos.dtDetalleUbicacionesArticulosBasePreparado = New dsAplicacion.DetalleUbicacionesDataTable

        'Recorremos cada fila
        For Each FilaAntigua In dgArticulosBase.Rows
            AsignarDatosUbicacionesTablaClaseBase(FilaAntigua)
        Next

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Prints the number shown on the form (series plus label), not the number held by the
        ' object.
        clsPreparacionArticulosCompuestos.Imprimir(cbSerie.Text & lbCodigo.Text, clsPreparacionArticulosCompuestos.OrigenesImpresion.Oficina, clsPreparacionArticulosCompuestos.TiposImpresion.CantidadPrepararPorUbicaciones, True, False)
    End Sub

    Private Sub cbSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSerie.SelectedIndexChanged
        ActualizarCodigoAlbaran()
    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged
        ActualizarCodigoAlbaran()
    End Sub

    Private Sub btnEliminarArticulo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count < 1 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Removing a row changes SelectedRows, so the loop always takes item 0 instead of
        ' enumerating. Deselecting the new row stops it looping forever.
        While dgConceptos.SelectedRows.Count > 0
            'Comprobamos que la fila no sea la nueva
            If Not dgConceptos.SelectedRows(0).IsNewRow Then
                'Debemos poner la cantidad a preparar a 0 para que se actualicen los stocks de composicion
                dgConceptos.SelectedRows(0).Cells(cCantidadPreparar.Name).Value = 0

                'Debemos comprobar las ubicaciones
                ComprobarUbicacionesArticuloPreparar(dgConceptos.SelectedRows(0).Index)

                ObtenerComposicionArticulos(dgConceptos.SelectedRows(0))
                'Eliminamos la fila
                dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
            Else
                dgConceptos.SelectedRows(0).Selected = False
            End If
        End While

    End Sub

    'Esta funcion formateara nuestro numero segun los parametros de formato que tenga
    'definidos. Como el gridview actualiza continuamente el valor de su celda, no podemos usar la funcion textBox.text_Change
    'pues al actualizar reestructura toda la barra del textBox con el valor del gridview.
    ' El caso es que el gridview actualiza continuamente el valor de la celda, antes de que terminemos nosotros de meter toda la cadena...
    ' y si lo vamos formateando entre medias actualiza de nuevo el valor formateado... dando de nuevo la posibilidad de reformatear...
    'Comprobamos ahora, por CeldaModificada, si la cadena es mayor que cuando empezo la edicion. No si le metemso un digito, o si le quitamos uno, 
    'solo si es mayor. Esto aunque supone dar una serie de errores a la hora de modificar una mascara dentro de una celda (cambiamos el 
    'PadRight a PadLeft o modificamos el digito a mostrar, o cualquier cambio de ese estilo) no suponela misma transfomacion si cambiamos, por ejemplo, de 
    '+34 a +52 o cualquier otro numero de 5 digitos. Esas pequeñaas cosas, hay que pasarlas de manera manual a la base de datos; aun asi sigue siendo un class
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    'Post-Condition: Al cambiar el texto si es mayor al maximo de la base de datos, lo formatea acorde con el campo
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    'Este evento se lanza al empezar la edicion de una celda.
    'Se usa para comprobaciones previas. En nuestro caso, guardamos el valor de la cantidad de preparacion anterior
    Private Sub dgConceptos_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgConceptos.CellBeginEdit
        'Si es la columna de Cantidad Preparada o Cantidad a Preparar
        Select Case Me.dgConceptos.Columns(e.ColumnIndex).Name
            Case cCantidadPreparada.Name, cCantidadPreparar.Name
                ' The prepared quantity is stored whichever of the two columns is edited.
                ' ObtenerComposicionArticulosUnitario uses it to take away the old contribution,
                ' and CellEndEdit uses it to restore a rejected value.
                ValorAnteriorFila = CDbl(TextoNumerico(dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparada.Name).Value, "0", -1, False))
        End Select
    End Sub

    Private Sub dgConceptos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellEndEdit
        'Si el control del editing control es texto, la quitaremos el evento de texto cambiado.
        'De esta manera podremos salir de la fila sin que se lance el error de formato
        If EditingControlTexto IsNot Nothing Then 'Comprobamos que no sea nulo
            ' Removing a handler that was never attached has no effect, so both are removed
            ' without knowing which one was added.
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        Dim DatosArticulo As New clsDatosArticulo
        Select Case Me.dgConceptos.Columns(e.ColumnIndex).Name
            Case cCantidadPreparar.Name
                'Comprobamos las ubicaciones del articulo a preparar
                ComprobarUbicacionesArticuloPreparar(e.RowIndex)

                'Obtenemos la composicion de todos los articulos en funcion de la cantidad que deben preparar
                ObtenerComposicionArticulos(dgConceptos.Rows(e.RowIndex))

                'Si la cantidad a preparar (Lo que tenemos en la sala de maquinas y no puede salir por la puerta principal) es menor que la cantidad preparada
                'no tiene logica. Se lo hacemos cambiar
                If CDbl(dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparar.Name).Value) < CDbl(dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparada.Name).Value) Then
                    MsgBox("La cantidad a preparar no puede ser mayor que la cantidad preparada")
                    dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparar.Name).Value = ValorAnteriorFila
                    ComprobarUbicacionesArticuloPreparar(e.RowIndex)
                    ObtenerComposicionArticulos(dgConceptos.Rows(e.RowIndex))
                    Exit Sub
                End If

            Case cCantidadPreparada.Name
                'Si se ha cambiado la cantidad preparada en un concepto
                'Comprobamos si es menor que la cantidad a preparar
                If CDbl(dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparar.Name).Value) < CDbl(dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparada.Name).Value) Then
                    MsgBox("La cantidad a preparar no puede ser mayor que la cantidad preparada")
                    ' Rejected before the component totals are touched, so ValorAnteriorFila and
                    ' the base grid stay consistent.
                    dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparada.Name).Value = ValorAnteriorFila
                    Exit Sub
                End If

                'Obtenemos la composicion unitaria, y en funcion de ella vuelvo a recalcular el total de todos los articulos preparata
                ObtenerComposicionArticulosUnitario(dgConceptos.Rows(e.RowIndex))

                'Comprobamos las ubicaciones del articulo a preparado
                ComprobarUbicacionesArticuloPreparado(e.RowIndex)

                'Comprobamos las ubicaciones de los artículos base preparados
                For Each FilaAB As DataGridViewRow In dgArticulosBase.Rows
                    If Not FilaAB.IsNewRow Then
                        ComprobarUbicacionesArticuloBasePreparado(FilaAB.Index)
                    End If
                Next

            Case cReferencia.Name
                'Si se cambio el codigo del artículo
                'Recuperamos los datos del articulo
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The reference is searched as a prefix and the name as an exact match. A
                    ' result with NArticulo 0 or less leaves the row unchanged.
                    DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", "", "", False, "", "")
                    If DatosArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArticulo, "", cReferencia.Name)
                    End If
                Else
                    'Si se ha vaciado un campo, limpiamos el nombre de articulo
                    dgConceptos.Rows(e.RowIndex).Tag = ""
                End If
            Case cArticulo.Name
                'Si se cambio el nombre de artículo
                'Recuperamos los datos del articulo
                If dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                    If DatosArticulo.NArticulo > 0 Then
                        AsignarDatosFilaConceptos(e.RowIndex, DatosArticulo, "", cReferencia.Name)
                    End If
                Else
                    'Si se ha vaciado un campo, limpiamos el nombre de articulo
                    dgConceptos.Rows(e.RowIndex).Tag = ""
                End If
        End Select

        'Una vez cambiado el valor validamos el error
        ValidarDatosFila(e.RowIndex)

    End Sub

    'Esta funcion nos servira para obtener los articulos Base de la clase y mostaraselos en el grig
    Public Sub ObtenerComposicionArticulos(ByVal FilaArticulo As DataGridViewRow)
        Dim DatosArticulo As New clsDatosArticulo
        Dim Fila As DataRow
        Dim dtArticulosBase As DataTable
        Dim ind As Integer = -1
        Dim FilaAB As DataGridViewRow

        'Reiniciamos los necesarios del grupAB
        For Each FilaAB In dgArticulosBase.Rows
            If Not FilaAB.IsNewRow Then
                dgArticulosBase.Rows(FilaAB.Index).Cells(cPrepararAB.Name).Value = 0
            End If ' Not filaAB.IsNewRow Then
        Next

        'Por cada fila
        'Obtenemos a partir del codigo interno los conceptos  que componen el articulo
        For Each FilaArt As DataGridViewRow In dgConceptos.Rows
            'Obtenemos los articulos internos de conceptobase

            dtArticulosBase = New DataTable
            'Ñamada unica a la base de datos. Hacerlo en 3 veces puede suponer un ejecuccion de 1 minuto mas
            ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & Replace(CStr(FilaArt.Tag), "'", "''") & "'", dtArticulosBase, -1)

            'Para cons concepto de los articulos base
            For Each Fila In dtArticulosBase.Rows
                'Buscamos si ya esta el articulo base
                'Comprobamos qui linea hay que tocar, si esta ya la linea metida ,o hay que darle de alta
                For Each FilaAB In dgArticulosBase.Rows
                    If Not FilaAB.IsNewRow Then
                        'Comprobamos que la Fila sea la de un articulo base identico en TALLA, COLOR Y NMEDIDA
                        If FilaAB.Tag = Fila.Item("NArticuloC") And FilaAB.Cells(cTallaAB.Name).Value = Fila.Item("Talla") And FilaAB.Cells(cColorAB.Name).Value = Fila.Item("Color") And FilaAB.Cells(cMedidaAB.Name).Value = Fila.Item("NMedida") Then
                            ind = FilaAB.Index
                            Exit For
                        End If
                    End If 'Not filaAB.IsNewRow Then
                Next

                'Despues del bucle miramos si nos hemos salido por el ultimo registro mirado o porque hemos encontrado el regitro que buscamos
                If ind = -1 Then
                    'No ha encontrado el registro que buscamos, damos de alta una nueva fila
                    'Obtenemos los datos del articulo Base, incluido el stock
                    ind = dgArticulosBase.Rows.Add()

                    DatosArticulo.CargarDatosDesdeColumna(Fila.Item("NArticuloC"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Fila.Item("Talla"), Fila.Item("Color"), Fila.Item("NMedida"), "", "", "", "", False, "", "")
                    AsignarDatosFilaConceptosArticulosBase(ind, DatosArticulo, ExtraeCampo(Fila.Item("Cantidad"), 0, "dd/MM/yy") * TextoNumerico(FilaArt.Cells(cCantidadPreparar.Name).Value, "0", -1, False))
                Else
                    'Ha encontrado el registro que buscamos, en ind
                    'Obtenemos los datos del articulo Base, incluido el stock
                    DatosArticulo.CargarDatosDesdeColumna(Fila.Item("NArticuloC"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Fila.Item("Talla"), Fila.Item("Color"), Fila.Item("NMedida"), "", "", "", "", False, "", "")
                    With dgArticulosBase.Rows(ind).Cells(cPrepararAB.Name)
                        ' Adds units per product times the quantity to prepare. Example: 3 units
                        ' per product and 4 to prepare add 12. Products sharing a component with
                        ' the same size, colour and measure add into the same row.
                        .Value += ExtraeCampo(Fila.Item("Cantidad"), 0, "dd/MM/yy") * TextoNumerico(FilaArt.Cells(cCantidadPreparar.Name).Value, "0", -1, False)
                    End With

                    'Si es 0 lo eliminamos de nuevo
                    If dgArticulosBase.Rows(ind).Cells(cPrepararAB.Name).Value = 0 Then
                        dgArticulosBase.Rows.Remove(dgArticulosBase.Rows(ind))
                    End If

                End If ''Si es linea nueva cargamos los datos del producto que no habia
                ' ind must go back to -1 before the next component, otherwise the next one would
                ' be treated as found and added into this row.
                ind = -1

            Next ''Para cons concepto de los articulos base
        Next

        'Comprobamos las ubicaciones de cada articulo base
        For Each FilaAB In dgArticulosBase.Rows
            If Not FilaAB.IsNewRow Then

                'Hay que comprobar si para el articulo base existen suficientes ubicaciones para la cantidad a preparar
                'Por cada articulo base, obtenemos si en alguna ubicacion de destino está en negativo
                ComprobarUbicacionesArticuloBasePreparar(FilaAB.Index)
                ComprobarUbicacionesArticuloBasePreparado(FilaAB.Index)
                ValidarCantidadUbicacionesFilaArticuloBase(FilaAB.Index)

            End If
        Next


    End Sub


    Public Sub CalcularStockArticulos()
        For Each Fila As DataGridViewRow In dgArticulosBase.Rows
            clsDatosArticulo.ConsultarStockArticulo(Fila.Tag, Fila.Cells(cTallaAB.Name).Value, Fila.Cells(cColorAB.Name).Value, dtFecha.Value, 0D, 0D, 0D, 0D)
        Next
    End Sub

End Class
