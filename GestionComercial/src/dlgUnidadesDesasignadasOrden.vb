' Lists the production-order units returned by clsOrdenProduccion.ObtenerUnidadesDesasignadas in a
' grid that re-sorts on header clicks. Load tags each column with its data field and fills the
' grid, and each header click rebuilds OrdenUnidades and reloads the data.
Imports System.Data
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun

Public Class dlgUnidadesDesasignadasOrden
    ''' <summary>
    ''' Sort expression for the table's DefaultView; it stays empty until the first header click, so
    ''' rows first appear in the order the query returns them.
    ''' </summary>
    Dim OrdenUnidades As String

    Private Sub dlgUnidadesDesasignadasOrden_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub dlgUnidadesDesasignadasOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgUnidades.AutoGenerateColumns = False
        ' These Tags are the field names put into sort expressions, so they must match the table's
        ' column names.
        cNMaquina.Tag = "NMaquina"
        cFecha.Tag = "Fecha"
        cCantidad.Tag = "Cantidad"
        cEstado.Tag = "Est"
        cID.Tag = cID.DataPropertyName

        MostrarUnidadesDesasignadas()
    End Sub

    Private Sub MostrarUnidadesDesasignadas()
        Dim Seleccionados As DataTable = clsOrdenProduccion.ObtenerUnidadesDesasignadas
        Seleccionados.DefaultView.Sort = OrdenUnidades

        ActualizarDatosTabla(Seleccionados.DefaultView, dgUnidades)

        Dim dgr As DataGridViewRow
        Dim valor As Object
        For Each dgr In dgUnidades.Rows
            valor = dgr.Cells(cEstado.Name).Value
            If valor = "OK" Then
                dgr.Cells(cEstado.Name).Style.BackColor = Color.LightGreen
            ElseIf valor = "SALDO" Then
                dgr.Cells(cEstado.Name).Style.BackColor = Color.Salmon
            End If
        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dgUnidades_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgUnidades.ColumnHeaderMouseClick
        ' Direction alternates on every click, whichever header is clicked: from empty, a click on
        ' Fecha gives "Fecha, ID field", the next click on any column gives "column DESC , ID
        ' field", and the one after is ascending again.
        If InStr(OrdenUnidades, "DESC ") = 0 And (OrdenUnidades <> "") Then
            OrdenUnidades = dgUnidades.Columns(e.ColumnIndex).Tag & " DESC , " & dgUnidades.Columns(cID.Name).Tag
        Else
            OrdenUnidades = dgUnidades.Columns(e.ColumnIndex).Tag & ", " & dgUnidades.Columns(cID.Name).Tag
        End If
        MostrarUnidadesDesasignadas()
    End Sub
End Class
