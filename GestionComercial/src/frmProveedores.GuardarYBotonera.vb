Imports System.Data.SqlClient
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so user text stays inside a quoted SQL literal. For example,
    ''' O'Neill becomes O''Neill. Every free-text field written or searched in this file goes
    ''' through this helper, but values produced by the ExtraeCodigo helpers, combo indexes and
    ''' dates are concatenated as they come.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    ''' <summary>
    ''' Guardar checks the form in a fixed order: code length, name, unique name, unique CIF, CIF
    ''' format, then unique accounting code. Each failed check shows a message, moves focus to the
    ''' offending field and exits before anything is written. Only after all checks pass does it
    ''' write the supplier row, replace the contacts and return the form to view mode.
    ''' </summary>
    Private Sub Guardar()
        Dim Data As New DataSet
        Dim i As Integer

        'Comprobar datos
        If Len(txtCodigo.Text) <> 6 Then
            ' Len counts characters, not digits, so any six-character text passes. For example,
            ' "00012A" is accepted, while "12345" and "1234567" are rejected.
            MsgBox("El código de proveedor introducido no es válido", MsgBoxStyle.Exclamation)
            txtCodigo.Focus()
            Exit Sub
        End If

        ' Only an exactly empty name is rejected; a name made only of spaces passes this check.
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir un nombre para el proveedor", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If
       
        ' Excluding the current code lets an existing supplier be saved again under its own name,
        ' while any other supplier already using the name blocks the save.
        ConsultaSQL("SELECT * FROM Proveedores WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND NProveedor<>'" & TextoSQL(txtCodigo.Text) & "'", Data)
        If Data.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este nombre para otro proveedor", MsgBoxStyle.Exclamation)
            txtNombre.Focus()
            Exit Sub
        End If

        ' This runs before the format check and has no empty-value guard. An empty NIF therefore
        ' counts as a duplicate whenever another supplier also has an empty CIF.
        ConsultaSQL("SELECT * FROM Proveedores WHERE CIF='" & TextoSQL(txtNIF.Text) & "' AND NProveedor<>'" & TextoSQL(txtCodigo.Text) & "'", Data)
        If Data.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este N.I.F./C.I.F. para otro proveedor", MsgBoxStyle.Exclamation)
            txtNIF.Focus()
            Exit Sub
        End If

        ' A failed format check only warns. Answering Yes saves the NIF exactly as typed;
        ' answering No returns focus to the field without saving.
        If Not ComprobarDocumento(txtNIF.Text) Then
            If MsgBox("El formato del N.I.F./C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                txtNIF.Focus()
                Exit Sub
            End If
        End If

        ' The accounting code is only checked for uniqueness when it is filled in, so any number
        ' of suppliers may leave it blank. Tab 0 is selected first so that the field is visible
        ' when it receives focus.
        If txtCodContable.Text <> "" Then
            ConsultaSQL("SELECT * FROM Proveedores WHERE CodContable='" & TextoSQL(txtCodContable.Text) & "' AND NProveedor<>'" & TextoSQL(txtCodigo.Text) & "'", Data)
            If Data.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya la subcuenta contable para otro proveedor", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 0
                txtCodContable.Focus()
                Exit Sub
            End If
        End If
       
        'CUENTA BANCARIA
        Dim BenefCuent As String
        ' The bank account is found by the combo's display name in Entidades, and that entity's
        ' Codigo is stored. If no entity matches, including when the combo is empty, an empty
        ' string is stored. If several entities share the name, the first returned row wins.
        ConsultaSQL("SELECT * FROM Entidades WHERE Nombre='" & TextoSQL(cbCuentas.Text) & "'", Data)
        If Data.Tables(0).Rows.Count > 0 Then
            BenefCuent = ExtraeCampo(Data.Tables(0).Rows(0).Item("Codigo"))
        Else
            BenefCuent = ""
        End If
        'AHORA GUARDAMOS LOS DATOS DEL PROVEEDOR EN LA TABLA Proveedores
        If Modificado = True Then
            'SI HEMOS MODIFICADO UN PROVEEDOR EXISTENTE
            EjecutaSQL("UPDATE Proveedores SET NRetencion='" & ExtraeCodigoRetencion(cbTipoRetencion.Text) & "',CIF='" & TextoSQL(txtNIF.Text) & "',GLN_EDI='" & TextoSQL(txtGLN.Text) & "'" & _
                        ",NGasto='" & ExtraeCodigoGasto(cbTipoGasto.Text) & "', Nombre='" & TextoSQL(txtNombre.Text) & "',NTipoOperacion='" & ExtraeCampo(cbTipoOperacion.SelectedValue, , "dd/MM/yy") & "'" & _
                        ", CodContable='" & TextoSQL(txtCodContable.Text) & "',Direccion='" & TextoSQL(txtDireccion.Text) & "',CPostal='" & TextoSQL(txtCPostal.Text) & "',Poblacion='" & TextoSQL(txtPoblacion.Text) & "'" & _
                        ", Provincia='" & TextoSQL(txtProvincia.Text) & "', Pais='" & TextoSQL(txtPais.Text) & "', Telefono='" & TextoSQL(txtTelefono.Text) & "',Telefono2='" & TextoSQL(txtTelefono2.Text) & "',Fax='" & TextoSQL(txtFax.Text) & "', EMail='" & TextoSQL(txtEMail.Text) & "'" & _
                        ", Observaciones='" & TextoSQL(txtObservaciones.Text) & "',ObservacionesAlb='" & TextoSQL(txtObservacionesAlbaranes.Text) & "',ObservacionesFact='" & TextoSQL(txtObservacionesFacturas.Text) & "',Web='" & TextoSQL(txtWeb.Text) & "',MostrarObservacionesAlb='" & IIf(chMostrarObservacionesAlbaranes.Checked, 1, 0) & "',MostrarObservacionesFact='" & IIf(chMostrarObservacionesFacturas.Checked, 1, 0) & "',NIVA='" & ExtraeCodigoIVA(cbTipoIVA.Text) & "',FechaAlta='" & SqlFecha(dtFechaAlta.Value, True) & "',FPago='" & cbFormaPago.SelectedIndex & "', CPago='" & TextoSQL(lbNFPago.Text) & "',DiaPago1='" & TextoSQL(Replace(txtDiaPago1.Text, ",", ".")) & "',DiaPago2='" & TextoSQL(Replace(txtDiaPago2.Text, ",", ".")) & "',DiaPago3='" & TextoSQL(Replace(txtDiaPago3.Text, ",", ".")) & "',MesNoPago='" & cbMesNoPago.SelectedIndex & "',CuentaBancaria='" & TextoSQL(BenefCuent) & "'" & _
                        " WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")
        Else
            'SI TRATAMOS DE CREAR UN PROVEEDOR NUEVO, VERIFICAMOS SI EXISTE
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'", Data)
            ' This branch runs when Modificado is False, meaning a new supplier. The code is
            ' checked against existing rows first, and on a clash nothing is written. An existing
            ' supplier takes the UPDATE branch instead, which has no such check because its WHERE
            ' targets the code itself.
            If Data.Tables(0).Rows.Count > 0 Then
                MsgBox("Ya existe este código de proveedor", MsgBoxStyle.Exclamation)
                txtCodigo.Focus()
                Exit Sub
            End If
            ' The column list and the value list are matched by position, so adding or moving a
            ' column means editing both in step. FPago and MesNoPago store the combo's
            ' SelectedIndex as text, so reordering those combos changes the stored meaning. In the
            ' payment days a comma becomes a dot, so "15,5" is stored as "15.5". The fields read
            ' the same values as the UPDATE branch.
            EjecutaSQL("INSERT INTO Proveedores (NProveedor,Nombre,CIF,GLN_EDI,CodContable,NGasto,FechaAlta,Direccion,CPostal,Poblacion" & _
                       ",Provincia,Pais,Telefono,Telefono2,Fax,Observaciones,ObservacionesAlb,ObservacionesFact,MostrarObservacionesAlb,MostrarObservacionesFact,EMail,Web,NIVA,NTIpoOperacion,FPago,CPago,DiaPago1,DiaPago2" & _
                       ",DiaPago3,MesNoPago,CuentaBancaria,NRetencion) VALUES ('" & TextoSQL(txtCodigo.Text) & "'," & _
                       "'" & TextoSQL(txtNombre.Text) & "'," & _
                       "'" & TextoSQL(txtNIF.Text) & "'," & _
                       "'" & TextoSQL(txtGLN.Text) & "'," & _
                       "'" & TextoSQL(txtCodContable.Text) & "'," & _
                       "'" & ExtraeCodigoGasto(cbTipoGasto.Text) & "'," & _
                       "'" & SqlFecha(dtFechaAlta.Value, True) & "'," & _
                       "'" & TextoSQL(txtDireccion.Text) & "'," & _
                       "'" & TextoSQL(txtCPostal.Text) & "'," & _
                       "'" & TextoSQL(txtPoblacion.Text) & "'," & _
                       "'" & TextoSQL(txtProvincia.Text) & "'," & _
                       "'" & TextoSQL(txtPais.Text) & "'," & _
                       "'" & TextoSQL(txtTelefono.Text) & "'," & _
                       "'" & TextoSQL(txtTelefono2.Text) & "'," & _
                       "'" & TextoSQL(txtFax.Text) & "'," & _
                       "'" & TextoSQL(txtObservaciones.Text) & "'," & _
                       "'" & TextoSQL(txtObservacionesAlbaranes.Text) & "'," & _
                       "'" & TextoSQL(txtObservacionesFacturas.Text) & "'," & _
                       "'" & IIf(chMostrarObservacionesAlbaranes.Checked, 1, 0) & "'," & _
                       "'" & IIf(chMostrarObservacionesFacturas.Checked, 1, 0) & "'," & _
                       "'" & TextoSQL(txtEMail.Text) & "'," & _
                       "'" & TextoSQL(txtWeb.Text) & "'," & _
                       "'" & ExtraeCodigoIVA(cbTipoIVA.Text) & "'," & _
                       "'" & ExtraeCampo(cbTipoOperacion.SelectedValue, , "dd/MM/yy") & "','" & _
                       "" & cbFormaPago.SelectedIndex & "','" & TextoSQL(lbNFPago.Text) & "','" & _
                       "" & TextoSQL(Replace(txtDiaPago1.Text, ",", ".")) & "','" & TextoSQL(Replace(txtDiaPago2.Text, ",", ".")) & "','" & TextoSQL(Replace(txtDiaPago3.Text, ",", ".")) & "','" & _
                       "" & cbMesNoPago.SelectedIndex & "','" & TextoSQL(BenefCuent) & "', '" & ExtraeCodigoRetencion(cbTipoRetencion.Text) & "')")
        End If
        'BORRAMOS CONTACTOS ANTERIORES
        EjecutaSQL("DELETE FROM ContactosProveedor WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")
        'AÑADIMOS LOS CONTACTOS A LA TABLA ContactosProveedores
        For i = 0 To ListaContactos.Items.Count - 1
            ' Contacts are saved by deleting all of this supplier's stored contacts and then
            ' inserting one row per list item, so the list becomes the complete stored set and
            ' removed rows vanish. The row Text goes to NContacto, and subitems 1 to 5 go to
            ' Nombre, Cargo, Telefono, Fax and EMail. The department shown in the list is
            ' therefore stored as Cargo.
            EjecutaSQL("INSERT INTO ContactosProveedor(NProveedor,NContacto,Nombre,Cargo,Telefono,Fax,EMail) VALUES ('" & _
                      TextoSQL(Me.txtCodigo.Text) & "','" & TextoSQL(ListaContactos.Items.Item(i).Text) & "','" & TextoSQL(ListaContactos.Items.Item(i).SubItems(1).Text) & _
                      "','" & TextoSQL(ListaContactos.Items.Item(i).SubItems(2).Text) & "','" & TextoSQL(ListaContactos.Items.Item(i).SubItems(3).Text) & _
                      "','" & TextoSQL(ListaContactos.Items.Item(i).SubItems(4).Text) & "','" & TextoSQL(ListaContactos.Items.Item(i).SubItems(5).Text) & "')")
        Next

        ' Locking and disabling return the form to view mode. The header labels and the ok, codigo
        ' and nombre fields take the code and name that were just saved.
        Bloquear(False)
        Habilitar(False)
        Me.lbNProveedor.Text = txtCodigo.Text
        Me.lbProveedor.Text = txtNombre.Text
        ok = True
        codigo = txtCodigo.Text

        nombre = txtNombre.Text

        ' The contacts are reloaded from the database so the list shows what was stored. The
        ' contact query has no ORDER BY, and the next-code rule in the contact handlers reads the
        ' last row's code, so that rule depends on the order the rows come back in.
        CargarContactos(txtCodigo.Text)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    ''' <summary>
    ''' Cancel discards unsaved edits. When an existing supplier was being edited, it is reloaded
    ''' from the database. For a new supplier the form is cleared, and the buttons that need a
    ''' loaded supplier are disabled.
    ''' </summary>
    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)
        If Modificado = True Then
            CargarProveedor(txtCodigo.Text)
            CargarContactos(txtCodigo.Text)
        Else
            Limpiar()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnImprimir.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False

            CargarContactos("")
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub Eliminar()

        ' After confirmation, only the supplier row and its contacts are deleted here. The form is
        ' then cleared and left with no supplier loaded, so the buttons that act on one are
        ' disabled.
        If MsgBox("¿Desea eliminar el proveedor '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQL("DELETE Proveedores WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")
            EjecutaSQL("DELETE ContactosProveedor WHERE NProveedor='" & TextoSQL(txtCodigo.Text) & "'")
            Bloquear(False)
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
            btnImprimir.Enabled = False
            btnAnterior.Enabled = False
            btnSiguiente.Enabled = False
            Limpiar()
            CargarContactos("")
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    ''' <summary>
    ''' An empty Codigo from the search dialog means nothing was chosen, and the form is left
    ''' unchanged. The dialog is disposed explicitly because a form shown with ShowDialog is not
    ''' disposed when it closes.
    ''' </summary>
    Private Sub Buscar()
        Dim Dlg As New dlgBuscador
        Dlg.Owner = Me
        Dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        Dlg.mostrarNif = True
        Dlg.ShowDialog()
        If Dlg.Codigo <> "" Then
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            btnImprimir.Enabled = True
            btnAnterior.Enabled = True
            btnSiguiente.Enabled = True
            CargarProveedor(Dlg.Codigo)
            CargarContactos(Dlg.Codigo)
        End If
        Dlg.Dispose()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Imprimir()
    End Sub
    ''' <summary>
    ''' The filter dialog supplies filtro, orden and a description of the conditions for the report
    ''' header. Only when it returns ok is the query run, each row copied into DataSetImp and the
    ''' report shown in a modal preview.
    ''' </summary>
    Private Sub Imprimir()
        Dim dlg As New dlgFiltroProveedores
        dlg.Owner = Me
        Dim Data As DataSet
        dlg.ShowDialog()
        If dlg.ok = True Then
            ' WHERE 1=1 lets filtro be appended as-is, so filtro must be empty or start with AND,
            ' and orden must be empty or start with ORDER BY. The LEFT OUTER JOIN keeps suppliers
            ' that have no matching payment form.
            ConsultaSQL("SELECT Proveedores.*,FormasPago.Descripcion AS ForPago  FROM Proveedores LEFT OUTER JOIN " & _
                        " FormasPago ON Proveedores.CPago = FormasPago.CPago   WHERE 1=1 " & dlg.filtro & dlg.orden, Data)
            Dim DSImp As DataSetImp = New DataSetImp
            DSImp.CondicionesListado.AddCondicionesListadoRow("LISTADO DE PROVEEDORES", dlg.condiciones, "", "", "")
            For Each Rw As DataRow In Data.Tables(0).Rows
                ' AddListadoRow takes its arguments by position, so they must follow the report
                ' table's column order. A supplier with no payment description is printed as
                ' "CONTADO".
                DSImp.Listado.AddListadoRow(ExtraeCampo(Rw.Item("NProveedor")), ExtraeCampo(Rw.Item("Nombre")), ExtraeCampo(Rw.Item("Direccion")), ExtraeCampo(Rw.Item("Poblacion")), ExtraeCampo(Rw.Item("Provincia")), ExtraeCampo(Rw.Item("Telefono")), IIf(ExtraeCampo(Rw.Item("ForPago")) = "", "CONTADO", ExtraeCampo(Rw.Item("ForPago"))), "", "", "", "", ExtraeCampo(Rw.Item("CPostal")), "", "", False, 0)
            Next
            Dim frmI As New dlgImprimir
            frmI.Owner = Me
            Dim Lst As New lstListadoProveedores
            Lst.SetDataSource(DSImp)
            frmI.Impresora.ReportSource = Lst
            frmI.Impresora.Refresh()
            frmI.ShowDialog()
            frmI.Dispose()
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Moving to the previous supplier takes the highest code that sorts below the current one, by
    ''' string comparison, using DESC and the first row. Six-digit codes therefore step as numbers
    ''' would, for example "000120" to "000119" when that code exists. An empty code exits, and
    ''' nothing changes when there is no lower code.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Dim Data As New DataSet
        If txtCodigo.Text = "" Then Exit Sub

        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor<'" & TextoSQL(txtCodigo.Text) & "' ORDER BY NProveedor DESC", Data)
        If Data.Tables(0).Rows.Count > 0 Then
            CargarProveedor(Data.Tables(0).Rows(0).Item("NProveedor"))
            CargarContactos(Data.Tables(0).Rows(0).Item("NProveedor"))
        End If

    End Sub

    ''' <summary>
    ''' Items.Clear runs before the query, so the list always starts empty. Called with "", the list
    ''' stays empty unless contacts are stored under an empty supplier code. The SELECT order puts
    ''' NContacto in the row text and the other five fields in subitems 1 to 5, which is the layout
    ''' the contact handlers and Guardar read.
    ''' </summary>
    Private Sub CargarContactos(ByVal NProveedor As String)
        Dim Data As New DataSet
        ListaContactos.Items.Clear()
        ConsultaSQL("SELECT NContacto,Nombre,Cargo,Telefono,Fax,EMail FROM ContactosProveedor WHERE NProveedor='" & TextoSQL(NProveedor) & "'", Data)
        ListaData(Data, ListaContactos, 0, False)
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Dim Data As New DataSet
        If txtCodigo.Text = "" Then Exit Sub

        ' This mirrors the previous-supplier handler: it takes the lowest code that sorts above
        ' the current one, in ascending order, and does nothing when there is none.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor>'" & TextoSQL(txtCodigo.Text) & "' ORDER BY NProveedor", Data)
        If Data.Tables(0).Rows.Count > 0 Then
            CargarProveedor(Data.Tables(0).Rows(0).Item("NProveedor"))
            CargarContactos(Data.Tables(0).Rows(0).Item("NProveedor"))
        End If
    End Sub

    Private Sub txtNIF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNIF.TextChanged
        ' Every supplier text field passes its TextChanged event to FormatoTextBox. The accounting
        ' code field alone passes an extra argument, 1.
        FormatoTextBox(sender)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtDireccion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDireccion.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtCPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCPostal.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtPoblacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoblacion.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtProvincia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProvincia.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtPais_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPais.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtTelefono2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtWeb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWeb.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtCodContable_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodContable.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub txtObservacionesAlbaranes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservacionesAlbaranes.TextChanged
        FormatoTextBox(sender)
    End Sub
    Private Sub txtObservacionesFacturas_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservacionesFacturas.TextChanged
        FormatoTextBox(sender)
    End Sub

    Private Sub cbFormaPago_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFormaPago.SelectedIndexChanged
        ' Index 0 hides every payment-term control, and any other index shows them all. Hiding
        ' does not clear their values, so Guardar still saves the payment form code and the
        ' payment days even while they are hidden.
        If cbFormaPago.SelectedIndex = 0 Then
            lbNFPago.Visible = False
            lbFPago.Visible = False
            btnFPago.Visible = False
            btnBuscarFPago.Visible = False
            cbMesNoPago.Visible = False
            txtDiaPago1.Visible = False
            txtDiaPago2.Visible = False
            txtDiaPago3.Visible = False
            Label27.Visible = False
            Label28.Visible = False
            Label29.Visible = False
            Label30.Visible = False

        Else
            lbNFPago.Visible = True
            lbFPago.Visible = True
            btnFPago.Visible = True
            btnBuscarFPago.Visible = True
            cbMesNoPago.Visible = True
            txtDiaPago1.Visible = True
            txtDiaPago2.Visible = True
            txtDiaPago3.Visible = True
            Label27.Visible = True
            Label28.Visible = True
            Label29.Visible = True
            Label30.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The payment form is picked from the search dialog. The code and description labels change
    ''' only when a code comes back; an empty code leaves the current selection.
    ''' </summary>
    Private Sub btnBuscarFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFPago.Click
        Dim Dlg As New dlgBuscador
        Dlg.Owner = Me
        Dlg.TipoBuscador = dlgBuscador.Buscadores.FormasPago
        Dlg.ShowDialog()
        If Dlg.Codigo <> "" Then
            lbNFPago.Text = Dlg.Codigo
            lbFPago.Text = Dlg.Nombre
        End If
        Dlg.Dispose()

    End Sub

    ''' <summary>
    ''' With Origen set, the payment-form dialog can hand back a chosen entry. The labels are
    ''' updated only when it closes with Ok.
    ''' </summary>
    Private Sub btnFPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPago.Click
        Dim Dlg As New dlgFpago
        Dlg.Origen = True
        Dlg.Owner = Me
        Dlg.ShowDialog()
        If Dlg.Ok Then
            lbNFPago.Text = Dlg.FPago
            lbFPago.Text = Dlg.Descripcion
        End If
        Dlg.Dispose()
    End Sub

    ''' <summary>
    ''' The bank combo is reloaded even when the dialog is cancelled, so entities added or removed
    ''' there still appear. The chosen name is set only after the reload, because the reload would
    ''' replace it. Guardar later turns that name back into an entity code.
    ''' </summary>
    Private Sub btnCuentas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCuentas.Click
        Dim Dlg As New dlgEntidadesBancarias
        Dlg.Owner = Me
        Dlg.Origen = True
        Dlg.ShowDialog()
        CargarCuentas()
        If Dlg.Ok Then
            cbCuentas.Text = Dlg.Nombre
        End If
        Dlg.Dispose()

    End Sub

End Class
