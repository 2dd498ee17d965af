''' <summary>
''' Lets the user pick delivery notes for the customer in NCliente and hands the selection back to
''' the caller. On load it lists that customer's notes with number, date and invoice number,
''' colouring invoiced rows green and the rest pink. Accepting rejects any selection that includes
''' an invoiced note; otherwise it fills Albaranes, NAlbaranes and ok before closing. NCliente must
''' be set before the form loads, and the results are read once it closes.
''' </summary>
Public Class dlgAñadirAlbaranes
    Public ok As Boolean
    Public NCliente As String
    Public NAlbaranes As Integer
    Public Albaranes() As String
    Dim OrdenarFilas As New ListViewColumnSorter

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim facturado As Boolean
        Dim tablaComprobar As New DataSet
        ' With nothing selected the dialog stays open and ok keeps its previous value.
        If Tabla.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        For i As Integer = 0 To Tabla.SelectedItems.Count - 1
            ' Subitem 2 holds the invoice number, so any non-empty text marks an invoiced note.
            If Tabla.SelectedItems.Item(i).SubItems.Item(2).Text <> "" Then
                facturado = True
                Exit For
            End If
        Next
        If facturado = True Then
            MsgBox("No se pueden facturar albaranes ya facturados", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The upper bound is the count, so three selected notes give slots 0 to 3 with slot 3 left
        ' empty; NAlbaranes holds the real count.
        ReDim Albaranes(Tabla.SelectedItems.Count)
        For i As Integer = 0 To Tabla.SelectedItems.Count - 1
            Albaranes(i) = Tabla.SelectedItems.Item(i).Text
        Next

        ConsultaSQL("SELECT * FROM Albaranes WHERE NAlbaran='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", tablaComprobar)

        NAlbaranes = Tabla.SelectedItems.Count
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgAñadirAlbaranes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim tablaDatos As New DataSet
        'Varaibles para poner el color de fondo en cada iteración
        ConsultaSQL("SELECT Albaranes.NAlbaran,Albaranes.Fecha, Clientes.Nombre as Cliente, NFactura FROM Albaranes INNER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente " & _
                    "WHERE Albaranes.NCLiente='" & Replace(NCliente, "'", "''") & "' ORDER BY NAlbaran", tablaDatos)

        ' Clearing first keeps the counter i equal to the index of the item just added.
        Tabla.Items.Clear()
        Dim i As Integer = 0
        For Each Lista As DataRow In tablaDatos.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(Lista!NAlbaran, "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Lista!Fecha, "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Lista!NFactura, "", "dd/MM/yy"))
            If ExtraeCampo(Lista!NFactura, "", "dd/MM/yy") <> "" Then
                Tabla.Items(i).BackColor = Color.PaleGreen
            Else
                Tabla.Items(i).BackColor = Color.LightPink
            End If
            i += 1
        Next
        ' The sorter is attached after filling, so rows first appear in query order.
        Tabla.ListViewItemSorter = OrdenarFilas
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Double-clicking goes through the same checks as the accept button.
        btnAceptar.PerformClick()
    End Sub

End Class
