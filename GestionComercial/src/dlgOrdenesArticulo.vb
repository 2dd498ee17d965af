''' <summary>
''' Lists the orders that contain the article in NArticulo and are not archived, and lets the user
''' pick one of them. The caller must set NArticulo before showing the dialog, because Load reads it
''' to build the query. After the dialog closes, the caller reads ok and NOrden. Each row shows the
''' order number, name, dates and a background colour for its state. Accepting or double-clicking a
''' row copies its first column into NOrden.
''' </summary>
Public Class dlgOrdenesArticulo

    Public NArticulo As String
    ''' <summary>
    ''' Set to True only when a row was chosen. Cancel sets it to False.
    ''' </summary>
    Public ok As Boolean
    Public NOrden As String

    Private Sub dlgOrdenesArticulo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call CargaOrdenes()
    End Sub

    Private Sub CargaOrdenes()

        Dim ds As New DataSet

        ' Doubling single quotes keeps an article code containing an apostrophe inside the SQL
        ' literal. DISTINCT lists an order once even when the article appears on it several times.
        ' An order counts as not archived when Archivada is 0 or NULL.
        ConsultaSQL(" Select DISTINCT Ordenes.NOrden, Ordenes.Nombre, " & _
                    "Ordenes.Estado, Ordenes.FechaCreacion, Ordenes.FechaFinalizacion, " & _
                    " Operarios.Nombre AS Operario " & _
                    "FROM  Ordenes LEFT OUTER JOIN ArticulosOrdenes ON " & _
                    "Ordenes.NOrden = ArticulosOrdenes.NOrden LEFT OUTER JOIN " & _
                    "Operarios ON Ordenes.NOperario = Operarios.NOperario " & _
                    "WHERE (ArticulosOrdenes.NArticulo = '" & Replace(NArticulo, "'", "''") & "' AND (Archivada =0 OR Archivada IS NULL)) " & _
                    "ORDER BY Ordenes.NOrden", ds)

        For Each mrow As DataRow In ds.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(mrow("NOrden"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(mrow("Nombre"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(CDate(ExtraeCampo(mrow("FechaCreacion"), Now, "dd/MM/yy")).ToShortDateString)
            ' A missing finish date shows as an empty cell instead of going through CDate.
            If IsDBNull(mrow("FechaFinalizacion")) Then
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("")
            Else
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(CDate(ExtraeCampo(mrow("FechaFinalizacion"), Now, "dd/MM/yy")).ToShortDateString)
            End If

            ' A state other than these three keeps the default row colour.
            Select Case ExtraeCampo(mrow("Estado"), "PENDIENTE", "dd/MM/yy")
                Case "PENDIENTE"
                    Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.FromArgb(247, 137, 134)
                Case "FABRICANDO"
                    Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.FromArgb(252, 250, 148)
                Case "FINALIZADA"
                    Tabla.Items(Tabla.Items.Count - 1).BackColor = Color.FromArgb(176, 255, 184)
            End Select
        Next

    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnCancelar.Click
        ok = False
        Me.Close()

    End Sub


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
 Handles btnAceptar.Click
        ' With nothing selected, Aceptar does nothing and the dialog stays open.
        If Tabla.SelectedItems.Count > 0 Then
            NOrden = Tabla.SelectedItems(0).Text
            ok = True
            Me.Close()
        End If
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Tabla.SelectedItems.Count > 0 Then
            NOrden = Tabla.SelectedItems(0).Text
            ok = True
            Me.Close()
        End If
    End Sub

End Class
