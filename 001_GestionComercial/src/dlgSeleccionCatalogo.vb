''' <summary>
''' The list the catalogue pickers (dlgFamilias, dlgSubFamilias, dlgMarcas) share: the rows of one
''' table (Codigo, Referencia, Nombre), narrowed as text is typed. A subclass gives the title and the
''' query; after Aceptar the chosen row is in CodigoSeleccionado, ReferenciaSeleccionada and
''' NombreSeleccionado, and Ok is True.
''' </summary>
Public Class dlgSeleccionCatalogo
    Public Ok As Boolean
    ''' <summary>
    ''' True when the window is opened to pick a row (the only use the callers make of it).
    ''' </summary>
    Public Origen As Boolean
    Protected CodigoSeleccionado As String = ""
    Protected ReferenciaSeleccionada As String = ""
    Protected NombreSeleccionado As String = ""
    Private dtDatos As New DataTable

    ''' <summary>
    ''' The query of the rows to list; its columns are Codigo, Referencia and Nombre.
    ''' </summary>
    Protected Overridable Function Consulta() As String
        Return ""
    End Function

    ''' <summary>
    ''' A further RowFilter over the listed rows ("" for none).
    ''' </summary>
    Protected Overridable Function FiltroFijo() As String
        Return ""
    End Function

    Private Sub dlgSeleccionCatalogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Consulta() = "" Then Exit Sub
        ConsultaSQL(Consulta(), dtDatos, -1)
        Tabla.AutoGenerateColumns = False
        Tabla.DataSource = dtDatos.DefaultView
        Filtrar()
    End Sub

    Private Sub Filtrar()
        Dim Filtro As String = FiltroFijo()
        If txtBuscar.Text <> "" Then
            Dim Texto As String = txtBuscar.Text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]")
            Filtro = IIf(Filtro = "", "", "(" & Filtro & ") AND ") & "(Nombre LIKE '*" & Texto & "*' OR Referencia LIKE '" & Texto & "*')"
        End If
        dtDatos.DefaultView.RowFilter = Filtro
    End Sub

    Private Sub txtBuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscar.TextChanged
        Filtrar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Tabla.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar un registro", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Fila As DataRowView = CType(Tabla.SelectedRows(0).DataBoundItem, DataRowView)
        CodigoSeleccionado = CStr(ExtraeCampo(Fila("Codigo"), "", "dd/MM/yy"))
        ReferenciaSeleccionada = CStr(ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy"))
        NombreSeleccionado = CStr(ExtraeCampo(Fila("Nombre"), "", "dd/MM/yy"))
        Seleccionado()
        Ok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the chosen row to the fields the subclass's callers read.
    ''' </summary>
    Protected Overridable Sub Seleccionado()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub Tabla_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellDoubleClick
        If e.RowIndex >= 0 Then btnAceptar.PerformClick()
    End Sub
End Class
