''' <summary>
''' Lists the pictures of a folder (ruta) so that several can be added to an article at once: each
''' row is ticked, given a section, a caption and whether it is the main picture. After Aceptar,
''' ok is True and Lista holds the rows (the picture in each row's Tag, its path in cRuta, the
''' section in cSeccion, the caption in cPie, the main flag in cPrincipal and cQuitarPrincipal).
''' </summary>
Public Class dlgAñadirVarias
    Public ruta As String = ""
    Public ok As Boolean

    Private Sub dlgAñadirVarias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not System.IO.Directory.Exists(ruta) Then Exit Sub
        For Each Archivo As String In System.IO.Directory.GetFiles(ruta)
            Select Case System.IO.Path.GetExtension(Archivo).ToLower
                Case ".jpg", ".jpeg", ".png", ".bmp", ".gif"
                    Dim Imagen As Image
                    Try
                        ' Read through a copy so the file is not left locked.
                        Using Original As Image = Image.FromFile(Archivo)
                            Imagen = New Bitmap(Original)
                        End Using
                    Catch ex As Exception
                        Continue For
                    End Try
                    Dim i As Integer = Lista.Rows.Add(True, Imagen, System.IO.Path.GetFileName(Archivo), Archivo, "", System.IO.Path.GetFileNameWithoutExtension(Archivo), False, False)
                    Lista.Rows(i).Tag = Imagen
            End Select
        Next
    End Sub

    Private Sub Lista_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lista.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Lista.CommitEdit(DataGridViewDataErrorContexts.Commit)
        ' Only one picture can be the main one: marking one unmarks the others, and the caller then
        ' clears the main flag of the pictures the article already has.
        If e.ColumnIndex = cPrincipal.Index AndAlso CBool(ExtraeCampo(Lista.Rows(e.RowIndex).Cells(cPrincipal.Index).Value, False, "dd/MM/yy")) Then
            For Each Fila As DataGridViewRow In Lista.Rows
                If Fila.Index <> e.RowIndex Then Fila.Cells(cPrincipal.Index).Value = False
                Fila.Cells(cQuitarPrincipal.Index).Value = (Fila.Index = e.RowIndex)
            Next
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Lista.EndEdit()
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub
End Class
