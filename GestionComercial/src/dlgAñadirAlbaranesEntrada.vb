' Shows the incoming delivery notes of one supplier and hands the selected note numbers back to
' the caller. On load, the caller-set supplier code filters a query joining notes to suppliers.
' Each row shows the number, date and invoice number, green if invoiced and pink if not. Accept
' rejects the selection if any chosen note has an invoice; otherwise it fills the result array and
' count, clears the in-process flag and sets ok before closing. Cancel sets ok to False, and
' double-clicking the list acts as Accept.
Imports System.Data.SqlClient

Public Class dlgAñadirAlbaranesEntrada

    ' Interface del formulario
    Public ok As Boolean
    ''' <summary>
    ''' Must be set before the form is shown, because Load reads it to filter the list.
    ''' </summary>
    Public NProveedor As String                                     ' Codigo del Proveedor a elegir albaranes
    Public NAlbaranes As Integer
    ''' <summary>
    ''' Holds one more slot than the selection, so callers should read NAlbaranes entries rather
    ''' than the array length.
    ''' </summary>
    Public Albaranes() As String                                    ' Numeros de albaran resultantes
    Public NAlbaranesP As Integer
    Public AlbaranesP() As String                                    ' Numeros de albaran resultantes
    Public AlbaranProceso As Boolean                                ' Albaran en Proceso
    Private OrdenarFilas As New ListViewColumnSorter()

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Datos As New DataSet
        Dim Facturado As Boolean

        For i As Integer = 0 To Tabla.SelectedItems.Count - 1
            ' Column 2 holds the invoice number, so any non-empty text means the note is already
            ' invoiced.
            If Not Tabla.SelectedItems(i).SubItems(2).Text = "" Then
                Facturado = True
                Exit For
            End If
        Next

        If Facturado Then
            MsgBox("No se pueden facturar albaranes ya facturados", MsgBoxStyle.Exclamation)
        Else

            ' ReDim with the count gives Count+1 slots: with 3 selected, indices 0 to 3 exist and
            ' index 3 stays Nothing.
            ReDim Albaranes(Tabla.SelectedItems.Count)

            For i As Integer = 0 To Tabla.SelectedItems.Count - 1
                Albaranes(i) = Tabla.SelectedItems(i).Text

            Next
            NAlbaranes = Tabla.SelectedItems.Count
            AlbaranProceso = False
            ok = True
            Me.Close()
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Se selecciona Cancelar. 
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgAñadirAlbaranesEntrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Datos As New DataSet

        ' Single quotes in the supplier code are doubled so the value stays inside the SQL string
        ' literal.
        ConsultaSQL("SELECT AlbaranesEntrada.NAlbaran,AlbaranesEntrada.Fecha, Proveedores.Nombre as Proveedor, NFactura FROM AlbaranesEntrada INNER JOIN " _
                                    & "Proveedores ON AlbaranesEntrada.NProveedor=Proveedores.NProveedor WHERE AlbaranesEntrada.NProveedor='" & Replace(NProveedor, "'", "''") & "' ORDER BY NAlbaran", Datos)
        Tabla.Items.Clear()
        ' The list was just cleared and has no sorter yet, so i always equals the index of the
        ' item just added.
        Dim i As Integer = 0
        For Each fila As DataRow In Datos.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(fila("NAlbaran"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Fecha"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("NFactura"), "", "dd/MM/yy"))
            If ExtraeCampo(fila("NFactura"), "", "dd/MM/yy") <> "" Then
                Tabla.Items.Item(i).BackColor = Color.PaleGreen
            Else
                Tabla.Items.Item(i).BackColor = Color.LightPink
            End If
            i += 1
        Next
        ' The sorter is attached only after filling, because an active sorter would reorder items
        ' on Add and Items(i) could point to another row.
        Tabla.ListViewItemSorter = OrdenarFilas
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        btnAceptar.PerformClick()
    End Sub
    Private Sub TablaP_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        btnAceptar.PerformClick()
    End Sub
End Class
