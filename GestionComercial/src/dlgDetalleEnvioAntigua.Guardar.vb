' Edits a shipment and its list of packages, with the packages shown in a grid and edits to its
' dimension columns recomputing the cubic metres and then the total. The buttons switch the form
' between read-only and edit mode through Habilitar and Bloquear, and nuevoEnvio and
' modificarEnvio record which kind of edit is open. Guardar validates the client, the shipment
' code, the carrier and the country, province and population codes taken from the combo texts. It
' then deletes and re-inserts the shipment inside one transaction. tablaCargada must be True for
' the grid recalculation to run, and btnGenerar clears it while it fills the rows.
Imports System.Data
Imports System.Data.SqlClient
Imports GestionComercial.DetallePedido
Imports System
Imports CrystalDecisions.Shared

Partial Public Class dlgDetalleEnvioAntigua
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing runs while tablaCargada is False, so rows filled in code do not trigger
    ''' recalculation. An edit in columns 1 to 4 recomputes column 5 for every row, not just the
    ''' edited one. Writing column 5 raises this event again with index 5, and that second pass is
    ''' what calls CalculaTotal.
    ''' </summary>
    Private Sub Tabla_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged

        Dim dAncho As Double, nCantidad As Integer, dHondo As Double, dlargo As Double
        If tablaCargada Then
            If e.ColumnIndex < 5 And e.ColumnIndex > 0 Then
                For Each rw As DataGridViewRow In Tabla.Rows
                    ' Each cell is read on its own, and any value that fails to convert (empty,
                    ' null or text) counts as 0 for that factor.
                    Try
                        nCantidad = rw.Cells(1).Value()
                    Catch ex As Exception
                        nCantidad = 0
                    End Try
                    Try
                        dAncho = rw.Cells(2).Value()
                    Catch ex As Exception
                        dAncho = 0
                    End Try
                    Try
                        dHondo = rw.Cells(3).Value
                    Catch ex As Exception
                        dHondo = 0
                    End Try
                    Try
                        dlargo = rw.Cells(4).Value
                    Catch ex As Exception
                        dlargo = 0
                    End Try
                    ' For example, quantity 2, width 0.5, depth 0.4 and length 1 give 2 × 0.5 ×
                    ' 0.4 × 1 = 0.4, which goes into column 5.
                    Dim dMetrosCub As Double = nCantidad * dAncho * dHondo * dlargo
                    ' A zero product, such as one from a row with any dimension left empty, leaves
                    ' the previous column 5 value in place. In that case the event does not
                    ' re-enter to refresh the total.
                    If dMetrosCub <> 0 Then
                        rw.Cells(5).Value = dMetrosCub
                    End If

                Next
            ElseIf e.ColumnIndex = 5 Then
                CalculaTotal()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Because this event is handled, the grid shows no default error dialog when a cell value
    ''' cannot be converted or formatted.
    ''' </summary>
    Private Sub Tabla_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Tabla.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' The column of the first selected cell decides which text handler is attached. Columns 1 to 6
    ''' get the numeric one and column 7 the text one. Other columns get neither.
    ''' </summary>
    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        If Tabla.SelectedCells.Count > 0 Then
            If Tabla.SelectedCells.Item(0).ColumnIndex > 0 And Tabla.SelectedCells.Item(0).ColumnIndex < 7 Then
                EditingControlNum = e.Control
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            ElseIf Tabla.SelectedCells.Item(0).ColumnIndex = 7 Then
                EditingControlCar = e.Control
                AddHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
            End If
        End If
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    ''' <summary>
    ''' Puts the form in edit mode for an existing shipment. Setting modificarEnvio makes Guardar
    ''' keep the current code, so its delete-and-insert replaces the stored shipment.
    ''' </summary>
    Sub Modificar()
        Habilitar(True)
        Bloquear(True)

        txtNCliente.Focus()
        nuevoEnvio = False
        modificarEnvio = True
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the text can sit inside a quoted SQL literal, for example
    ''' O'Brien becomes O''Brien.
    ''' </summary>
    Private Function TextoSQL(ByVal texto As String) As String
        Return Replace(texto, "'", "''")
    End Function

    ''' <summary>
    ''' Validation steps each end the method with a message and a focused control. The shipment is
    ''' only written once every check has passed.
    ''' </summary>
    Private Sub Guardar()
        Dim direccion As String, poblacion As String, provincia As String, pais As String
        Dim transportista As String
        Dim dt As New DataSet
        Dim dsCodigo As New DataSet
        ' Commits the cell being edited so its value is in the grid before the rows are read for
        ' the insert.
        Tabla.EndEdit()


        'Comprobar si ya existe ese código de cliente
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & TextoSQL(Me.txtNCliente.Text) & "'", dt)

        ' A client code that matches no row in Clientes stops the save before anything else is
        ' checked.
        If dt.Tables(0).Rows.Count = 0 Then
            MsgBox("Debe elegir un cliente para este albarán", MsgBoxStyle.Exclamation)
            txtNCliente.Focus()
            Exit Sub
        End If


        ' For a new shipment, a code that already exists in Envios is replaced by a fresh one.
        ' Without this, the delete below would wipe another shipment.
        If Not modificarEnvio Then
            ConsultaSQL("SELECT * FROM Envios WHERE NEnvio='" & TextoSQL(Me.lbCodigo.Text) & "'", dt)
            If dt.Tables(0).Rows.Count > 0 Then
                'Ya hay un envio con ese código
                Me.lbCodigo.Text = AsignarCodigoEnvio()
            End If
        End If

        ' The carrier goes into the insert as a quoted code only when it exists in Transportistas.
        ' Otherwise it goes in as the bare SQL literal null.
        ConsultaSQL("Select * from Transportistas Where NTransportista='" & TextoSQL(Me.txtNTransportista.Text) & "'", dt)
        If dt.Tables(0).Rows.Count > 0 Then
            transportista = "'" & TextoSQL(Me.txtNTransportista.Text) & "'"
        Else
            transportista = "null"
        End If

        ' The combo texts end with the code, so the last 5, 2 and 3 characters are taken for
        ' population, province and country. For example, "Xyz - AB" in the province combo gives
        ' 'AB'. A text no longer than the code itself yields null.
        If Me.cbPoblacion.Text.Length > 5 Then
            poblacion = "'" & TextoSQL(Microsoft.VisualBasic.Right(Me.cbPoblacion.Text, 5)) & "'"
        Else
            poblacion = "null"
        End If
        If Me.cbProvincia.Text.Length > 2 Then
            provincia = "'" & TextoSQL(Microsoft.VisualBasic.Right(Me.cbProvincia.Text, 2)) & "'"
        Else
            provincia = "null"
        End If
        If Me.cbPais.Text.Length > 3 Then
            pais = "'" & TextoSQL(Microsoft.VisualBasic.Right(Me.cbPais.Text, 3)) & "'"
        Else
            pais = "null"
        End If

        ' Each code is checked against its own table. A missing country forces province and
        ' population to null, and a missing province forces population to null. Once a value is
        ' null, the query reads Codigo=null, which matches no rows.
        dsCodigo = New DataSet
        ConsultaSQL("Select * from Paises where Codigo=" & pais & "", dsCodigo)
        If dsCodigo.Tables(0).Rows.Count <= 0 Then
            pais = "null"
        End If
        ConsultaSQL("Select * from Provincias where Codigo=" & provincia & "", dsCodigo)
        If dsCodigo.Tables(0).Rows.Count <= 0 Or pais = "null" Then
            provincia = "null"
        End If
        ConsultaSQL("Select * from Poblaciones where Codigo=" & poblacion & "", dsCodigo)
        If dsCodigo.Tables(0).Rows.Count <= 0 Or pais = "null" Or provincia = "null" Then
            poblacion = "null"
        End If

        ' The checks run from country down to population, so the user is sent to the highest level
        ' that is wrong.
        If pais = "null" Then
            MsgBox("Debe indicar el pais para el envio", MsgBoxStyle.Information)
            cbPais.Focus()
            Exit Sub
        End If
        If provincia = "null" Then
            MsgBox("Debe indicar la provincia para el envio", MsgBoxStyle.Information)
            cbProvincia.Focus()
            Exit Sub
        End If
        If poblacion = "null" Then
            MsgBox("Debe indicar la población para el envio", MsgBoxStyle.Information)
            cbPoblacion.Focus()
            Exit Sub
        End If

        ' Saving rewrites the whole shipment: the header and all package rows are deleted and
        ' inserted again under the same code, in one transaction. All validation above runs first,
        ' and a statement that fails undoes the others, so a rejected save leaves the stored
        ' shipment as it was.
        Dim Tran As SqlTransaction, Error1 As String
        ' Error1 holds the text returned by each statement. Every later statement runs only while
        ' it is still empty, so the first failure skips all the rest.
        IniciaTransaccion(Conexion, Tran)
        Error1 = EjecutaSQLTransaccion("DELETE Envios WHERE NEnvio='" & TextoSQL(Me.lbCodigo.Text) & "'", Tran)


        'Borrar los datos que hubiera en la tabla de lineas para este codigo de pedido
        If Error1 = "" Then Error1 = EjecutaSQLTransaccion("DELETE DetalleBultos WHERE NEnvio='" & TextoSQL(Me.lbCodigo.Text) & "'", Tran)

        ' NBulto is the grid row index starting at 0, not the number shown in column 0. Commas
        ' become periods so a value typed with a decimal comma reaches SQL as, for example, "0.4".
        For lin As Integer = 0 To Tabla.Rows.Count - 1

            ' Cell mapping: 1 is Cantidad, 8 is TipoBulto, 7 is descripcion, 2 to 4 are the
            ' dimensions, 5 is metrosCub and 6 is kilos.
            If Error1 = "" Then Error1 = EjecutaSQLTransaccion("INSERT INTO DetalleBultos (NEnvio,NBulto,Cantidad,TipoBulto,descripcion,Ancho,Hondo,Largo,metrosCub,kilos) VALUES ('" & _
                 TextoSQL(Me.lbCodigo.Text) & "','" & lin & "','" & TextoSQL(Replace(ExtraeCampo(Tabla.Rows(lin).Cells(1).Value, 0, "dd/MM/yy"), ",", ".")) & "','" & TextoSQL(Replace(Tabla.Rows(lin).Cells(8).Value, ",", ".")) & "','" & TextoSQL(Tabla.Rows(lin).Cells(7).Value) & "','" & TextoSQL(Replace(ExtraeCampo(Tabla.Rows(lin).Cells(2).Value, 0, "dd/MM/yy"), ",", ".")) & "','" & TextoSQL(Replace(ExtraeCampo(Tabla.Rows(lin).Cells(3).Value, 0, "dd/MM/yy"), ",", ".")) & "','" & TextoSQL(Replace(ExtraeCampo(Tabla.Rows(lin).Cells(4).Value, 0, "dd/MM/yy"), ",", ".")) & "','" & TextoSQL(Replace(ExtraeCampo(Tabla.Rows(lin).Cells(5).Value, 0, "dd/MM/yy"), ",", ".")) & "','" & TextoSQL(Replace(ExtraeCampo(Tabla.Rows(lin).Cells(6).Value, 0, "dd/MM/yy"), ",", ".")) & "')", Tran)

        Next

        ' The check boxes are stored as the strings 'True' and 'False'. The dates are taken from
        ' the pickers' displayed Text.
        Dim s As String = "INSERT INTO Envios (NEnvio,NumExpedicion,NAlbaran,Destino,PortesDebidos,Oficial,NCliente,FechaEnvio,FechaPrevistaLlegada,NTransportista" & _
            ",NumBultos,Estado,Direccion,NombreDestinatario,NPoblacion,NProvincia,NPais,CPostal,PrecioCoste,PrecioVenta,Observaciones) VALUES ('" & TextoSQL(Me.lbCodigo.Text) & _
                "','" & TextoSQL(Me.txtNExpedicion.Text) & "','" & TextoSQL(Me.lbNAlbaran.Text) & "','" & TextoSQL(Me.txtDestino.Text) & "','" & IIf(Me.chPortes.Checked = True, "True", "False") + "'," + "'" & IIf(Me.chOficial.Checked = True, "True", "False") + "'," + "'" & _
                TextoSQL(Me.txtNCliente.Text) & "','" & TextoSQL(Me.dtFecha.Text) & "','"

        ' The carrier, population, province and country values are concatenated without extra
        ' quotes because they already carry them, or they are the null literal. Prices get the
        ' same comma-to-period change as the package rows.
        s &= TextoSQL(Me.dtFechaEntrega.Text) & "'," & transportista & ",'" & TextoSQL(Me.txtNumBultos.Text) & "','" & _
           TextoSQL(Me.lbEstado.Text) & "','" & TextoSQL(Me.cbDirecciones.Text) & "','" & TextoSQL(Me.txtDestinatario.Text) & "'," & poblacion & "," & provincia & "," & pais & ",'" & TextoSQL(Me.txtCodPostal.Text) & "'," & _
           "'" & TextoSQL(Replace(Me.txtPrecioCoste.Text, ",", ".")) & "','" & TextoSQL(Replace(Me.txtPrecioVenta.Text, ",", ".")) & "','" & TextoSQL(Me.txtObservaciones.Text) & "')"

        ' The header row is inserted last, after all of its package rows.
        If Error1 = "" Then Error1 = EjecutaSQLTransaccion(s, Tran)
        ' Commit happens only when every statement returned an empty Error1.
        If Error1 = "" Then
            Tran.Commit()
            Conexion.Close()
        Else
            ' On failure the method exits before Habilitar and Bloquear, so the form stays in edit
            ' mode and the user can correct the data and save again.
            Conexion.Close()
            MsgBox("Error guardando el envío. No se ha realizado ningún cambio en la base de datos" & vbNewLine & "Detalle del error: " & Error1, MsgBoxStyle.Information)
            Exit Sub
        End If
        ' NEnvio keeps the code actually saved, which may differ from the one first shown if a
        ' duplicate was found above.
        NEnvio = Me.lbCodigo.Text
        Habilitar(False)
        Bloquear(False)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

    End Sub


    ''' <summary>
    ''' Runs only for a positive numeric count and after the user confirms, because the existing
    ''' rows are discarded.
    ''' </summary>
    Private Sub btnGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerar.Click

        If IsNumeric(Me.txtNumBultos.Text) Then
            If CInt(Me.txtNumBultos.Text) > 0 Then
                If MsgBox("Se va a generar la automáticamente la lista de bultos, si existen bultos ya creados se eliminarán,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Tabla.Rows.Clear()
                    ' Cleared during the fill so the many cell assignments do not each trigger a
                    ' full recalculation. It is set back to True once the rows are built.
                    tablaCargada = False


                    ' The text converts to the upper bound, so "3" creates rows numbered 1, 2 and
                    ' 3. Each row gets quantity 1, zero dimensions, zero volume and weight, and an
                    ' empty description. Column 8 is left unset.
                    For lin As Integer = 1 To Me.txtNumBultos.Text
                        Tabla.Rows.Add()
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(0).Value = lin
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(1).Value = 1
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(2).Value = 0
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(3).Value = 0
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(4).Value = 0
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(5).Value = 0
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(6).Value = 0
                        Tabla.Rows(Tabla.Rows.Count - 1).Cells(7).Value = ""
                    Next
                    tablaCargada = True
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Loads the company header into a DataSetImp and prints one label for each package, passing
    ''' both the package index and the total count.
    ''' </summary>
    Private Sub Imprimir()
        Dim dts As New DataSetImp

        CargarDatosEmpresa(dts, True, System.Drawing.RotateFlipType.RotateNoneFlipNone, 2500, 420)

        Dim cab As DataSetImp.CabeceraRow = dts.Cabecera(0)


        For i As Integer = 1 To txtNumBultos.Text

            ' The place names are the text before the first "-" in each combo. For example, "Xyz -
            ' AB" gives "Xyz " with its trailing space.
            clsEnvio.ImprimirEtiquetaEnvio(cab.Nombre, cab.Cif, cab.Telefono, Me.lbNAlbaran.Text, Me.lblNombre.Text, Me.cbDirecciones.Text, Me.txtCodPostal.Text, Me.cbPoblacion.Text.Split("-"c)(0), Me.cbProvincia.Text.Split("-"c)(0), Me.cbPais.Text.Split("-"c)(0), i, Me.txtNumBultos.Text, Me.lbTransportista.Text, cab.Direccion, cab.CPostal, cab.Poblacion, cab.Provincia, cab.Pais, "")

        Next

    End Sub

    ''' <summary>
    ''' Leaves edit mode and clears the fields. For a shipment still marked new, Modificar and
    ''' Imprimir are disabled because nothing has been stored yet.
    ''' </summary>
    Private Sub Cancelar()
        Habilitar(False)
        Bloquear(False)
        Limpiar()

        If nuevoEnvio Then
            Me.btnModificar.Enabled = False
            Me.btnImprimir.Enabled = False
        End If

    End Sub


    Private Sub txtPrecioCoste_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioCoste.TextChanged
        FormatoTextBox(sender, 6)
    End Sub
    Private Sub txtPrecioVenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioVenta.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtNExpedicion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNExpedicion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDestino_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDestino.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    Private Sub txtNumBultos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumBultos.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Index 0 counts as no address and clears the destination fields. Any other choice is looked
    ''' up first among the client's delivery addresses. If none matches, the client's own address is
    ''' used through a RIGHT OUTER JOIN, which returns the client row even when the location joins
    ''' find nothing.
    ''' </summary>
    Private Sub cbDirecciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDirecciones.SelectedIndexChanged
        If cbDirecciones.SelectedIndex > 0 Then
            Dim dtDirec As New DataSet

            ConsultaSQL("Select DireccionesEntregaCliente.*, Poblaciones.Nombre AS Poblacion,  Paises.Nombre As Pais, Provincias.Nombre As Provincia   " & _
                        "FROM         Provincias INNER JOIN " & _
        "Paises ON Provincias.NPais = Paises.Codigo INNER JOIN " & _
        "Poblaciones ON Provincias.Codigo = Poblaciones.NProvincia AND Paises.Codigo = Poblaciones.NPais LEFT OUTER JOIN " & _
        "DireccionesEntregaCliente ON Paises.Codigo = DireccionesEntregaCliente.NPais AND Provincias.Codigo = DireccionesEntregaCliente.NProvincia AND " & _
        " Poblaciones.Codigo = DireccionesEntregaCliente.NPoblacion   Where " & _
                        "Direccion='" & TextoSQL(cbDirecciones.Text) & "' and DireccionesEntregaCliente.NCliente='" & TextoSQL(txtNCliente.Text) & "'", dtDirec)
            If dtDirec.Tables(0).Rows.Count > 0 Then
                Me.txtDestinatario.Text = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                Me.txtCodPostal.Text = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
                ' The combo items are rebuilt as "Name - Code" and must match the list text.
                ' Guardar reads the code back from the end of that text.
                Me.cbPais.SelectedItem = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Pais"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("NPais"), "", "dd/MM/yy")
                Me.cbProvincia.SelectedItem = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Provincia"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("NProvincia"), "", "dd/MM/yy")
                ' The population item has the postal code in the middle and the population code
                ' last, and Guardar takes the final five characters of it.
                Me.cbPoblacion.SelectedItem = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("NPoblacion"), "", "dd/MM/yy")
            Else
                ConsultaSQL("Select Clientes.Direccion,Clientes.Nombre,Clientes.CPostal,Poblaciones.Nombre AS Poblacion,Clientes.NPais,Clientes.NProvincia,Clientes.NPoblacion, Paises.Nombre As Pais, Provincias.Nombre As Provincia  " & _
        "FROM         Provincias INNER JOIN " & _
                    " Paises ON Provincias.NPais = Paises.Codigo INNER JOIN " & _
        " Poblaciones ON Paises.Codigo = Poblaciones.NPais AND Provincias.Codigo = Poblaciones.NProvincia RIGHT OUTER JOIN " & _
        " Clientes ON Paises.Codigo = Clientes.NPais AND Provincias.Codigo = Clientes.NProvincia AND Poblaciones.Codigo = Clientes.NPoblacion  " & _
        "Where NCliente='" + TextoSQL(txtNCliente.Text) + "'", dtDirec)
                If dtDirec.Tables(0).Rows.Count > 0 Then
                    Me.txtDestinatario.Text = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    Me.txtCodPostal.Text = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
                    Me.cbPais.SelectedItem = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Pais"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("NPais"), "", "dd/MM/yy")
                    Me.cbProvincia.SelectedItem = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Provincia"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("NProvincia"), "", "dd/MM/yy")
                    Me.cbPoblacion.SelectedItem = ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy") + " - " + ExtraeCampo(dtDirec.Tables(0).Rows(0).Item("NPoblacion"), "", "dd/MM/yy")
                Else
                    ' With no delivery address and no client row, the destination is reset to
                    ' empty fields and the first combo entries.
                    Me.txtDestinatario.Text = ""
                    Me.txtCodPostal.Text = ""
                    Me.cbPais.SelectedIndex = 0
                    Me.cbProvincia.SelectedIndex = 0
                    Me.cbPoblacion.SelectedIndex = 0
                End If

            End If
        Else
            Me.txtDestinatario.Text = ""
            Me.txtCodPostal.Text = ""
            Me.cbPais.SelectedIndex = 0
            Me.cbProvincia.SelectedIndex = 0
            Me.cbPoblacion.SelectedIndex = 0
        End If
    End Sub

    Private Sub txtPoblacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtProvincia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtDestinatario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDestinatario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
