''' <summary>
''' A dialog that records one raw-material consumption for a production order line: material,
''' colour, lot, quantity and whether the consumption is automatic. The material is found by typing
''' its reference or by scanning a barcode, which a timer reads from the serial reader. Both paths
''' fill the labels, reload the colour list, store whether the material uses lot control and show or
''' hide the lot field to match. The quantity is typed on the on-screen keypad or weighed on the
''' scale. Accepting checks the material, the lot rules and the consumption type, then fills the
''' public fields and sets Ok for the caller to read after the dialog closes.
''' </summary>
Public Class dlgAñadirMPConsumo

    ''' <summary>
    ''' The caller sets NOrden and IDLinea before showing the dialog. They identify the order line
    ''' that the mixed-lot check and the weighing dialog work on.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    ''' <summary>
    ''' A reference or barcode lookup overwrites this value. Aceptar refuses any value for which
    ''' ExisteMateriaPrima returns False.
    ''' </summary>
    Public NMateriaPrima As Integer
    Public Color As String
    Public NLote As String
    Public ConsumoAutomatico As Boolean
    Public Cantidad As Double
    ''' <summary>
    ''' Only Aceptar sets this to True, and only after every check passes. Color, ConsumoAutomatico,
    ''' NLote and Cantidad are meaningful only then.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' When True, the dialog uses a smaller font and the system background colour, and a barcode
    ''' scan does not open the weighing dialog on its own.
    ''' </summary>
    Public ValidacionOficina As Boolean

    ''' <summary>
    ''' Copied from the material data on each reference or barcode lookup. It starts as False, so
    ''' the lot field stays hidden until a lot-controlled material is chosen.
    ''' </summary>
    Private ControlLotes As Boolean

    Private Sub dlgAñadirMPConsumo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        If ValidacionOficina = True Then
            Me.Font = New System.Drawing.Font("Verdana", 8)
            Label3.Font = New System.Drawing.Font("Verdana", 8)
            cbColor.Font = New System.Drawing.Font("Verdana", 8)
            Me.BackColor = SystemColors.Control
        End If

        ' Configuramos el puerto serie
        If TerminalProduccion.ActivarLector = True Then
            ' Clears any reading left in the buffer, so the first timer tick does not pick up a
            ' scan made before the dialog opened.
            LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
        End If

        If BasculaProduccion.Activado = True Then
            btnPesarBascula.Visible = True
        End If

    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click

        Dim Errores As String

        ' The material is checked first, so nothing else is validated without one.
        If clsMateriasPrimas.ExisteMateriaPrima(NMateriaPrima) = False Then

            MsgBox("Atención: Debe elegir una Materia Prima", vbInformation)
            Exit Sub

        End If

        Errores = ""

        ' A quantity of zero skips the lot checks below. For example, "0" gives Cantidad 0, and
        ' the entry can be accepted with an empty lot.
        Cantidad = CDbl(TextoNumerico(txtCantidad.Text, "0", -1, False))

        If Cantidad <> 0 Then

            ' Control de Lotes
            If ValidarLote(Errores) = False Then
                MsgBox(Errores, vbExclamation)
                Exit Sub
            End If

        End If

        ' This runs whatever the quantity is. A lot-controlled material can only be consumed
        ' manually, because only manual consumption shows the lot field (see CambioTipoConsumo).
        If ModuloControlLotes = True And ControlLotes = True Then

            If opConsumoAutomatico.Checked = True Then
                MsgBox("Atención: No se puede marcar este consumo como automático porque la Materia Prima seleccionada tiene Control de Lotes", vbInformation)
                Exit Sub
            End If

        End If

        Color = CStr(cbColor.SelectedValue)

        ConsumoAutomatico = opConsumoAutomatico.Checked

        NLote = txtLote.Text

        ' The timer is stopped before closing, so no scan is processed after the output fields are
        ' set.
        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()

        Ok = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns True unless a check fails, and then puts the message in Errores. The order is: a lot
    ''' is required, it must exist for this material and colour, it must be validated, and no other
    ''' lot may already be consumed on this order line. The checks run only when ModuloControlLotes
    ''' is on and the material has lot control in the database.
    ''' </summary>
    Private Function ValidarLote(ByRef Errores As String) As Boolean

        ValidarLote = True

        If ModuloControlLotes = True Then

            ' Uses the ControlLotes value read from the database here, not the form's ControlLotes
            ' field.
            Dim MPrima As New clsMateriasPrimas(NMateriaPrima)

            ' Vemos si la materia prima está gestionada a través del Control de Lotes
            If MPrima.ControlLotes = True Then

                If txtLote.Text = "" Then

                    Errores = "Atención: Debe especificar el lote de la materia prima."
                    Return False

                Else

                    ' Comprobamos si el número de lote existe
                    If clsMateriasPrimas.ExisteLote(NMateriaPrima, cbColor.SelectedValue, txtLote.Text) = False Then

                        Errores = "Atención: El lote seleccionado no existe para la materia prima."
                        Return False

                    Else

                        ' Miramos si el lote está comprobado
                        If Not clsMateriasPrimas.LoteValidado(NMateriaPrima, cbColor.SelectedValue, txtLote.Text) Then

                            Errores = "Atención: El lote seleccionado no está validado para la materia prima."
                            Return False

                        End If

                    End If

                End If

                ' Miramos si ya se ha consumido un lote diferente de la misma materia prima
                If clsOrdenProduccion.ComprobarConsumoLoteDiferenteMateriaPrima(NOrden, IDLinea, NMateriaPrima, txtLote.Text) = True Then
                    Errores = "Atención: Ya se ha consumido esta materia prima con otro número de lote. No se pueden mezclar lotes."
                    Return False
                End If

            Else

                ' A material without lot control never returns a lot, even if one was scanned or
                ' typed.
                txtLote.Text = ""

            End If

        End If

    End Function

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click

        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()

        Ok = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns Medida from the first matching row. With no row the function is never assigned and
    ''' returns Nothing.
    ''' </summary>
    Private Function ObtenerMedidaMP(ByVal NMateriaPrima As Integer) As String

        ' Devuelve la medida de la materia prima seleccionada

        Dim dtDatos As New DataTable

        ConsultaSQL("SELECT Medida FROM MateriasPrimas " & _
                    "WHERE NMateriaPrima='" & NMateriaPrima & "'", dtDatos, -1)

        If dtDatos.Rows.Count > 0 Then

            ObtenerMedidaMP = ExtraeCampo(dtDatos.Rows(0).Item("Medida"), "", "dd/MM/yy")

        Else

            ' NO EXISTE LA MATERIA PRIMA SOLICITADA

        End If

    End Function

    Private Sub CargarComboColoresMP(ByVal NMateriaPrima As String)

        Dim dtDatos As New DataTable

        ' The LEFT OUTER JOIN gives one row per colour in the material's colour group. A material
        ' with no group still yields one row with a null colour, so Medida can still be read.
        ConsultaSQL("SELECT Colores.Color, MateriasPrimas.Medida FROM MateriasPrimas LEFT OUTER JOIN Colores ON MateriasPrimas.NGrupoColores = Colores.NGrupoColores WHERE NMateriaPrima='" & Replace(NMateriaPrima, "'", "''") & "'", dtDatos, -1)

        cbColor.ValueMember = "Color"
        cbColor.DisplayMember = "Color"
        ' Binding replaces the previous list, so callers set SelectedValue only after this call.
        cbColor.DataSource = dtDatos

        If dtDatos.Rows.Count > 0 Then

            ' Medida is the same on every row, so the first row is enough.
            lbMedida.Text = ExtraeCampo(dtDatos.Rows(0).Item("Medida"), "", "dd/MM/yy")

        Else

            ' NO EXISTE LA MATERIA PRIMA SOLICITADA

        End If

    End Sub

    Private Sub txtCantidad_Click(sender As System.Object, e As System.EventArgs) Handles txtCantidad.Click

        ' Opens the numeric keypad with the decimal point, and gives it the current text and the
        ' textbox.
        Dim f As New dlgTeclado
        f.Owner = Me
        f.Panel1.Visible = False
        f.numerico = True
        f.btnPunto.Visible = True
        f.Buffer = txtCantidad.Text
        f.Foco = txtCantidad
        f.ShowDialog()

    End Sub

    Private Sub txtCantidad_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCantidad.TextChanged

        FormatoTextBox(sender, 5)

    End Sub

    Private Function ComprobarControlLotesMP(ByVal NMateriaPrima As String) As Boolean

        ' Miramos si la materia prima está gestionada a través de Control de Lotes

        Dim dtDatos As New DataTable

        ConsultaSQL("SELECT MateriasPrimas.ControlLotes FROM MateriasPrimas WHERE NMateriaPrima='" & Replace(NMateriaPrima, "'", "''") & "'", dtDatos, -1)

        If dtDatos.Rows.Count > 0 Then

            ' With no row the Boolean result keeps its default of False.
            ComprobarControlLotesMP = ExtraeCampo(dtDatos.Rows(0).Item("ControlLotes"), False, "dd/MM/yy")

        Else

            ' NO EXISTE LA MATERIA PRIMA SOLICITADA

        End If

    End Function

    Private Sub txtLote_Click(sender As System.Object, e As System.EventArgs) Handles txtLote.Click

        Dim f As New dlgTeclado
        f.Owner = Me

        ' The lot changes only when the keypad is confirmed with non-empty text. A lot that fails
        ' validation is only warned about and stays in the box; Aceptar checks it again.
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim Errores As String

            Errores = ""

            If f.Texto.Text <> "" Then

                txtLote.Text = f.Texto.Text

                If ValidarLote(Errores) = False Then

                    MsgBox(Errores, vbExclamation)

                End If

            End If

        End If

    End Sub

    Private Sub txtLote_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtLote.TextChanged

        FormatoTextBox(sender, 55)

    End Sub

    Private Sub opConsumoManual_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opConsumoManual.CheckedChanged

        CambioTipoConsumo()

    End Sub

    Private Sub opConsumoAutomatico_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opConsumoAutomatico.CheckedChanged

        CambioTipoConsumo()

    End Sub

    Private Sub CambioTipoConsumo()

        ' The lot field shows only for manual consumption of a lot-controlled material while the
        ' lot module is on. Automatic consumption always hides it.
        If opConsumoManual.Checked = True Then

            If ModuloControlLotes = True And ControlLotes = True Then

                Label4.Visible = True
                txtLote.Visible = True

            Else

                Label4.Visible = False
                txtLote.Visible = False

            End If

        Else

            Label4.Visible = False
            txtLote.Visible = False

        End If

    End Sub

    Private Sub tmrLectorCodigosBarras_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLectorCodigosBarras.Tick

        Dim DatosLeidos As String

        ' The timer is turned off while a reading is handled, so the message boxes and the
        ' weighing dialog below do not cause re-entrant ticks. It is turned back on at the end.
        tmrLectorCodigosBarras.Enabled = False

        DatosLeidos = TerminalProduccion.LectorPuertoSerie.DatosLeidos

        If DatosLeidos <> "" Then

            ' The buffer is cleared before processing, so a reading that fails or is ignored is
            ' not handled twice.
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""

            Try


                ' Actualizamos el color y los cajones
                If Len(DatosLeidos) > 5 Then

                    Dim dato As String
                    Dim DatosRecibidos() As String

                    dato = Mid(DatosLeidos.Trim, 1)

                    ' A reading has the form barcode/lot. For example, "ABC123/L45" gives two
                    ' parts: the barcode finds the material and L45 becomes the lot if the
                    ' material uses lot control. A reading with no slash, or with more than one,
                    ' clears the lot.
                    DatosRecibidos = dato.Split("/"c)

                    If DatosRecibidos.Length > 0 Then

                        Dim DatosMp As New clsDatosMateriaPrima

                        DatosMp.CargarDatosDesdeColumna(DatosRecibidos(0), clsDatosMateriaPrima.ColumnasDatos.CodBarras, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", "", False, "")

                        If DatosMp.NMateriaPrima > 0 Then

                            NMateriaPrima = DatosMp.NMateriaPrima
                            txtReferenciaMateriaPrima.Text = DatosMp.Referencia
                            lbNombreMateriaPrima.Text = DatosMp.Nombre
                            lbMedida.Text = DatosMp.NMedida
                            ' The colour list is reloaded before the scanned colour is selected,
                            ' so the selection matches the new list.
                            CargarComboColoresMP(NMateriaPrima)
                            cbColor.SelectedValue = DatosMp.Color
                            ControlLotes = DatosMp.ControlLotes
                            ' Called after ControlLotes is updated, so the lot field's visibility
                            ' follows the new material.
                            CambioTipoConsumo()

                            If DatosRecibidos.Length = 2 And ControlLotes = True Then
                                ' Si hay números de lote en el código de barras
                                txtLote.Text = DatosRecibidos(1)
                            Else
                                txtLote.Text = ""
                            End If

                            ' The weighing dialog opens on its own only for materials measured in
                            ' "Kg", with the scale active, and outside office validation. The
                            ' label text is compared exactly.
                            If BasculaProduccion.Activado = True And lbMedida.Text = "Kg" And ValidacionOficina = False Then

                                tmrLectorCodigosBarras.Enabled = False

                                Dim f As New dlgPesajeMP

                                f.NOrden = NOrden
                                f.IDLinea = IDLinea
                                f.NMateriaPrima = NMateriaPrima
                                f.Color = CStr(cbColor.SelectedValue)
                                f.NLote = txtLote.Text
                                f.Owner = Me

                                If f.ShowDialog = Windows.Forms.DialogResult.OK Then

                                    ' Here the weight replaces the quantity, whereas the scale
                                    ' button adds to it. The lot from weighing is used only if the
                                    ' scan gave none.
                                    txtCantidad.Text = CStr(f.PesoTotal)

                                    If txtLote.Text = "" Then
                                        txtLote.Text = f.NLote
                                    End If

                                End If

                                tmrLectorCodigosBarras.Enabled = True

                            End If

                        Else

                            MsgBox("La Materia Prima seleccionada no existe.", vbExclamation)

                        End If

                    End If

                End If

            Catch ex As Exception

                ' Any error is shown, and polling carries on because the timer is re-enabled
                ' below.
                MsgBox(ex.Message, vbExclamation)

            End Try

        End If

        tmrLectorCodigosBarras.Enabled = True

    End Sub

    Private Sub txtReferenciaMateriaPrima_Click(sender As System.Object, e As System.EventArgs) Handles txtReferenciaMateriaPrima.Click

        Dim f As New dlgTecladoAlfanumerico
        f.Owner = Me
        f.Descripcion = "Indique la referencia de la materia prima"

        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtReferenciaMateriaPrima.Text = f.Valor
        End If

    End Sub

    Private Sub txtReferenciaMateriaPrima_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtReferenciaMateriaPrima.TextChanged

        ' Each text change runs an exact-match lookup by reference.
        If txtReferenciaMateriaPrima.Text <> "" Then

            Dim DatosMp As New clsDatosMateriaPrima

            DatosMp.CargarDatosDesdeColumna(txtReferenciaMateriaPrima.Text, clsDatosMateriaPrima.ColumnasDatos.Referencia, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", "", False, "")

            If DatosMp.NMateriaPrima > 0 Then

                NMateriaPrima = DatosMp.NMateriaPrima
                txtReferenciaMateriaPrima.Text = DatosMp.Referencia
                lbNombreMateriaPrima.Text = DatosMp.Nombre
                lbMedida.Text = DatosMp.NMedida
                CargarComboColoresMP(NMateriaPrima)
                ControlLotes = DatosMp.ControlLotes
                CambioTipoConsumo()

            Else
                ' An unmatched reference only clears the name. NMateriaPrima and the other fields
                ' keep the values from the last successful lookup.
                lbNombreMateriaPrima.Text = ""
            End If

        Else
            lbNombreMateriaPrima.Text = ""
        End If


    End Sub

    Private Sub btnPesarBascula_Click(sender As System.Object, e As System.EventArgs) Handles btnPesarBascula.Click

        ' Mostramos el diálogo de pesaje
        Dim Errores As String

        ' A material is required before weighing.
        If NMateriaPrima <> 0 Then

            Dim f As New dlgPesajeMP

            f.NOrden = NOrden
            f.IDLinea = IDLinea
            f.NMateriaPrima = NMateriaPrima
            f.Color = CStr(cbColor.SelectedValue)
            f.NLote = txtLote.Text
            f.Owner = Me

            If f.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' The lot is taken from weighing only if none was given. It is validated before
                ' the quantity changes, so a failed lot leaves the quantity as it was.
                If txtLote.Text = "" Then
                    txtLote.Text = f.NLote
                End If

                Errores = ""

                If ValidarLote(Errores) = False Then
                    MsgBox(Errores, vbExclamation)
                    Exit Sub
                End If

                ' The weight is added to the current quantity. For example, 2.5 in the box plus
                ' 1.2 weighed gives 3.7.
                txtCantidad.Text = CStr(CDec(TextoNumerico(txtCantidad.Text, "0", -1, False)) + f.PesoTotal)

            End If

        Else
            MsgBox("Indique una materia prima para pesarla", vbExclamation)
        End If

    End Sub

End Class
