' Builds per-article HTML spec tables, edits the MySQL and SQL Server connection settings held in
' the registry, and exports catalogue images to a folder tree with rows in the MySQL image tables.
' ExportarImagenesArticulos reads image rows through ConsultaSQL and writes shop rows through
' EjecutaMySQL. It runs in a fixed order: it checks the folder, empties the shop tables, deletes
' old numbered files, and then writes product, family, subfamily and brand images. Each phase
' resets the shared BarraProg and lbEstado progress display. EscapaMySQL quotes every text value
' that the export places in its MySQL inserts.
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Win32
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient

Partial Public Class dlgInicio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns an HTML table of one article's spec rows from dtFichas, or an empty string when the
    ''' article has no rows, so callers can insert the result without checking it.
    ''' </summary>
    Private Function CargaCampoFichaTecnica(ByVal dtFichas As DataTable, ByVal NArticulo As String) As String

        ' The filter is built by joining NArticulo into the row-filter expression, and the empty
        ' sort string keeps rows in dtFichas order, which the group headers below depend on.
        Dim wdvFichasTe As New DataView(dtFichas, "NArticulo='" & NArticulo & "'", "", DataViewRowState.CurrentRows)
        Dim ComposiconCampo As String = ""
        If wdvFichasTe.ToTable.Rows.Count > 0 Then

            ComposiconCampo = "<TABLE ALIGN=""CENTER"" CELLPADDING=10 CELLSPACING=10  style=""width:100%""> " & vbNewLine

            Dim gr As Object
            Dim OldGR As String
            gr = ""
            OldGR = ""


            For Each rs As DataRow In wdvFichasTe.ToTable.Rows

                gr = ExtraeCampo(rs.Item("Grupo"), "", "dd/MM/yy")

                ' A bold header row is emitted only when Grupo differs from the previous row's
                ' value. Groups must therefore be contiguous: the order A, A, B, A yields the
                ' headers A, B, A.
                If gr <> OldGR Then

                    ComposiconCampo = ComposiconCampo & "<TR>" & vbNewLine
                    ComposiconCampo = ComposiconCampo & "<TD style=""width:60%""><b>" & gr & "</b></TD>" & vbNewLine
                    ComposiconCampo = ComposiconCampo & "</TR>" & vbNewLine
                End If
                ComposiconCampo = ComposiconCampo & "<TR>" & vbNewLine
                ComposiconCampo = ComposiconCampo & "<TD  style=""width:60%"">" & ExtraeCampo(rs.Item("Nombre"), "", "dd/MM/yy") & "</TD>" & vbNewLine
                ' Rows whose TipoDato is 2 print SI when Valor reads "True" and NO otherwise. All
                ' other rows print Valor unchanged. For example, TipoDato 2 with Valor "True"
                ' gives SI, and TipoDato 1 with Valor "40" gives 40.
                ComposiconCampo = ComposiconCampo & "<TD >" & IIf(ExtraeCampo(rs.Item("TipoDato"), 0, "dd/MM/yy") = 2, IIf(ExtraeCampo(rs.Item("Valor"), "False", "dd/MM/yy") = "True", "SI", "NO"), ExtraeCampo(rs.Item("Valor"), "", "dd/MM/yy")) & "</TD>" & vbNewLine
                ComposiconCampo = ComposiconCampo & "</TR>" & vbNewLine
                ' Updated after each row, so the next comparison is always against the row just
                ' written.
                OldGR = gr
            Next
            ComposiconCampo = ComposiconCampo & "</TABLE>"
        End If
        Return ComposiconCampo
    End Function
    Private Sub MySQLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MySQLToolStripMenuItem.Click
        Dim regkey As RegistryKey
        ' The key is opened read-only first; when it is absent it is created, so the dialog still
        ' opens with the fallback values below.
        regkey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL", False)
        Dim base As String
        Dim usu As String
        Dim passw As String
        Dim Servidor As String

        If regkey Is Nothing Then regkey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\MySQL")

        If Not regkey Is Nothing Then

            ' Each GetValue falls back to a default when the value is missing, so a fresh key
            ' shows localhost, MyBaseDatosApli, root and an empty password.
            Servidor = regkey.GetValue("Servidor", "localhost")
            base = regkey.GetValue("base", MyBaseDatosApli)
            usu = regkey.GetValue("Usuario", "root")
            passw = regkey.GetValue("Contraseña", "")
            regkey.Close()
        End If

        Dim dlg As New dlgConfigMySQL
        dlg.Owner = Me
        dlg.txtServidor.Text = Servidor
        dlg.txtBaseDatos.Text = base
        dlg.txtUsuario.Text = usu
        dlg.txtContraseña.Text = passw

        dlg.ShowDialog()
        ' Called after the modal dialog closes, whatever button closed it, so the connection is
        ' rebuilt from whatever settings are stored at that point.
        ConexionMySQL()
    End Sub

    Private Sub SQLServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SQLServerToolStripMenuItem.Click

        Dim regkey As RegistryKey
        regkey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\SQL", False)
        Dim base As String
        Dim usu As String
        Dim passw As String
        Dim Servidor As String

        If regkey Is Nothing Then regkey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\SQL")

        If Not regkey Is Nothing Then

            ' Uses the same read-or-create pattern as the MySQL handler, with SQL Server defaults.
            ' Unlike that handler, nothing is called after this dialog closes.
            Servidor = regkey.GetValue("Servidor", "(local)")
            base = regkey.GetValue("base", BaseDatosApli)
            usu = regkey.GetValue("Usuario", "sa")
            passw = regkey.GetValue("Contraseña", "1234")
            regkey.Close()
        End If

        Dim dlg As New dlgConfigSQL
        dlg.Owner = Me
        dlg.txtServidor.Text = Servidor
        dlg.txtBaseDatos.Text = base
        dlg.txtUsuario.Text = usu
        dlg.txtContraseña.Text = passw

        dlg.ShowDialog()

    End Sub

    Private Function EscapaMySQL(ByVal valor As Object) As String
        ' Backslashes are doubled and then single quotes are doubled, so O'Brien\x becomes
        ' O''Brien\\x inside a quoted MySQL literal.
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Runs the whole web image export synchronously on the UI thread. Each loop pumps messages so
    ''' the progress bar and label repaint.
    ''' </summary>
    Private Sub ExportarImagenesArticulos()

        ' The folder comes from lblRuta. Nothing is deleted or written unless it exists.
        If Not Directory.Exists(lblRuta.Text) Then
            MsgBox("Debe seleccionar un directorio valido para la exportación de las imagenes.")
            Exit Sub
        End If
        Dim carpeta As String = lblRuta.Text

        Dim dsImagenes As DataSet
        Dim Imagen As Image
        Dim IN1 As Image
        Dim AC1 As Image

        Dim NArticulo As String = ""

        Dim NFamilia As Integer
        Dim NMarca As Integer
        Dim NSubFamilia As String

        Dim NContadorItems As Long = 0

        ' Both shop tables are emptied before anything else, so each run rebuilds them from
        ' scratch. They stay empty if a later step exits early.
        EjecutaMySQL("Delete from " & PrefijoTablas & "_image ", True)
        EjecutaMySQL("Delete from " & PrefijoTablas & "_image_lang", True)

        ' Only images in section 1 of articles flagged ExportarAWEB = 1 and not discontinued are
        ' selected; a null Descatalogado counts as not discontinued. The condition on ExportarAWEB
        ' also drops images that have no matching article, despite the outer join.
        ConsultaSQL("Select  Imagenes.*,Articulos.Nombre,Articulos.Referencia,Articulos.FechaCreacion,Articulos.FechaModificacion from Imagenes LEFT OUTER JOIN Articulos ON Articulos.NArticulo=Imagenes.NArticulo Where isNUll(Articulos.Descatalogado,'False')='False' and ISNULL(Articulos.ExportarAWEB,'0')='1' and NSeccion='1'  ", dsImagenes)

        Dim files() As String
        Dim fichero As String = ""
        files = Directory.GetFiles(carpeta)
        For Each fichero In files
            ' Deletes files in the folder whose name starts with a digit, keeping other files:
            ' 12-12.jpg is removed and logo.png is kept. This runs before the export options are
            ' read, so it happens even when ckExportarImagenes is cleared.
            If IsNumeric(Mid(fichero.Split("\")(fichero.Split("\").Length - 1), 1, 1)) Then
                File.Delete(fichero)
            End If
        Next
        Dim folder As String
        Dim folders() As String
        folders = Directory.GetDirectories(carpeta)
        ' Only the immediate subfolders, such as p, c and m, are cleaned; deeper levels are not
        ' visited.
        For Each folder In folders

            files = Directory.GetFiles(folder)
            For Each fichero In files
                If IsNumeric(Mid(fichero.Split("\")(fichero.Split("\").Length - 1), 1, 1)) Then
                    File.Delete(fichero)
                End If
            Next
        Next

        ' A failure to create p stops the export, although the shop tables have already been
        ' emptied by then.
        If Not Directory.Exists(carpeta & "\p") Then
            Try
                Directory.CreateDirectory(carpeta & "\p")

            Catch ex As Exception
                MsgBox("No se pudo crear la carpeta " & carpeta & "\p: " & ex.Message)
                Exit Sub
            End Try

        End If
        ' The bar's maximum is the row count; with no rows the loop is skipped and the bar stays
        ' at zero.
        BarraProg.Maximum = dsImagenes.Tables(0).Rows.Count
        BarraProg.Value = NContadorItems
        ' Lets the form repaint and handle input while this long synchronous method runs.
        Application.DoEvents()

        lbEstado.Text = "Exportando imagenes de articulos"
        Application.DoEvents()

        For Each rw As DataRow In dsImagenes.Tables(0).Rows
            NArticulo = ExtraeCampo(rw.Item("Narticulo"), "", "dd/MM/yy")
            Dim ExportaImagen As Boolean = False

            ' Decides per row whether files are written. With ckExportarImagenes cleared, no
            ' product files are written, but the rows below are still inserted.
            If ckExportarImagenes.Checked Then
                If rbImagenesNuevas.Checked Then
                    If IsDBNull(rw.Item("FechaCreacion")) Then
                        ExportaImagen = True
                    Else
                        ' Compares against midnight of the last export day, inclusive. An article
                        ' created earlier on the same day as that export still qualifies, and a
                        ' null creation date always does.
                        If CDate(rw.Item("FechaCreacion")) >= FechaUltimaExp.Date Then ' La fecha de modificación siempre se pondra al dia. Esta es la fecha
                            ' de creación por lo que se tomara esta para determinar comparaciones
                            ExportaImagen = True ' Fecha cumplimentada y posterior a la fecha de exportación.
                        Else
                            ExportaImagen = False
                        End If
                    End If
                ElseIf rbImagenesNuevasYModificadas.Checked Then
                    If IsDBNull(rw.Item("FechaModificacion")) Then
                        ExportaImagen = True
                    Else
                        ' Compares the full timestamp strictly, so a modification at exactly
                        ' FechaUltimaExp is skipped. A null modification date always exports.
                        If CDate(rw.Item("FechaModificacion")) > FechaUltimaExp Then
                            ExportaImagen = True ' Fecha cumplimentada y posterior a la fecha de exportación.
                        Else
                            ExportaImagen = False
                        End If
                    End If
                Else
                    ' With neither filter option selected, every selected row exports.
                    ExportaImagen = True
                End If
            Else
                ExportaImagen = False
            End If
            If ExportaImagen Then
                ' The stored bytes are scaled to 600×600, and the 129×129 version is made from
                ' that scaled copy rather than from the original.
                Dim ImagenOriginal As Image = CargarImagenDesdeArray(rw.Item("Imagen"))
                Imagen = AdaptarTamañoImagenFijo(ImagenOriginal, 600, 600)

                IN1 = AdaptarTamañoImagenFijo(Imagen, 129, 129)   ' Pequeña
                ' The files for article 57 are p\57-57.jpg, with -large and -thickbox copies of
                ' the 600 image, and 57-57-home.jpg, with -medium and -small copies of the 129
                ' image.
                GuardarImagenArchivo(Imagen, carpeta & "\p\" & NArticulo & "-" & NArticulo & ".jpg", Imaging.ImageFormat.Jpeg)

                ' File.Copy overwrites here, so targets left by an earlier row or run are replaced.
                File.Copy(carpeta & "\p\" & NArticulo & "-" & NArticulo & ".jpg", carpeta & "\p\" & NArticulo & "-" & NArticulo & "-large.jpg", True)
                File.Copy(carpeta & "\p\" & NArticulo & "-" & NArticulo & ".jpg", carpeta & "\p\" & NArticulo & "-" & NArticulo & "-thickbox.jpg", True)
                GuardarImagenArchivo(IN1, carpeta & "\p\" & NArticulo & "-" & NArticulo & "-home.jpg", Imaging.ImageFormat.Jpeg)
                File.Copy(carpeta & "\p\" & NArticulo & "-" & NArticulo & "-home.jpg", carpeta & "\p\" & NArticulo & "-" & NArticulo & "-medium.jpg", True)
                File.Copy(carpeta & "\p\" & NArticulo & "-" & NArticulo & "-home.jpg", carpeta & "\p\" & NArticulo & "-" & NArticulo & "-small.jpg", True)
                ' All three bitmaps are released on every exported row, so image handles do not
                ' pile up across a large catalogue.
                IN1.Dispose()
                Imagen.Dispose()
                ImagenOriginal.Dispose()

            End If

            ' This runs for every selected row, whether or not its files were written. After the
            ' deletes above, the shop tables therefore list every article in the query. id_image and
            ' id_product are both NArticulo, with position 1 and cover 1, giving one cover image
            ' per product; IGNORE skips the same rows again for an article's further images.
            EjecutaMySQL("Insert ignore into " & PrefijoTablas & "_image (id_image, id_product, position, cover) values ('" & EscapaMySQL(NArticulo) & "','" & EscapaMySQL(NArticulo) & "','1','1')", True)

            ' The legend joins Referencia and Nombre, each escaped: AB1 and Mesa give Ref.:AB1
            ' Mesa. The id_lang value 3 is fixed, and IGNORE skips a repeat for the same image id.
            EjecutaMySQL("Insert ignore into " & PrefijoTablas & "_image_lang (id_image, id_lang,legend) values ('" & EscapaMySQL(NArticulo) & "','3','" & "Ref.:" & EscapaMySQL(ExtraeCampo(rw.Item("Referencia"), "", "dd/MM/yy")) & " " & EscapaMySQL(ExtraeCampo(rw.Item("Nombre"), "", "dd/MM/yy")) & "')", True)


            NContadorItems = NContadorItems + 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de  articulo " & BarraProg.Value & " de " & dsImagenes.Tables(0).Rows.Count
            Application.DoEvents()

        Next

        Dim tbImagenes2 As New DataTable
        ' The family number is raised by one in the query, so stored family 4 writes c\5.jpg and
        ' its variants. All family images export, with no date filter and no check of
        ' ckExportarImagenes.
        ConsultaSQL("Select  ImagenesFamilias.NFamilia + 1 as NFamilia, Imagen from ImagenesFamilias ORDER BY NFamilia ", tbImagenes2, -1)

        ' The counter and bar are reset so each phase shows its own progress from zero.
        NContadorItems = 0
        BarraProg.Value = NContadorItems

        BarraProg.Maximum = tbImagenes2.Rows.Count
        Application.DoEvents()

        lbEstado.Text = "Exportando imagenes de familias"
        Application.DoEvents()


        ' Unlike p, a failure to create c is ignored and the loop still tries to save into it.
        If Not Directory.Exists(carpeta & "\c") Then
            Try
                Directory.CreateDirectory(carpeta & "\c")

            Catch ex As Exception

            End Try


        End If


        For Each rw As DataRow In tbImagenes2.Rows

            NFamilia = ExtraeCampo(rw.Item("NFamilia"), 0, "dd/MM/yy")
            Imagen = CargarImagenDesdeArray(rw.Item("Imagen"))

            ' Every family image is saved in five sizes from the same source: 537×192 as the base
            ' name, and 500×150, 300×300, 80×80 and 45×45 as -category, -large, -medium and
            ' -small.
            AC1 = AdaptarTamañoImagenFijo(Imagen, 537, 192)
            IN1 = AdaptarTamañoImagenFijo(Imagen, 500, 150)
            Dim PB2 As Image = AdaptarTamañoImagenFijo(Imagen, 300, 300)

            Dim TP1 As Image = AdaptarTamañoImagenFijo(Imagen, 80, 80)
            Dim TBM As Image = AdaptarTamañoImagenFijo(Imagen, 45, 45)

            GuardarImagenArchivo(AC1, carpeta & "\c\" & NFamilia & ".jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(IN1, carpeta & "\c\" & NFamilia & "-category.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(PB2, carpeta & "\c\" & NFamilia & "-large.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(TP1, carpeta & "\c\" & NFamilia & "-medium.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(TBM, carpeta & "\c\" & NFamilia & "-small.jpg", Imaging.ImageFormat.Jpeg)
            ' The five resized copies and the loaded source are all disposed before Imagen is
            ' reused for the next row.
            AC1.Dispose()
            IN1.Dispose()
            PB2.Dispose()
            TP1.Dispose()
            TBM.Dispose()
            Imagen.Dispose()

            NContadorItems = NContadorItems + 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de familia " & BarraProg.Value & " de " & tbImagenes2.Rows.Count
            Application.DoEvents()

        Next

        Dim tbImagenes3 As New DataTable
        ' Uses the same one-up family shift as the family phase. The rows are ordered by family
        ' and then by subfamily.
        ConsultaSQL("Select  ImagenesSubfamilias.NFamilia + 1 as NFamilia,ImagenesSubfamilias.NSubfamilia, Imagen from ImagenesSubfamilias ORDER BY NFamilia,NSubfamilia ", tbImagenes3, -1)

        NContadorItems = 0
        BarraProg.Value = NContadorItems

        BarraProg.Maximum = tbImagenes3.Rows.Count
        Application.DoEvents()

        lbEstado.Text = "Exportando imagenes de subfamilias"
        Application.DoEvents()


        For Each rw As DataRow In tbImagenes3.Rows

            NFamilia = ExtraeCampo(rw.Item("NFamilia"), 0, "dd/MM/yy")
            ' Pads the subfamily number to three digits, so 7 becomes 007.
            NSubFamilia = CInt(ExtraeCampo(rw.Item("NSubfamilia"), 0, "dd/MM/yy")).ToString("000")

            Imagen = CargarImagenDesdeArray(rw.Item("Imagen"))

            Dim ACF As Image = AdaptarTamañoImagenFijo(Imagen, 537, 192)
            Dim INF As Image = AdaptarTamañoImagenFijo(Imagen, 500, 150)
            Dim PBF As Image = AdaptarTamañoImagenFijo(Imagen, 300, 300)

            Dim TP1S As Image = AdaptarTamañoImagenFijo(Imagen, 80, 80)
            Dim TBMS As Image = AdaptarTamañoImagenFijo(Imagen, 45, 45)

            ' The shifted family number is followed by the subfamily number in three digits, as
            ' the subfamily's category id. Shifted family 2 with subfamily 3 gives c\2003.jpg,
            ' apart from the c\23.jpg the family loop writes for shifted family 23.
            GuardarImagenArchivo(ACF, carpeta & "\c\" & NFamilia & NSubFamilia & ".jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(INF, carpeta & "\c\" & NFamilia & NSubFamilia & "-category.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(PBF, carpeta & "\c\" & NFamilia & NSubFamilia & "-large.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(TP1S, carpeta & "\c\" & NFamilia & NSubFamilia & "-medium.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(TBMS, carpeta & "\c\" & NFamilia & NSubFamilia & "-small.jpg", Imaging.ImageFormat.Jpeg)
            ACF.Dispose()
            INF.Dispose()
            PBF.Dispose()
            TP1S.Dispose()
            TBMS.Dispose()
            ' Imagen is reused by the brand loop, so it is disposed here on every row.
            Imagen.Dispose()

            NContadorItems = NContadorItems + 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de subfamilia " & BarraProg.Value & " de " & tbImagenes3.Rows.Count
            Application.DoEvents()

        Next


        Dim tbImagenes4 As New DataTable
        ' Brand numbers are not shifted: stored brand 9 writes m\9.jpg and its variants.
        ConsultaSQL("Select  ImagenesMarcas.NMarca as NMarca, Imagen from ImagenesMarcas ORDER BY NMarca ", tbImagenes4, -1)

        NContadorItems = 0
        BarraProg.Value = NContadorItems

        BarraProg.Maximum = tbImagenes4.Rows.Count
        Application.DoEvents()

        lbEstado.Text = "Exportando imagenes de marcas"
        Application.DoEvents()

        ' As with c, a failure to create m is ignored.
        If Not Directory.Exists(carpeta & "\m") Then
            Try
                Directory.CreateDirectory(carpeta & "\m")
            Catch ex As Exception

            End Try

        End If


        For Each rw As DataRow In tbImagenes4.Rows

            ' Brand images use the same five sizes and suffixes as the families and subfamilies.
            NMarca = ExtraeCampo(rw.Item("NMarca"), 0, "dd/MM/yy")
            Imagen = CargarImagenDesdeArray(rw.Item("Imagen"))

            Dim ACM As Image = AdaptarTamañoImagenFijo(Imagen, 537, 192)
            Dim INM As Image = AdaptarTamañoImagenFijo(Imagen, 500, 150)
            Dim PBM As Image = AdaptarTamañoImagenFijo(Imagen, 300, 300)

            Dim TP1M As Image = AdaptarTamañoImagenFijo(Imagen, 80, 80)
            Dim TBMM As Image = AdaptarTamañoImagenFijo(Imagen, 45, 45)

            GuardarImagenArchivo(ACM, carpeta & "\m\" & NMarca & ".jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(INM, carpeta & "\m\" & NMarca & "-category.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(PBM, carpeta & "\m\" & NMarca & "-large.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(TP1M, carpeta & "\m\" & NMarca & "-medium.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(TBMM, carpeta & "\m\" & NMarca & "-small.jpg", Imaging.ImageFormat.Jpeg)
            ACM.Dispose()
            INM.Dispose()
            PBM.Dispose()
            TP1M.Dispose()
            TBMM.Dispose()
            Imagen.Dispose()

            ' This is the last phase; the bar and label keep the brand totals after the method
            ' returns.
            NContadorItems = NContadorItems + 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de marca " & BarraProg.Value & " de " & tbImagenes4.Rows.Count
            Application.DoEvents()

        Next


    End Sub

End Class
