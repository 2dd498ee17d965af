' Imports product images into the Imagenes table for the marked grid rows, and handles the
' dialog's text box formatting, import-type selection and grid editing. The import handler loads
' every article with its next free image section number. It matches each marked row by Referencia
' and splits the row's URL cell on semicolons. Each entry is fetched through DescargaImagen,
' re-encoded as JPEG and inserted with consecutive NSeccion values. Failures go to a timestamped
' log file and to a capped list shown at the end. The grid editing handlers share
' EditingControlTexto: a TextChanged handler is attached when an editor is shown and detached when
' editing ends.
Imports System.Web.HttpUtility
Imports System.Net
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography


Partial Public Class dlgImpArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When checked, all existing images of each matched article are deleted before its new ones
    ''' are inserted, and numbering restarts at 1.
    ''' </summary>
    Friend WithEvents chEliminarImagenesExistentes As System.Windows.Forms.CheckBox

    Private Sub btnImportarImagenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarImagenes.Click
        Dim ImportarImagenes As Boolean

        ImportarImagenes = MsgBox("Se importaran a la ficha del articulo las imagenes cuya referencia coincida con la de los artículos existentes ,¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

        If ImportarImagenes Then
            Dim dtArts As New DataTable
            Dim i As Integer
            Dim ConErrores As Boolean
            Dim sw As StreamWriter
            Dim ErrorImport As String
            Dim lErrores As String
            Dim ArchivoErrores As String

            ' MaxImage is the next free section per article: the highest existing NSeccion plus 1,
            ' or 0 + 1 = 1 when the LEFT JOIN finds no images. An article with sections 1, 2 and 3
            ' gets 4.
            ConsultaSQL("Select Articulos.NArticulo,Referencia, ISNULL(MAX(Imagenes.NSeccion), '0') + 1 AS MaxImage From Articulos LEFT OUTER JOIN Imagenes ON Imagenes.Narticulo=Articulos.NArticulo Group By Articulos.NArticulo,Referencia", dtArts, -1)

            i = 0

            Barra.Value = 0
            ' The bar counts every grid row, not just marked ones, because it is advanced once per
            ' row below.
            Barra.Maximum = dgArticulos.Rows.Count
            Application.DoEvents()
            lErrores = ""
            ' The ddMMyyyy_HHmmss timestamp gives each run its own log file in the user's Personal
            ' folder. The file is created even when no error occurs.
            ArchivoErrores = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Log_Imp_Imagenes_" & Format(Now, "ddMMyyyy_HHmmss") & ".txt"
            sw = New StreamWriter(ArchivoErrores)
            Try
            ConErrores = False
            For Each FilaArt As DataGridViewRow In dgArticulos.Rows
                ' Only rows whose marking cell, read through ExtraeCampo, equals True are
                ' processed; unmarked rows only advance the progress bar.
                If ExtraeCampo(FilaArt.Cells(cMarcar.Index).Value, True, "dd/MM/yy") = True Then
                    'Buscamos que exista el articulo y obtenemos su NArticulo
                    Dim dvArt As New DataView(dtArts, "Referencia='" & Replace(FilaArt.Cells(cReferencia.Name).Value & "", "'", "''") & "'", "", DataViewRowState.CurrentRows)
                    ' The filter above doubles single quotes so a reference containing an
                    ' apostrophe still forms a valid expression. A reference with no matching
                    ' article is skipped without any log entry.
                    If dvArt.ToTable.Rows.Count > 0 Then
                        ' If several articles share the reference, the first row of the view is
                        ' used.
                        Dim NArticulo As String = dvArt.ToTable.Rows(0).Item("NArticulo")
                        Dim MaxImagen As Integer = dvArt.ToTable.Rows(0).Item("MaxImage")
                        ' One cell can hold several images separated by ';'. An empty cell splits
                        ' into a single empty entry, which DescargaImagen returns as Nothing with
                        ' no error, so nothing is logged or inserted.
                        Dim ArrayUrlImagenes() As String = CStr(FilaArt.Cells(cUrlImagen.Name).Value).Split(CChar(";"))
                        If ArrayUrlImagenes IsNot Nothing Then
                            If chEliminarImagenesExistentes.Checked Then
                                'Si hay imagenes existentes las eliminamos antes de importar
                                EjecutaSQL("DELETE FROM Imagenes WHERE NArticulo='" & SqlStr(NArticulo) & "'", True, Nothing, Nothing)
                                ' After the delete the article has no sections left, so numbering
                                ' starts again from 1 instead of the value read from the query.
                                MaxImagen = 1
                            End If
                            For i = 0 To ArrayUrlImagenes.GetLength(0) - 1
                                Dim ImagenDescargada As Image

                                ErrorImport = ""
                                ImagenDescargada = DescargaImagen(ArrayUrlImagenes(i), ErrorImport)
                                If ErrorImport <> "" Then
                                    sw.WriteLine("Error importando la imagen de la referencia '" & FilaArt.Cells(cReferencia.Name).Value & "', URL '" & ArrayUrlImagenes(i) & "'. Error: " & ErrorImport)
                                    ConErrores = True
                                    ' Each vbCrLf is two characters, so halving the length lost by
                                    ' removing them gives the number of lines. Three entries lose
                                    ' 6 characters, which gives 3. The first 16 failures are
                                    ' listed, the 17th adds "..." and later ones appear only in
                                    ' the log file.
                                    Dim NumLineas As Integer = (Len(lErrores) - Len(Replace(lErrores, vbCrLf, ""))) \ 2
                                    If NumLineas < 16 Then
                                        ' The whole URL cell of the row is listed, not just the
                                        ' entry that failed.
                                        lErrores &= FilaArt.Cells(cUrlImagen.Name).Value & vbCrLf
                                    ElseIf NumLineas = 16 Then
                                        lErrores &= "..." & vbCrLf
                                    End If
                                End If
                                ' Only an actually loaded image is stored; a failed entry does not
                                ' consume a section number.
                                If ImagenDescargada IsNot Nothing Then
                                    Dim ImgEnVBB As MemoryStream = New MemoryStream
                                    Dim Sql As String
                                    Dim cmd As SqlClient.SqlCommand = Conexion.CreateCommand
                                    Dim ParamImagen As SqlClient.SqlParameter
                                    Dim ParamNumSeccion As SqlClient.SqlParameter
                                    Dim ParamNumImpresion As SqlClient.SqlParameter
                                    Dim ParamSeccion As SqlClient.SqlParameter
                                    Dim ParamPie As SqlClient.SqlParameter
                                    Dim ParamPrincipal As SqlClient.SqlParameter
                                    Dim ParamNArticulo As SqlClient.SqlParameter
                                    Dim Datos() As Byte

                                    ' Every source format is re-encoded as JPEG. Disposing right
                                    ' after saving releases the image, including the file lock
                                    ' Image.FromFile holds on local files.
                                    ImagenDescargada.Save(ImgEnVBB, Drawing.Imaging.ImageFormat.Jpeg)
                                    ImagenDescargada.Dispose()
                                    ' Save leaves the stream positioned at its end, so the
                                    ' position is reset before copying its full length into a
                                    ' buffer sized Length - 1 as the upper bound.
                                    ReDim Datos(ImgEnVBB.Length - 1)
                                    ImgEnVBB.Position = 0
                                    ImgEnVBB.Read(Datos, 0, CType(ImgEnVBB.Length, Integer))
                                    ' The image bytes go in as parameters. Section and caption are
                                    ' empty, the print number is 0 and ImagenPrincipal is set to 1
                                    ' for every inserted image.
                                    Sql = "INSERT INTO Imagenes (NArticulo,NSeccion,Seccion,Imagen,Pie,ImagenPrincipal,NumImpresion) VALUES (@NArticulo,@NSeccion,@Seccion,@Imagen,@Pie,@ImagenPrincipal,@NumImpresion)"
                                    ParamNArticulo = New SqlClient.SqlParameter("@NArticulo", SqlDbType.Char, 8)
                                    ParamImagen = New SqlClient.SqlParameter("@Imagen", SqlDbType.Image)
                                    ParamNumSeccion = New SqlClient.SqlParameter("@NSeccion", SqlDbType.Int)
                                    ParamSeccion = New SqlClient.SqlParameter("@Seccion", SqlDbType.NVarChar, 50)
                                    ParamPie = New SqlClient.SqlParameter("@Pie", SqlDbType.NVarChar, 200)
                                    ParamPrincipal = New SqlClient.SqlParameter("@ImagenPrincipal", SqlDbType.Bit, 1)
                                    ParamNumImpresion = New SqlClient.SqlParameter("@NumImpresion", SqlDbType.Int, 1)
                                    ParamNArticulo.Value = NArticulo
                                    ParamImagen.Value = Datos
                                    ParamNumSeccion.Value = MaxImagen
                                    ParamSeccion.Value = ""
                                    ParamPie.Value = ""
                                    ParamNumImpresion.Value = 0
                                    ParamPrincipal.Value = 1

                                    cmd.Parameters.Add(ParamNArticulo)
                                    cmd.Parameters.Add(ParamImagen)
                                    cmd.Parameters.Add(ParamNumSeccion)
                                    cmd.Parameters.Add(ParamSeccion)
                                    cmd.Parameters.Add(ParamPie)
                                    cmd.Parameters.Add(ParamPrincipal)
                                    cmd.Parameters.Add(ParamNumImpresion)
                                    ' The connection is opened and closed around each single
                                    ' insert. Open throws if Conexion is already open when this
                                    ' code runs.
                                    Conexion.Open()
                                    cmd.CommandText = Sql
                                    cmd.ExecuteNonQuery()
                                    cmd.Parameters.Clear()
                                    Conexion.Close()
                                    ' The next image of the same article gets the next section
                                    ' number.
                                    MaxImagen += 1
                                End If
                            Next
                        End If
                    End If
                End If
                Barra.Value += 1
                ' DoEvents lets the progress bar repaint and the form respond during the long
                ' loop.
                Application.DoEvents()
            Next
            ' When no error occurred, the log file is left empty and is only closed by the Finally
            ' block.
            If Not ConErrores Then
                MsgBox("Imagenes importadas correctamente.", MsgBoxStyle.Information)
            Else
                sw.WriteLine("La importación de imagenes ha finalizado con errores.")
                sw.Flush()
                sw.Close()
                sw.Dispose()
                If MsgBox("Error importando las siguientes imagenes:" & vbCrLf & vbCrLf & lErrores & vbCrLf & "¿Quiere ver el resumen de los errores encontrados?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The log is opened with whatever program the system associates with .txt
                    ' files.
                    System.Diagnostics.Process.Start(ArchivoErrores)
                End If
            End If
            Finally
                ' The writer is disposed on every path, including exceptions thrown inside the
                ' loop; disposing it again after Close has no further effect.
                sw.Dispose()
            End Try
        End If
        ' The bar is reset whether or not the user confirmed the import.
        Barra.Value = 0
    End Sub
    ''' <summary>
    ''' Returns the image or Nothing. On failure the exception message is written to Errores; on
    ''' success, or when the entry is empty, Errores is left untouched. An existing local path takes
    ''' precedence over treating the text as a URL.
    ''' </summary>
    Private Function DescargaImagen(ByVal UrlImagen As String, ByRef Errores As String) As Image
        If UrlImagen <> "" Then
            If IO.File.Exists(UrlImagen) Then
                Try
                    DescargaImagen = Image.FromFile(UrlImagen)
                Catch ex As System.Exception
                    DescargaImagen = Nothing
                    Errores = ex.Message
                End Try
            Else
                Try
                    Dim r As HttpWebRequest
                    Dim s As HttpWebResponse

                    ' Any text that is not an existing file is treated as a web address. An
                    ' invalid address throws here and ends in the general catch.
                    r = HttpWebRequest.Create(UrlImagen)
                    s = r.GetResponse()
                    Try
                        If r.HaveResponse Then
                            ' For a status other than OK that does not throw, the function returns
                            ' its default Nothing and leaves Errores empty, so the caller neither
                            ' logs nor inserts anything.
                            If s.StatusCode = HttpStatusCode.OK Then
                                ' GDI+ needs the source stream open for the image's lifetime, so the
                                ' pixels are copied into a new bitmap before the response is closed.
                                Using ImagenRespuesta As Image = Image.FromStream(s.GetResponseStream)
                                    DescargaImagen = New Bitmap(ImagenRespuesta)
                                End Using
                            End If
                        End If
                    Finally
                        ' The response is closed whether decoding succeeds or throws, releasing
                        ' the connection before the outer catches run.
                        s.Close()
                    End Try
                Catch wex As System.Net.WebException
                    ' A WebException for an HTTP error status carries its own response, which must
                    ' be closed to free the connection.
                    If wex.Response IsNot Nothing Then wex.Response.Close()
                    Errores = wex.Message
                    DescargaImagen = Nothing
                Catch pex As System.Net.ProtocolViolationException
                    Errores = pex.Message
                    DescargaImagen = Nothing
                Catch sex As System.Net.Sockets.SocketException
                    Errores = sex.Message
                    DescargaImagen = Nothing
                Catch eex As System.IO.EndOfStreamException
                    Errores = eex.Message
                    DescargaImagen = Nothing
                Catch ex As System.Exception
                    Errores = ex.Message
                    DescargaImagen = Nothing
                Finally
                End Try
            End If
        Else
            ' Empty entries, such as the one left by a trailing ';', return Nothing without an
            ' error message.
            DescargaImagen = Nothing
        End If
    End Function
    'Llamada a api windows para descargar imagen
    Private Declare Function URLDownloadToFile Lib "urlmon" _
   Alias "URLDownloadToFileA" (ByVal pCaller As IntPtr, _
   ByVal szURL As String, ByVal szFileName As String, _
   ByVal dwReserved As Integer, ByVal lpfnCB As IntPtr) As Integer

    ''' <summary>
    ''' Saves the URL's content to LocalFilename through the urlmon API. The function returns True
    ''' only when the call returns 0 and otherwise keeps its default False.
    ''' </summary>
    Function DownloadFile(ByVal URL As String, _
   ByVal LocalFilename As String) As Boolean
        Dim lngRetVal As Long

        lngRetVal = URLDownloadToFile(IntPtr.Zero, URL, LocalFilename, 0, IntPtr.Zero)

        If lngRetVal = 0 Then DownloadFile = True
    End Function
    ''' <summary>
    ''' Each of these text boxes calls FormatoTextBox with the same argument 1 on every change.
    ''' </summary>
    Private Sub txtTalla_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTalla.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtColor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtColor.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCodBarras_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodBarras.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtTemporada_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemporada.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtCategoria_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCategoria.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtGrupoTallas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrupoTallas.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtGrupoColores_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrupoColores.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtTipoIVA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTipoIVA.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtPlantilla_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlantilla.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Created is checked so selection changes raised while the form is still being built do not
    ''' load data; index 0 never loads anything.
    ''' </summary>
    Private Sub cbTipoImportacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoImportacion.SelectedIndexChanged
        If Me.Created Then
            If cbTipoImportacion.SelectedIndex > 0 Then
                LeerDatos()
            End If
        End If
    End Sub

    Private Sub btnGuardarParametros_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardarParametros.Click
        GuardarDatosTipoImportacion()
    End Sub

    Private Sub btnEliminarTipoImportacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarTipoImportacion.Click
        Dim EliminarTipoImp As Boolean

        ' Index 0 cannot be deleted, matching the guard in the selection handler.
        If cbTipoImportacion.SelectedIndex > 0 Then
            EliminarTipoImp = MsgBox("¿Está seguro de eliminar el tipo de importación seleccionado?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If EliminarTipoImp Then
                ' SqlStr is used to escape the selected value inside the DataView filter.
                Dim dvTipoImportacion As New DataView(Me.dtTiposImp, "TipoImportacion='" & SqlStr(cbTipoImportacion.SelectedValue) & "'", "", DataViewRowState.CurrentRows)

                If dvTipoImportacion.Count > 0 Then
                    ' The row is removed from the in-memory table and the changes are committed,
                    ' then the list of import types is persisted with GuardarDatosLocales.
                    Me.dtTiposImp.Rows.Remove(dvTipoImportacion.Item(0).Row)
                    Me.dtTiposImp.AcceptChanges()
                    GuardarDatosLocales("")
                End If
            End If
        End If
    End Sub
    Private Sub dgArticulos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellContentClick

    End Sub

    ''' <summary>
    ''' The grid reuses its editing control, so both possible handlers are detached here; otherwise
    ''' they would pile up and run several times per keystroke. Removing a handler that was never
    ''' attached has no effect.
    ''' </summary>
    Private Sub dgArticulos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellEndEdit
        If EditingControlTexto IsNot Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If
    End Sub
    ''' <summary>
    ''' Holds the current editor between EditingControlShowing, which attaches a handler, and
    ''' CellEndEdit, which detaches it.
    ''' </summary>
    Dim EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' The column is taken from the first selected cell. The reference column gets the handler that
    ''' passes 6 to FormatoTextBox; every other text column gets the one that passes 55, with
    ''' autocomplete turned off.
    ''' </summary>
    Private Sub dgArticulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgArticulos.EditingControlShowing
        Dim NombreCampo As String

        If dgArticulos.SelectedCells.Count > 0 Then
            NombreCampo = dgArticulos.Columns(dgArticulos.SelectedCells.Item(0).ColumnIndex).Name
            If NombreCampo = cReferencia.Name Then
                EditingControlTexto = e.Control
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            Else
                EditingControlTexto = e.Control
                EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            End If
        End If
    End Sub
    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    ''' <summary>
    ''' Sets the marking cell of every selected row so the import processes it; the handler below
    ''' clears it again.
    ''' </summary>
    Private Sub miMarcarImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miMarcarImportar.Click
        If dgArticulos.SelectedRows.Count > 0 Then
            For Each FilaArt As DataGridViewRow In dgArticulos.SelectedRows
                FilaArt.Cells.Item(cMarcar.Name).Value = True
            Next
        End If
    End Sub

    Private Sub miDesmarcarImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDesmarcarImportar.Click
        If dgArticulos.SelectedRows.Count > 0 Then
            For Each FilaArt As DataGridViewRow In dgArticulos.SelectedRows
                FilaArt.Cells.Item(cMarcar.Name).Value = False
            Next
        End If
    End Sub
End Class
