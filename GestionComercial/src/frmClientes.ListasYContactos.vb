Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Neither field is read or written by any method in this file.
    ''' </summary>
    Public nombre As String
    Public codigo As String

    ''' <summary>
    ''' The item text is NCuenta. The sub-items are Nombre, IBAN and the joined
    ''' Entidad-Oficina-DC-Cuenta text, in the order CargarCuentasBancarias adds them.
    ''' </summary>
    Friend WithEvents TablaCuentas As System.Windows.Forms.ListView
    ''' <summary>
    ''' The contact handlers below read sub-items 1 to 5 as Nombre, Dpto, Telefonos, Fax and EMail,
    ''' and the item text as the two-digit contact number. They depend on the column order of the
    ''' SELECT in CargarContactos.
    ''' </summary>
    Friend WithEvents ListaContactos As System.Windows.Forms.ListView
    ''' <summary>
    ''' Sub-items 8, 9 and 10 hold the raw NPoblacion, NProvincia and NPais codes after the display
    ''' columns. Inserting a display column before them moves those positions.
    ''' </summary>
    Friend WithEvents ListaDirecciones As System.Windows.Forms.ListView
    ''' <summary>
    ''' CargarPrecios sets cells by column Name, not by position, so reordering these columns does
    ''' not change which value lands in which column.
    ''' </summary>
    Friend WithEvents TablaTarifas As System.Windows.Forms.DataGridView
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioUnico As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' The filter dialog's filtro and orden strings are appended straight after WHERE 1=1. Any
    ''' filter text must therefore be a fragment that can follow a true condition, such as one
    ''' starting with AND, and orden must come after it. Nothing is printed unless the dialog
    ''' returns ok.
    ''' </summary>
    Private Sub Imprimir()
        Dim frm As New dlgFiltroClientes

        Dim listadoTemp As listadoClientes
        Dim rs2 As DataSet
        Dim miDoc As DataRow

        Dim frm4 As dlgImprimir
        Dim dstemp As DataSetImp

        frm.Owner = Me
        frm.ShowDialog()
        If frm.ok = True Then

            rs2 = New DataSet
            ' The location tables are inner-joined to each other and then right-outer-joined to
            ' Clientes. A customer whose country, province or town codes match nothing still
            ' appears, with null names. Every other lookup is a left join for the same reason.
            ConsultaSQL("SELECT Clientes.*,FormasPago.Descripcion AS ForPago, Tarifas.Referencia AS Tarifa, GruposTarifas.Referencia as GrupoTarifa, " & _
                " Representantes.Nombre As Representante,R2.Nombre As Representante2, Poblaciones.Nombre AS Poblacion, Paises.Nombre As Pais, Provincias.Nombre As Provincia  " & _
                " FROM Paises INNER JOIN " & _
                " Provincias ON Paises.Codigo = Provincias.NPais INNER JOIN " & _
                " Poblaciones ON Provincias.Codigo = Poblaciones.NProvincia AND Paises.Codigo = Poblaciones.NPais RIGHT OUTER JOIN " & _
                " Clientes ON Provincias.NPais = Clientes.NPais AND Provincias.Codigo = Clientes.NProvincia AND Paises.Codigo = Clientes.NPais AND " & _
                " Poblaciones.NProvincia = Clientes.NProvincia AND Poblaciones.NPais = Clientes.NPais AND  " & _
                " Poblaciones.Codigo = Clientes.NPoblacion LEFT OUTER JOIN " & _
                " FormasPago ON Clientes.CPago = FormasPago.CPago LEFT OUTER JOIN  " & _
                " TiposClientes ON Clientes.NTipoCliente = TiposClientes.Codigo LEFT OUTER JOIN" & _
                " Representantes ON Clientes.NRepresentante = Representantes.NRepresentante LEFT OUTER JOIN  " & _
                "  Representantes R2 ON Clientes.NRepresentante2 = R2.NRepresentante  LEFT OUTER JOIN " & _
                " Tarifas ON Clientes.NTarifa = Tarifas.NTarifa LEFT OUTER JOIN " & _
                " GruposTarifas ON Clientes.NGrupoTarifa = GruposTarifas.NGrupo WHERE 1=1 " & frm.filtro & frm.orden, rs2)
                ' The print dataset gets one conditions row, used as the report header, and one
                ' Listado row per customer returned by the query.
                dstemp = New DataSetImp

                'CONDICIONES DEL LISTADO
                dstemp.CondicionesListado.AddCondicionesListadoRow("LISTADO DE CLIENTES", frm.condiciones, "", "", "")

                'LISTADO
                For Each miDoc In rs2.Tables(0).Rows
                    ' With grouped rates on, the column shows the rate group reference, otherwise
                    ' the single rate reference. IIf evaluates both ExtraeCampo calls whichever
                    ' way the flag is set.
                    Dim Tarifa As String = IIf(Aplicacion.FuncionamientoGruposTarifas, ExtraeCampo(miDoc!GrupoTarifa, "", "dd/MM/yy"), ExtraeCampo(miDoc!Tarifa, "", "dd/MM/yy"))
                    ' The two phones are joined with a slash, for example 911111111/600000000. A
                    ' customer with no payment form prints as CONTADO rather than a blank.
                    dstemp.Listado.AddListadoRow(CStr(ExtraeCampo(miDoc!NCLiente, "", "dd/MM/yy")), ExtraeCampo(miDoc!Nombre, "", "dd/MM/yy"), ExtraeCampo(miDoc!Direccion, "", "dd/MM/yy"), ExtraeCampo(miDoc!Poblacion, "", "dd/MM/yy"), ExtraeCampo(miDoc!Provincia, "", "dd/MM/yy"), ExtraeCampo(miDoc!Telefono, "", "dd/MM/yy") & "/" & ExtraeCampo(miDoc!Telefono2, "", "dd/MM/yy"), IIf(ExtraeCampo(miDoc!ForPago, "", "dd/MM/yy") = "", "CONTADO", ExtraeCampo(miDoc!ForPago, "", "dd/MM/yy")), ExtraeCampo(miDoc!NIF, "", "dd/MM/yy"), ExtraeCampo(miDoc!CPostal, "", "dd/MM/yy"), Tarifa, "", "", "", "", False, 0)
                Next

                ' The report is bound to the filled dataset before the preview dialog opens, so
                ' the preview shows the data as queried at this moment.
                frm4 = New dlgImprimir
                frm4.Owner = Me

                listadoTemp = New listadoClientes

                listadoTemp.SetDataSource(dstemp)

                frm4.Impresora.ReportSource = listadoTemp
                frm4.Impresora.Refresh()
                frm4.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' An empty Codigo from the search dialog means nothing was chosen, and the form is left as it
    ''' was. Unlike the navigation handlers, this path does not call Limpiar before loading.
    ''' </summary>
    Private Sub Buscar()
        Dim frm As New dlgBuscador

        frm.Owner = Me
        frm.TipoBuscador = dlgBuscador.Buscadores.Clientes
        frm.mostrarNif = True
        frm.ShowDialog()
        If frm.Codigo <> "" Then
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            btnImprimir.Enabled = True
            btnAnterior.Enabled = True
            btnSiguiente.Enabled = True

            ' Each loader is given the same code and refills its own list. CargarListaEntregas is
            ' called with no argument.
            CargarCliente(frm.Codigo)
            CargarCuentasBancarias(frm.Codigo)
            CargarContactos(frm.Codigo)
            CargarDirecciones(frm.Codigo)
            CargarPrecios(frm.Codigo)
            CargarListaEntregas()
        End If

    End Sub

    ''' <summary>
    ''' Every join is a left join, so an address with unmatched location codes is still listed, with
    ''' empty names.
    ''' </summary>
    Private Sub CargarDirecciones(ByVal NCliente As String)
        Dim ListaItem As ListViewItem
        Dim rs As New DataSet

        ListaDirecciones.Items.Clear()
        ' Single quotes in the code are doubled to keep the SQL literal closed. For example, O'B
        ' becomes O''B.
        ConsultaSQL("SELECT DireccionesEntregaCliente.*, Poblaciones.Nombre As Poblacion,Provincias.Nombre As Provincia,Paises.Nombre As Pais " & _
                    " FROM DireccionesEntregaCliente LEFT OUTER JOIN " & _
                    " Poblaciones ON DireccionesEntregaCliente.NProvincia = Poblaciones.NProvincia AND DireccionesEntregaCliente.NPais = Poblaciones.NPais AND " & _
                    " DireccionesEntregaCliente.NPoblacion = Poblaciones.Codigo  LEFT OUTER JOIN " & _
                    " Provincias ON DireccionesEntregaCliente.NPais = Provincias.NPais AND DireccionesEntregaCliente.NProvincia = Provincias.Codigo LEFT OUTER JOIN " & _
                    "  Paises ON DireccionesEntregaCliente.NPais = Paises.Codigo WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", rs)

        For Each miDoc As DataRow In rs.Tables(0).Rows
            ListaItem = ListaDirecciones.Items.Add(ExtraeCampo(miDoc!NDireccion, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!Nombre, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!Direccion, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!CPostal, "", "dd/MM/yy"))
            ' This column combines town and postcode, for example a town X with postcode 28001
            ' shows as X - 28001. The postcode also has its own column just before.
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!Poblacion, "", "dd/MM/yy") + " - " + ExtraeCampo(miDoc!CPostal, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!Provincia, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!Pais, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!Observaciones, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!NPoblacion, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!NProvincia, "", "dd/MM/yy"))
            ListaItem.SubItems.Add(ExtraeCampo(miDoc!NPais, "", "dd/MM/yy"))
        Next
    End Sub

    ''' <summary>
    ''' ListaData fills the list from the dataset. The SELECT's column order fixes the sub-item
    ''' indexes: 0 NContacto, 1 Nombre, 2 Cargo, 3 Telefono, 4 Fax, 5 EMail.
    ''' </summary>
    Private Sub CargarContactos(ByVal NCliente As String)
        Dim rs As New DataSet

        ListaContactos.Items.Clear()
        ConsultaSQL("SELECT NContacto,Nombre,Cargo,Telefono,Fax,EMail FROM ContactosCliente WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", rs)

        ListaData(rs, ListaContactos, 0, False)
    End Sub

    ''' <summary>
    ''' Accounts come sorted by NCuenta. The last column joins the four account parts with dashes,
    ''' for example 1234, 5678, 90 and 0123456789 give 1234-5678-90-0123456789.
    ''' </summary>
    Private Sub CargarCuentasBancarias(ByVal NCliente As String)
        Dim rs As New DataSet

        TablaCuentas.Items.Clear()
        ConsultaSQL("SELECT * FROM CuentasBancarias WHERE NCliente='" & Replace(NCliente, "'", "''") & "' ORDER BY NCuenta", rs)
        For Each miReg As DataRow In rs.Tables(0).Rows
            TablaCuentas.Items.Add(ExtraeCampo(miReg!NCuenta, "", "dd/MM/yy"))
            ' Items.Count - 1 is the item just added, since this ListView has no sorter set in
            ' this file.
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(ExtraeCampo(miReg!Nombre, "", "dd/MM/yy"))
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(ExtraeCampo(miReg!IBAN, "", "dd/MM/yy"))
            TablaCuentas.Items(TablaCuentas.Items.Count - 1).SubItems.Add(ExtraeCampo(miReg!Entidad, "", "dd/MM/yy") & "-" & ExtraeCampo(miReg!Oficina, "", "dd/MM/yy") & "-" & ExtraeCampo(miReg!DC, "", "dd/MM/yy") & "-" & ExtraeCampo(miReg!Cuenta, "", "dd/MM/yy"))
        Next
    End Sub

    ''' <summary>
    ''' The previous customer is the highest NCliente below the current one. The query sorts
    ''' descending and takes the first row. The comparison is on text, so with codes 0003, 0004 and
    ''' 0005 on screen at 0005, the result is 0004. At the first customer no row comes back and the
    ''' form is left unchanged.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Dim rs As New DataSet

        If txtCodigo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Clientes WHERE NCliente<'" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY NCliente DESC", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                Limpiar()
                CargarCliente(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarCuentasBancarias(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarContactos(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarDirecciones(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarPrecios(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarListaEntregas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This mirrors btnAnterior_Click with the lowest code above the current one, sorted ascending.
    ''' An empty code field does nothing in either direction.
    ''' </summary>
    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Dim rs As New DataSet

        If txtCodigo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Clientes WHERE NCliente>'" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY NCliente", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                Limpiar()
                CargarCliente(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarCuentasBancarias(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarContactos(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarDirecciones(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarPrecios(CStr(rs.Tables(0).Rows(0)!NCliente))
                CargarListaEntregas()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The inner join to Articulos drops any price row whose article no longer exists. Rows come
    ''' sorted by article, then colour, then size.
    ''' </summary>
    Private Sub CargarPrecios(ByVal NCliente As String)
        Dim miR As DataRow
        Dim rs As New DataSet
        Dim fila As Integer

        TablaTarifas.Rows.Clear()
        ConsultaSQL("Select PreciosClientes.*,Articulos.Nombre AS Articulo,Articulos.Referencia As Ref,Articulos.PreciosUnicos FROM PreciosClientes INNER JOIN " & _
                    " Articulos ON PreciosClientes.NArticulo = Articulos.NArticulo Where PreciosClientes.NCliente='" & Replace(NCliente, "'", "''") & "' order by PreciosClientes.NArticulo, PreciosClientes.Color, PreciosClientes.Talla", rs)


        For Each miR In rs.Tables(0).Rows
            ' Rows.Add returns the index of the new row, and each cell of that row is then set by
            ' column name.
            fila = TablaTarifas.Rows.Add
            TablaTarifas.Rows.Item(fila).Cells(cNArticulo.Name).Value = ExtraeCampo(miR!NArticulo, "", "dd/MM/yy")
            TablaTarifas.Rows.Item(fila).Cells(cReferencia.Name).Value = ExtraeCampo(miR!Ref, "", "dd/MM/yy")
            TablaTarifas.Rows.Item(fila).Cells(cArticulo.Name).Value = ExtraeCampo(miR!Articulo, "", "dd/MM/yy")
            TablaTarifas.Rows.Item(fila).Cells(cColor.Name).Value = ExtraeCampo(miR!Color, "", "dd/MM/yy")
            TablaTarifas.Rows.Item(fila).Cells(cTalla.Name).Value = ExtraeCampo(miR!Talla, "", "dd/MM/yy")
            ' A null price becomes 0 and is formatted with the sale-price decimal pattern from the
            ' application settings.
            TablaTarifas.Rows.Item(fila).Cells(cPrecio.Name).Value = Format(ExtraeCampo(miR!Precio, 0, "dd/MM/yy"), Aplicacion.Decimales.DecimVenta)
            ' A null PreciosUnicos is shown as True.
            TablaTarifas.Rows.Item(fila).Cells(cPrecioUnico.Name).Value = ExtraeCampo(miR!PreciosUnicos, True, "dd/MM/yy")
        Next
    End Sub

    ''' <summary>
    ''' This adds the contact only to the on-screen list. Nothing is written to the database here.
    ''' </summary>
    Private Sub btnAñadirContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirContacto.Click
        Dim frm As New dlgAñadirContacto
        Dim NumContacto As String
        Dim existeNombre As Boolean
        Dim cont As Integer

        frm.Nombre = ""
        frm.Dpto = ""
        frm.Telefonos = ""
        frm.Fax = ""
        frm.EMail = ""

        frm.ShowDialog()

        If frm.Ok Then
            If ListaContactos.Items.Count = 0 Then
                NumContacto = "01"
            Else
                ' The new number is the last row's number plus one, padded to two digits, for
                ' example 07 gives 08. It is based on the last row, not on the largest number.
                ' Text that is not numeric makes CInt throw. Past 99 the format gives three
                ' digits, for example 100.
                NumContacto = Format(CInt(ListaContactos.Items(ListaContactos.Items.Count - 1).Text) + 1, "00")
            End If

            existeNombre = False
            ' A contact whose name exactly equals an existing one is refused, and the list is left
            ' unchanged.
            For cont = 0 To ListaContactos.Items.Count - 1
                If ListaContactos.Items(cont).SubItems(1).Text = frm.Nombre Then
                    existeNombre = True
                    Exit For
                End If
            Next cont

            If existeNombre Then
                MsgBox("Ya existe este nombre de contacto", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ListaContactos.Items.Add(NumContacto)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(frm.Nombre)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(frm.Dpto)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(frm.Telefonos)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(frm.Fax)
            ListaContactos.Items(ListaContactos.Items.Count - 1).SubItems.Add(frm.EMail)
        End If
    End Sub

    Private Sub btnModificarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarContacto.Click
        Dim NumContacto As String
        Dim existeNombre As Boolean
        Dim cont As Integer
        Dim frm As dlgAñadirContacto

        ' Only the first selected contact is edited, and the dialog opens with that row's current
        ' values.
        If ListaContactos.SelectedItems.Count > 0 Then
            frm = New dlgAñadirContacto
            frm.Nombre = ListaContactos.SelectedItems(0).SubItems(1).Text
            frm.Dpto = ListaContactos.SelectedItems(0).SubItems(2).Text
            frm.Telefonos = ListaContactos.SelectedItems(0).SubItems(3).Text
            frm.Fax = ListaContactos.SelectedItems(0).SubItems(4).Text
            frm.EMail = ListaContactos.SelectedItems(0).SubItems(5).Text

            frm.Owner = Me

            frm.ShowDialog()

            If frm.Ok Then
                If ListaContactos.Items.Count = 0 Then
                    NumContacto = "01"
                Else
                    NumContacto = Format(ListaContactos.Items(ListaContactos.Items.Count - 1).Text + 1, "00")
                End If

                existeNombre = False
                For cont = 0 To ListaContactos.Items.Count - 1
                    ' The row being edited is skipped by comparing contact numbers. Keeping its
                    ' own name is therefore allowed, but taking another row's name is refused.
                    If ListaContactos.Items(cont).SubItems(1).Text = frm.Nombre And ListaContactos.Items(cont).Text <> ListaContactos.SelectedItems(0).Text Then
                        existeNombre = True
                        Exit For
                    End If
                Next cont

                If existeNombre Then
                    MsgBox("Ya existe este contacto", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                ' The contact number in the item text is kept. Only the five detail columns are
                ' overwritten.
                ListaContactos.SelectedItems(0).SubItems(1).Text = frm.Nombre
                ListaContactos.SelectedItems(0).SubItems(2).Text = frm.Dpto
                ListaContactos.SelectedItems(0).SubItems(3).Text = frm.Telefonos
                ListaContactos.SelectedItems(0).SubItems(4).Text = frm.Fax
                ListaContactos.SelectedItems(0).SubItems(5).Text = frm.EMail
            End If
        End If
    End Sub

    Private Sub btnEliminarContacto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarContacto.Click
        Dim cont As Integer

        If ListaContactos.SelectedItems.Count > 0 Then
            'Borramos las lineas seleccionadas
            For cont = 0 To ListaContactos.SelectedItems.Count - 1
                ListaContactos.Items.RemoveAt((ListaContactos.SelectedItems(0).Index))
            Next cont
        End If
    End Sub

End Class
