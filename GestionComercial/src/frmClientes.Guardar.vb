' Saves the client currently edited on frmClientes. It first checks the form's fields: some
' problems stop the save, while others only ask the user whether to go on. It then writes the main
' Clientes row, as an UPDATE when Modificado is set and as an INSERT otherwise. Next it rewrites
' the client's bank accounts, contacts, delivery addresses, payments on account and special
' prices: the old rows are deleted and new ones are inserted from the form's lists and grid. Only
' after all of these writes does it refresh the header labels, recalculate the risk and set the
' ok, codigo and nombre fields.
Imports GestionComercial.ModuloComun


Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole save as one pass. Every validation comes before the first DELETE, so an Exit
    ''' Sub during validation leaves the database unchanged. Once the deletes have run, the method
    ''' continues through to the end with no further user prompts.
    ''' </summary>
    Private Sub Guardar()
        ' One DataSet is reused by every lookup in this method. Each check reads Tables(0)
        ' straight after its own ConsultaSQL call, so results from an earlier query are never used
        ' by a later one.
        Dim rsCliente As New DataSet
        Dim strFechaBaja As String
        Dim strDtoProntoPago As String, strDto2 As String
        Dim CodTipoCliente As Integer
        Dim i As Integer

        ' Commits any cell still being edited in the price grid. Without this, the value being
        ' typed would not be in fila.Cells(...).Value when the PreciosClientes rows are built near
        ' the end.
        TablaTarifas.EndEdit()

        ' Runs the Validating handlers of the child controls before any field is read, so the text
        ' checked and saved below is the text after those handlers have run.
        ValidateChildren()

        If txtCodigo.Text = "" Then
            MsgBox("Debe introducir un código para el cliente", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
        Else
            ' Left-pads short codes with zeros to exactly six characters, for example "12" becomes
            ' "000012". PadLeft never shortens a string, so a code of seven or more characters
            ' stays as it is and is caught by the next check.
            If txtCodigo.Text.Length <> 6 Then txtCodigo.Text = txtCodigo.Text.PadLeft(6, "0"c)
            If txtCodigo.Text.Length > 6 Then
                MsgBox("El codigo de cliente no puede tener mas de 6 digitos.", MsgBoxStyle.Exclamation)
                txtCodigo.Focus() : Exit Sub
            End If
            If txtNombre.Text = "" Then
                MsgBox("Debe introducir un nombre para el cliente", MsgBoxStyle.Exclamation)
                txtNombre.Focus()
            Else
                ' A duplicate name is only a warning. The filter NCliente<>code leaves out the
                ' client being saved, so editing a client never matches its own row. Single quotes
                ' are doubled so that a name like O'Neil stays inside the SQL string literal.
                ConsultaSQL("SELECT * FROM Clientes WHERE Nombre='" & Replace(txtNombre.Text, "'", "''") & "' AND NCliente<>'" & Replace(txtCodigo.Text, "'", "''") & "'", rsCliente)
                If rsCliente.Tables(0).Rows.Count > 0 Then
                    If MsgBox("Ya existe este nombre para otro cliente. Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        txtNombre.Focus() : Exit Sub
                    End If
                End If
                ' For a new client the code must be unused. Unlike the name, NIF and account
                ' checks, this is a hard stop with no option to continue.
                If Not Modificado Then
                    ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", rsCliente)
                    If rsCliente.Tables(0).Rows.Count > 0 Then
                        MsgBox("Ya existe este código para otro cliente", MsgBoxStyle.Exclamation)
                        txtCodigo.Focus() : Exit Sub
                    End If
                End If

                ' The NIF, CodContable and CodContableDev duplicate checks run only when the field
                ' is filled, so blank values in many clients never trigger a warning. When the
                ' user declines, the focus goes to the offending field, and TabControl1 switches
                ' to page 1 for the two account fields.
                If txtNIF.Text <> "" Then
                    ConsultaSQL("SELECT * FROM Clientes WHERE NIF='" & Replace(txtNIF.Text, "'", "''") & "' AND NCliente<>'" & Replace(txtCodigo.Text, "'", "''") & "'", rsCliente)
                    If rsCliente.Tables(0).Rows.Count > 0 Then
                        If MsgBox("Ya existe este N.I.F./C.I.F. para otro cliente. Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            txtNIF.Focus() : Exit Sub
                        End If
                    End If
                End If
                If txtCodContable.Text <> "" Then
                    ConsultaSQL("SELECT * FROM Clientes WHERE CodContable='" & Replace(txtCodContable.Text, "'", "''") & "' AND NCliente<>'" & Replace(txtCodigo.Text, "'", "''") & "'", rsCliente)
                    If rsCliente.Tables(0).Rows.Count > 0 Then
                        If MsgBox("Ya existe la subcuenta contable para otro cliente. Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            TabControl1.SelectedIndex = 1 : txtCodContable.Focus() : Exit Sub
                        End If
                    End If
                End If
                If txtCuentaDev.Text <> "" Then
                    ConsultaSQL("SELECT * FROM Clientes WHERE CodContableDev='" & Replace(txtCuentaDev.Text, "'", "''") & "' AND NCliente<>'" & Replace(txtCodigo.Text, "'", "''") & "'", rsCliente)
                    If rsCliente.Tables(0).Rows.Count > 0 Then
                        If MsgBox("Ya existe la subcuenta contable de devoluciones para otro cliente. Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            TabControl1.SelectedIndex = 1 : txtCuentaDev.Focus() : Exit Sub
                        End If
                    End If
                End If

                ' A NIF/CIF that fails ComprobarDocumento only brings up a Yes/No prompt.
                ' Answering Yes saves the text unchanged.
                If ComprobarDocumento(txtNIF.Text) = False Then
                    If MsgBox("El formato del N.I.F./C.I.F. introducido no es correcto ¿Está seguro de continuar?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        txtNIF.Focus() : Exit Sub
                    End If
                End If


                ' Checks the location from country down to town and asks about only the first
                ' missing level. For example, with a country chosen but no province, it asks about
                ' the province and never reaches the town check. Index 0 of each combo counts as
                ' no selection.
                If cbPais.SelectedIndex > 0 Then
                    If cbProvincia.SelectedIndex > 0 Then
                        If cbPoblacion.SelectedValue <= 0 Then
                            If MsgBox("No se ha especificado la poblacion del cliente ¿Está seguro de continuar?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                cbPais.Focus() : Exit Sub
                            End If
                        End If
                    Else
                        If MsgBox("No se ha especificado la provincia del cliente ¿Está seguro de continuar?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            cbPais.Focus() : Exit Sub
                        End If
                    End If
                Else
                    If MsgBox("No se ha especificado el pais del cliente ¿Está seguro de continuar?", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        cbPais.Focus() : Exit Sub
                    End If
                End If

                ' When entry 1 of cbFormaPago is selected, lbNFPago must have text, and the save
                ' stops without any prompt if it is empty. Its text is what is stored as CPago.
                If cbFormaPago.SelectedIndex = 1 Then
                    If lbNFPago.Text = "" Then
                        MsgBox("Debe seleccionar una forma de pago para este cliente", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If

                ' Turns the client type's display name into its Codigo. If no TiposClientes row
                ' has that name, CodTipoCliente keeps the Integer default of 0, and 0 is what is
                ' written as NTipoCliente.
                ConsultaSQL("SELECT * FROM TiposClientes WHERE Nombre='" & Replace(cbTipoCliente.Text, "'", "''") & "'", rsCliente)
                If rsCliente.Tables(0).Rows.Count > 0 Then
                    CodTipoCliente = ExtraeCampo(rsCliente.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
                End If
                ' Blank discount fields become "0" so that the UPDATE below always has a number.
                ' The INSERT passes the text boxes to TextoNumerico instead, with "0" as its
                ' second argument.
                If txtDtoProntoPago.Text = "" Then
                    strDtoProntoPago = "0"
                Else
                    strDtoProntoPago = txtDtoProntoPago.Text
                End If
                If txtDto2.Text = "" Then
                    strDto2 = "0"
                Else
                    strDto2 = txtDto2.Text
                End If
                ' Clears the client's child rows so they can be rebuilt from the lists below.
                ' Because these deletes come after every validation, a cancelled save never loses
                ' child data. They also run for a new client, where they simply find nothing to
                ' delete.
                EjecutaSQL("DELETE FROM CuentasBancarias WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("DELETE FROM ContactosCliente WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("DELETE FROM DireccionesEntregaCliente WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("DELETE FROM EntregasACuenta WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)

                ' Each of these variables holds a ready SQL fragment, either a quoted value or the
                ' bare word null. This lets the UPDATE and the INSERT embed them without adding
                ' quotes of their own.
                Dim localidad As String, provincia As String, pais As String
                Dim tarifa As String, grupotarifa As String, representante As String, representante2 As String, strDisenio As String
                If cbPoblacion.SelectedIndex > 0 Then
                    localidad = "'" & cbPoblacion.SelectedValue & "'"
                Else
                    localidad = "null"
                End If
                ' The location levels cascade downward. With no province selected the town is
                ' forced to null, and with no country selected the province and town are both
                ' forced to null. For example, country index 0 with a town still selected still
                ' stores NPais, NProvincia and NPoblacion all as null.
                If cbProvincia.SelectedIndex > 0 Then
                    provincia = "'" & cbProvincia.SelectedValue & "'"
                Else
                    provincia = "null" : localidad = "null"
                End If
                If cbPais.SelectedIndex > 0 Then
                    pais = "'" & cbPais.SelectedValue & "'"
                Else
                    pais = "null" : provincia = "null" : localidad = "null"
                End If
                ' The price-list references are taken from the Tag property of the labels.
                ' Anything IsNumeric rejects, including an empty Tag, is stored as null rather
                ' than as an empty string.
                If IsNumeric(lbRefTarifa.Tag) = True Then
                    tarifa = "'" & lbRefTarifa.Tag & "'"
                Else
                    tarifa = "null"
                End If
                If IsNumeric(lbRefGrupoTarifa.Tag) = True Then
                    grupotarifa = "'" & lbRefGrupoTarifa.Tag & "'"
                Else
                    grupotarifa = "null"
                End If
                If cbRepresentante.SelectedIndex > 0 Then
                    representante = "'" & cbRepresentante.SelectedValue & "'"
                Else
                    representante = "null"
                End If
                If cbRepresentante2.SelectedIndex > 0 Then
                    representante2 = "'" & cbRepresentante2.SelectedValue & "'"
                Else
                    representante2 = "null"
                End If
                If cbDiseño.SelectedIndex > 0 Then
                    strDisenio = "'" & CStr(cbDiseño.SelectedValue) & "'"
                Else
                    strDisenio = "null"
                End If
                ' The leave date is only stored when the picker's checkbox is ticked. Otherwise
                ' FechaBaja is set to NULL.
                If dtFechaBaja.Checked Then
                    ' The date is formatted by the shared date helper. The same applies to
                    ' FechaAlta below.
                    strFechaBaja = "'" & SqlFecha(dtFechaBaja.Value, True) & "'"
                Else
                    strFechaBaja = "NULL"
                End If

                ' Rewrites every column of the existing row, matched by NCliente. Decimal fields
                ' go through TextoNumerico and then have any comma replaced by a dot, so "2,5" is
                ' stored as "2.5". AlbValorado and PedValorado are written as the literal strings
                ' True/False, while the other flags go through SqlBooleano.
                If Modificado Then
                    EjecutaSQL("UPDATE Clientes SET NIF='" & Replace(txtNIF.Text, "'", "''") & "'," & _
                               "GLN_EDI='" & Replace(txtGLN.Text, "'", "''") & "',AlbValorado='" & IIf(chAlbValorado.Checked, "True", "False") & "'," & _
                               "PedValorado='" & IIf(chPedidosValorados.Checked, "True", "False") & "'," & _
                               "NDiseño=" & strDisenio & "," & _
                               "Nombre='" & Replace(txtNombre.Text, "'", "''") & "'," & _
                               "NombreComercial='" & Replace(txtNombreComercial.Text, "'", "''") & "'," & _
                               "NTipoCliente='" & CodTipoCliente & "'," & _
                               "CodContable='" & Replace(txtCodContable.Text, "'", "''") & "'," & _
                               "CodContableDev='" & Replace(txtCuentaDev.Text, "'", "''") & "'," & _
                               "NTarifa=" & tarifa & "," & _
                               "NGrupoTarifa=" & grupotarifa & "," & _
                               "NRepresentante=" & representante & "," & _
                               "NRepresentante2=" & representante2 & "," & _
                               "Direccion='" & Replace(txtDireccion.Text, "'", "''") & "'," & _
                               "CPostal='" & Replace(txtCodPostal.Text, "'", "''") & "'," & _
                               "NPoblacion=" & localidad & "," & _
                               "NProvincia=" & provincia & "," & _
                               "NPais=" & pais & "," & _
                               "Telefono='" & Replace(txtTelefono.Text, "'", "''") & "'," & _
                               "Telefono2='" & Replace(txtTelefono2.Text, "'", "''") & "'," & _
                               "Fax='" & Replace(txtFax.Text, "'", "''") & "'," & _
                               "EMail='" & Replace(txtEMail.Text, "'", "''") & "'," & _
                               "Observaciones='" & Replace(txtObservaciones.Text, "'", "''") & "'," & _
                               "DtoProntoPago='" & Replace(TextoNumerico(strDtoProntoPago, "0", -1, False), ",", ".") & "'," & _
                               "Dto='" & Replace(TextoNumerico(txtDto.Text, "0", -1, False), ",", ".") & "'," & _
                               "Dto2='" & Replace(TextoNumerico(strDto2, "0", -1, False), ",", ".") & "'," & _
                               "PorcB='" & IIf(txtPorcB.Text <> "", Replace(Replace(txtPorcB.Text, ",", "."), "'", "''"), "0") & "'," & _
                               ("Web='" & Replace(txtWeb.Text, "'", "''") & "',NIVA='") + Replace(ExtraeCampo(cbTipoIVA.SelectedValue, "", "dd/MM/yy"), "'", "''") + "'," & _
                               "NRetencion='" + Replace(ExtraeCampo(cbRetencion.SelectedValue, "", "dd/MM/yy"), "'", "''") + "'," & _
                               "FechaAlta='" & SqlFecha(dtFechaAlta.Value, True) & "',FechaBaja=" & strFechaBaja & "," & _
                               "FPago='" & cbFormaPago.SelectedIndex & "'," & _
                               "CPago='" & Replace(lbNFPago.Text, "'", "''") & "'," & _
                               "DiaPago1='" & Replace(Replace(txtDiaPago1.Text, ",", "."), "'", "''") & "'," & _
                               "DiaPago2='" & Replace(Replace(txtDiaPago2.Text, ",", "."), "'", "''") & "'," & _
                               "DiaPago3='" & Replace(Replace(txtDiaPago3.Text, ",", "."), "'", "''") & "'," & _
                               "RiesgoMaximo='" & Replace(Replace(txtRiesgoMaximo.Text, ",", "."), "'", "''") & "'," & _
                               "MesNoPago='" & cbMesNoPago.SelectedIndex & "'," & _
                               "CuentaNormaBancaria='" & Replace(txtCodNorma.Text, "'", "''") & "'," & _
                               "CodContableAdelantos='" & Replace(txtCodAdelanto.Text, "'", "''") & "'," & _
                               "ObservacionesPresupuesto='" & Replace(txtObservacionesPresupuesto.Text, "'", "''") & "'," & _
                               "ObservacionesPedido='" & Replace(txtObservacionesPedido.Text, "'", "''") & "'," & _
                               "ObservacionesAlbaran='" & Replace(txtObservacionesAlbaran.Text, "'", "''") & "'," & _
                               "ObservacionesFactura='" & Replace(txtObservacionesFactura.Text, "'", "''") & "'," & _
                               "Semanal='" & SqlBooleano(ckSemanal.Checked) & "'," & _
                               "Quincenal='" & SqlBooleano(ckQuincenal.Checked) & "'," & _
                               "Mensual='" & SqlBooleano(ckMensual.Checked) & "'," & _
                               "ImprimirObservacionesPresupuesto='" & SqlBooleano(chImprimirObservacionesPresupuesto.Checked) & "'," & _
                               "ImprimirObservacionesPedido='" & SqlBooleano(chImprimirObservacionesPedido.Checked) & "'," & _
                               "ImprimirObservacionesAlbaran='" & SqlBooleano(chImprimirObservacionesAlbaran.Checked) & "'," & _
                               "ImprimirObservacionesFactura='" & SqlBooleano(chImprimirObservacionesFactura.Checked) & "'," & _
                               "CopiarObservacionesAlPedido='" & SqlBooleano(chCopiarObservacionesAlPedido.Checked) & "'," & _
                               "CopiarObservacionesAlAlbaran='" & SqlBooleano(chCopiarObservacionesAlAlbaran.Checked) & "'," & _
                               "CopiarObservacionesALaFactura='" & SqlBooleano(chCopiarObservacionesALaFactura.Checked) & "', " & _
                               "AvisoObservacionesPedido='" & SqlBooleano(chAvisoObservacionesPedido.Checked) & "'," & _
                               "CalculoVencimientosFechaFactura='" & SqlBooleano(rbVencimientoFechaFactura.Checked) & "', " & _
                               "Bloqueado='" & SqlBooleano(ckBloqueado.Checked) & "' " & _
                               "WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
                Else
                    ' For an insert, the code is checked for duplicates once more, just before the
                    ' row is written.
                    ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", rsCliente)
                    If rsCliente.Tables(0).Rows.Count > 0 Then
                        MsgBox("Ya existe este código de cliente", MsgBoxStyle.Exclamation)
                        txtCodigo.Focus() : Exit Sub
                    End If
                    ' The column list and the VALUES list are matched only by position. A new
                    ' column must be added at the same place in both lists, or each value after it
                    ' lands in the wrong column. DiaPago and RiesgoMaximo go through TextoNumerico
                    ' here, while the UPDATE only swaps commas for dots in them.
                    EjecutaSQL("INSERT INTO Clientes (NCliente,Nombre,NombreComercial,NTipoCliente," & _
                               "NIF,GLN_EDI,NTarifa,NGrupoTarifa,NDiseño,NRepresentante,NRepresentante2,CodContable,CodContableDev," & _
                               "CuentaNormaBancaria,CodContableAdelantos,FechaAlta,FechaBaja,Direccion,CPostal," & _
                               "NPoblacion,NProvincia,NPais,Telefono,Telefono2,Fax,DtoProntoPago,Dto,Dto2,PorcB," & _
                               "Observaciones,AlbValorado,PedValorado,EMail,Web,NIVA,NRetencion,FPago," & _
                               "CPago,DiaPago1,DiaPago2,DiaPago3,RiesgoMaximo,MesNoPago," & _
                               "ObservacionesPresupuesto,ObservacionesPedido,ObservacionesAlbaran,ObservacionesFactura," & _
                               "ImprimirObservacionesPresupuesto,ImprimirObservacionesPedido,ImprimirObservacionesAlbaran,ImprimirObservacionesFactura," & _
                               "AvisoObservacionesPedido,CopiarObservacionesAlPedido,CopiarObservacionesAlAlbaran,CopiarObservacionesALaFactura," & _
                               "Bloqueado,Semanal,Quincenal,Mensual,CalculoVencimientosFechaFactura) VALUES ('" & _
                               Replace(txtCodigo.Text, "'", "''") & "','" & Replace(txtNombre.Text, "'", "''") & "','" & Replace(txtNombreComercial.Text, "'", "''") & "','" & CodTipoCliente & "','" & _
                               Replace(txtNIF.Text, "'", "''") & "','" & Replace(txtGLN.Text, "'", "''") & "'," & tarifa & "," & grupotarifa & "," & strDisenio & "," & representante & "," & representante2 & ",'" & _
                               Replace(txtCodContable.Text, "'", "''") & "','" & Replace(txtCuentaDev.Text, "'", "''") & "','" & _
                               Replace(txtCodNorma.Text, "'", "''") & "','" & Replace(txtCodAdelanto.Text, "'", "''") & "','" & SqlFecha(dtFechaAlta.Value, True) & "'," & strFechaBaja & ",'" & Replace(txtDireccion.Text, "'", "''") & "','" & _
                               Replace(txtCodPostal.Text, "'", "''") & "'," & localidad & "," & provincia & "," & pais & ",'" & _
                               Replace(txtTelefono.Text, "'", "''") & "','" & Replace(txtTelefono2.Text, "'", "''") & "','" & Replace(txtFax.Text, "'", "''") & "','" & _
                               Replace(TextoNumerico(txtDtoProntoPago.Text, "0", -1, False), ",", ".") & "','" & _
                               Replace(TextoNumerico(txtDto.Text, "0", -1, False), ",", ".") & "','" & _
                               Replace(TextoNumerico(txtDto2.Text, "0", -1, False), ",", ".") & "','" & _
                               IIf(txtPorcB.Text <> "", Replace(Replace(txtPorcB.Text, ",", "."), "'", "''"), "0") & "','" & _
                               Replace(txtObservaciones.Text, "'", "''") & "','" & IIf(chAlbValorado.Checked, "True", "False") & "','" & _
                               IIf(chPedidosValorados.Checked, "True", "False") & "','" & _
                               Replace(txtEMail.Text, "'", "''") & "','" & Replace(txtWeb.Text, "'", "''") & "','" & Replace(ExtraeCampo(cbTipoIVA.SelectedValue, "", "dd/MM/yy"), "'", "''") & "','" & _
                               Replace(ExtraeCampo(cbRetencion.SelectedValue, "", "dd/MM/yy"), "'", "''") & "','" & _
                               cbFormaPago.SelectedIndex & "','" & Replace(lbNFPago.Text, "'", "''") & "','" & _
                               Replace(TextoNumerico(txtDiaPago1.Text, "0", -1, False), ",", ".") & "','" & _
                               Replace(TextoNumerico(txtDiaPago2.Text, "0", -1, False), ",", ".") & "','" & _
                               Replace(TextoNumerico(txtDiaPago3.Text, "0", -1, False), ",", ".") & "','" & _
                               Replace(TextoNumerico(txtRiesgoMaximo.Text, "0", -1, False), ",", ".") & "','" & cbMesNoPago.SelectedIndex & "','" & _
                               Replace(txtObservacionesPresupuesto.Text, "'", "''") & "','" & Replace(txtObservacionesPedido.Text, "'", "''") & "','" & _
                               Replace(txtObservacionesAlbaran.Text, "'", "''") & "','" & Replace(txtObservacionesFactura.Text, "'", "''") & "','" & _
                               SqlBooleano(chImprimirObservacionesPresupuesto.Checked) & "','" & _
                               SqlBooleano(chImprimirObservacionesPedido.Checked) & "','" & _
                               SqlBooleano(chImprimirObservacionesAlbaran.Checked) & "','" & _
                               SqlBooleano(chImprimirObservacionesFactura.Checked) & "','" & _
                               SqlBooleano(chAvisoObservacionesPedido.Checked) & "','" & _
                               SqlBooleano(chCopiarObservacionesAlPedido.Checked) & "','" & _
                               SqlBooleano(chCopiarObservacionesAlAlbaran.Checked) & "','" & _
                               SqlBooleano(chCopiarObservacionesALaFactura.Checked) & "','" & _
                               SqlBooleano(ckBloqueado.Checked) & "','" & SqlBooleano(ckSemanal.Checked) & "','" & _
                               SqlBooleano(ckQuincenal.Checked) & "','" & _
                               SqlBooleano(ckMensual.Checked) & "','" & _
                               SqlBooleano(rbVencimientoFechaFactura.Checked) & "')", True, Nothing, Nothing)
                End If
                ' Each contact row maps by position: the item text is NContacto, and SubItems 1 to
                ' 5 are Nombre, Cargo, Telefono, Fax and EMail. Reordering the list's columns
                ' changes which value goes into which field.
                For i = 0 To ListaContactos.Items.Count - 1
                    EjecutaSQL("INSERT INTO ContactosCliente (NCliente,NContacto,Nombre,Cargo,Telefono,Fax,EMail) VALUES ('" & _
                               Replace(txtCodigo.Text, "'", "''") & "','" & _
                               Replace(ListaContactos.Items(i).Text, "'", "''") & "','" & _
                               Replace(ListaContactos.Items(i).SubItems(1).Text, "'", "''") & "','" & _
                               Replace(ListaContactos.Items(i).SubItems(2).Text, "'", "''") & "','" & _
                               Replace(ListaContactos.Items(i).SubItems(3).Text, "'", "''") & "','" & _
                               Replace(ListaContactos.Items(i).SubItems(4).Text, "'", "''") & "','" & _
                               Replace(ListaContactos.Items(i).SubItems(5).Text, "'", "''") & "')", True, Nothing, Nothing)
                Next
                ' Delivery addresses are read through the Index of named column headers rather
                ' than fixed numbers, so the mapping follows those header objects. Town, province
                ' and country are written as their displayed sub-item text.
                For i = 0 To ListaDirecciones.Items.Count - 1
                    EjecutaSQL("INSERT INTO DireccionesEntregaCliente (NCliente,NDireccion,Nombre,Direccion,CPostal,NPoblacion,NProvincia,NPais,Observaciones) VALUES ('" & _
                               Replace(txtCodigo.Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cNDirEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cNombreDirEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cDireccionDirEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cCPostalDirEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cNPoblacionDirEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cNProvinciaDirEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cNPaisDirEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(ListaDirecciones.Items(i).SubItems(cObservacionesDirEntrega.Index).Text, "'", "''") & "')", True, Nothing, Nothing)
                Next
                ' The entry's Cancelado flag comes from the row's colour: a LightGreen background
                ' stores "1" and any other colour stores "0". The date text is parsed with CDate,
                ' so text CDate cannot parse throws at this point, after the earlier deletes and
                ' the main row write have already run.
                For i = 0 To listaEntregas.Items.Count - 1
                    EjecutaSQL("INSERT INTO EntregasACuenta (NCliente,ID,Cantidad,Fecha,Cancelado,NFactura,NVencimiento) VALUES ('" & _
                               Replace(txtCodigo.Text, "'", "''") & "'," & _
                               "'" & Replace(listaEntregas.Items(i).Text, "'", "''") & "'," & _
                               "'" & SqlNumero(listaEntregas.Items(i).SubItems(cCantidadEntrega.Index).Text) & "'," & _
                               "'" & SqlFecha(CDate(listaEntregas.Items(i).SubItems(cFechaEntrega.Index).Text), True) & "'," & _
                               "'" & IIf(listaEntregas.Items(i).BackColor = Color.LightGreen, "1", "0") & "'," & _
                               "'" & Replace(listaEntregas.Items(i).SubItems(cFacturaEntrega.Index).Text, "'", "''") & "','" & _
                               Replace(listaEntregas.Items(i).SubItems(cVencimientoEntrega.Index).Text, "'", "''") & "')", True, Nothing, Nothing)
                Next
                ' The account column is split by fixed character positions: characters 1-4 give
                ' Entidad, 6-9 Oficina, 11-12 DC and 14-23 Cuenta, which assumes a one-character
                ' separator at positions 5, 10 and 13. For example, "1234 5678 90 1234567890"
                ' gives "1234", "5678", "90" and "1234567890".
                For i = 0 To TablaCuentas.Items.Count - 1
                    EjecutaSQL("INSERT INTO CuentasBancarias(NCliente,NCuenta,Nombre,IBAN,Entidad,Oficina,DC,Cuenta) VALUES ('" & _
                               Replace(txtCodigo.Text, "'", "''") & "'," & _
                               "'" & Replace(TablaCuentas.Items(i).Text, "'", "''") & "'," & _
                               "'" & Replace(TablaCuentas.Items(i).SubItems(1).Text, "'", "''") & "'," & _
                               "'" & Replace(TablaCuentas.Items(i).SubItems(2).Text, "'", "''") & "'," & _
                               "'" & Replace(Mid(TablaCuentas.Items(i).SubItems(3).Text, 1, 4), "'", "''") & "'," & _
                               "'" & Replace(Mid(TablaCuentas.Items(i).SubItems(3).Text, 6, 4), "'", "''") & "'," & _
                               "'" & Replace(Mid(TablaCuentas.Items(i).SubItems(3).Text, 11, 2), "'", "''") & "'," & _
                               "'" & Replace(Mid(TablaCuentas.Items(i).SubItems(3).Text, 14, 10), "'", "''") & "')", True, Nothing, Nothing)
                Next
                ' Special prices are replaced completely by the contents of the grid. An empty
                ' Talla or Color cell is stored as null, and the price goes through TextoNumerico
                ' with a comma turned into a dot, just like the discounts.
                EjecutaSQL("Delete PreciosClientes Where NCliente='" & Replace(txtCodigo.Text, "'", "''") & "'", True, Nothing, Nothing)
                For Each fila As DataGridViewRow In TablaTarifas.Rows
                    EjecutaSQL("Insert into PreciosClientes (NCliente,NArticulo,Talla,Color,Precio) values ('" & Replace(txtCodigo.Text, "'", "''") & "','" & _
                        Replace(ExtraeCampo(fila.Cells(cNArticulo.Name).Value, "", "dd/MM/yy"), "'", "''") & "'," & _
                        IIf(fila.Cells(cTalla.Name).Value = "", "null", "'" & Replace(CStr(fila.Cells(cTalla.Name).Value), "'", "''") & "'") & "," & _
                        IIf(fila.Cells(cColor.Name).Value = "", "null", "'" & Replace(CStr(fila.Cells(cColor.Name).Value), "'", "''") & "'") & ",'" & _
                        Replace(TextoNumerico(fila.Cells(cPrecio.Name).Value, "0", -1, False), ",", ".") & "')", True, Nothing, Nothing)
                Next
                ' Copies the saved code and name into the header labels, so the display matches
                ' the padded code that was actually stored.
                lbNCliente.Text = txtCodigo.Text
                lbCliente.Text = txtNombre.Text

                ' Called only after every table write above has been issued for this client code.
                ActualizarRiesgoCliente(txtCodigo.Text)

                ' ok, codigo and nombre are set only on this success path. Every earlier Exit Sub
                ' leaves them as they were before the call.
                ok = True
                codigo = txtCodigo.Text
                nombre = txtNombre.Text

                Bloquear(False) : Habilitar(False)
            End If
        End If
    End Sub

End Class
