' Keeps the web shop in step with the local database from this form: it pushes summed stock to the
' MySQL product table, writes article, family, subfamily and brand images as resized JPEG sets
' under the chosen folder, and opens the web orders dialog. The export folder lives in
' lblRuta.Text. btnExaminar sets it and GuardarRegistro persists it, and the image export reads
' it. Both long jobs run on the UI thread and report through BarraProg and lbEstado, calling
' DoEvents after each row so the form repaints. LiberarImagenes disposes every intermediate bitmap
' once its row has been saved.
Imports GestionComercial.Funciones
Imports GestionComercial.ModuloComun
Imports System.IO
Imports System.Web
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices.Marshal


Partial Public Class dlgInicio

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends one UPDATE per article to the MySQL table named by PrefijoTablas, setting quantity to
    ''' the local stock total. It runs only after the user answers Yes.
    ''' </summary>
    Private Sub btnActualizaStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizaStock.Click
        Dim Respuesta As Boolean = (MsgBox("Se va a actualizar el stock de los artículos de la web, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes)
        If Respuesta Then
            Dim Ds As DataSet
            ' Sums StockUbicacion.Cantidad per article. Only rows that match every condition
            ' count: a web tariff, ExportarAWEB set, not discontinued, the default warehouse, and
            ' size and colour both at their 'NINGUNA'/'NINGUNO' values. Articles with no matching
            ' stock row are filtered out by these WHERE conditions and are not updated.
            ConsultaSQL("Select Articulos.NArticulo, Sum(StockUbicacion.Cantidad) As Cantidad from Articulos  LEFT OUTER JOIN StockUbicacion ON StockUbicacion.NArticulo=Articulos.NArticulo LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacion.NAlmacen LEFT OUTER JOIN TarifasArticulos ON TarifasArticulos.NArticulo=Articulos.NArticulo  LEFT OUTER JOIN Tarifas ON Tarifas.NTarifa=TarifasArticulos.NTarifa Where Tarifas.TarifaWeb='True'  and ISNULL(Articulos.ExportarAWEB,'0')='1' and TarifasArticulos.Talla='NINGUNA' and TarifasArticulos.Color='NINGUNO' and StockUbicacion.Talla='NINGUNA' and StockUbicacion.Color='NINGUNO' and Almacenes.Defecto='True' and isNull(Articulos.Descatalogado,'False')='False' GROUP BY Articulos.FechaCreacion,Articulos.NArticulo ORDER BY Narticulo ", Ds)
            ' The loop adds one per row, so the bar ends exactly at Maximum.
            BarraProg.Maximum = Ds.Tables(0).Rows.Count
            BarraProg.Value = 0
            System.Windows.Forms.Application.DoEvents()
            lbEstado.Text = "Actualizando stock de articulos"
            System.Windows.Forms.Application.DoEvents()

            For Each Registro As DataRow In Ds.Tables(0).Rows
                ' Cantidad becomes a string and any comma is replaced by a dot, so a value such as
                ' 3,5 is sent as '3.5'. The local article number is used directly as id_product.
                EjecutaMySQL("Update " & PrefijoTablas & "_product Set quantity='" & CStr(ExtraeCampo(Registro("Cantidad"), "", "dd/MM/yy")).Replace(",", ".") & "' Where id_product='" & ExtraeCampo(Registro("Narticulo"), "", "dd/MM/yy") & "'", True)
                BarraProg.Value += 1
                lbEstado.Text = "Actualizando Stock de Artículo " & BarraProg.Value & " de " & Ds.Tables(0).Rows.Count
                System.Windows.Forms.Application.DoEvents()
            Next
            System.Windows.Forms.Application.DoEvents()
            lbEstado.Text = "Stock actualizado correctamente."
            ' Resetting the bar here also happens when the query returned no rows.
            BarraProg.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs in a fixed order. It checks the export root, builds a date filter from the radio
    ''' buttons and FechaUltimaExp, deletes old digit-named files, then writes the article images
    ''' into p, the family and subfamily images into c, and the brand images into m. The date filter
    ''' applies only to articles.
    ''' </summary>
    Private Sub ExportarImagenesArticulos2()
        Dim FilaImagen As DataRow
        Dim DsImagenesArt As DataSet
        Dim WhereFecha As String
        Dim Imagen As System.Drawing.Image = Nothing
        Dim Imagen50, Imagen80, Imagen250, Imagen250ImagenAviso, Imagen400, ImagenOriginal As System.Drawing.Image

        ' Stops before any query or deletion when the selected path does not exist.
        If Not Directory.Exists(lblRuta.Text) Then
            MsgBox("Debe seleccionar un directorio valido para la exportación de las imagenes.")
            Exit Sub
        End If
        Dim PathImagenesPrincipales As String = lblRuta.Text

        Dim FileImagenActual As String = ""
        Dim Cnt As Integer = 0
        Dim NContadorItems As Long = 0
        NContadorItems = 0
        If rbImagenesNuevas.Checked Then
            ' "New" compares the creation date with >=. "New and modified" compares the
            ' modification date with a strict >. With neither option checked, every article is
            ' selected.
            WhereFecha = "and Articulos.FechaCreacion >= '" & SqlFecha(FechaUltimaExp, False) & "'"
        ElseIf rbImagenesNuevasYModificadas.Checked Then
            WhereFecha = "and Articulos.FechaModificacion > '" & SqlFecha(FechaUltimaExp, True) & "'"
        Else
            WhereFecha = ""
        End If
        lbEstado.Text = "Consultando imagenes de articulos..."
        System.Windows.Forms.Application.DoEvents()

        ' Only images in section '1' are selected. The WHERE conditions on Articulos columns drop
        ' images that have no matching article.
        ConsultaSQL("Select  Imagenes.*,Articulos.Nombre,Articulos.Referencia from Imagenes LEFT OUTER JOIN Articulos ON Articulos.NArticulo=Imagenes.NArticulo Where isNUll(Articulos.Descatalogado,'False')='False'   and ISNULL(Articulos.ExportarAWEB,'0')='1'  and NSeccion='1' " & WhereFecha & "  ORDER BY Articulos.Narticulo ", DsImagenesArt)
        Dim NombreArchivoActual As String = ""
        ' Borramos todas las imagenes que comiencen por numero
        Dim FicherosImagenes() As String = IO.Directory.GetFiles(PathImagenesPrincipales)
        ' Deletes every file whose name starts with a digit, in the root and one level of
        ' subfolders, which covers p, c and m. This runs in every filter mode, so with a date
        ' filter only the queried articles get their files back, while family and brand files are
        ' always rewritten.
        For Cnt = 0 To FicherosImagenes.Length - 1
            NombreArchivoActual = FicherosImagenes(Cnt)
            ' The name is taken after the last backslash, and IsNumeric checks its first
            ' character. For example, "57-57.jpg" is deleted and "logo.jpg" is kept.
            If IsNumeric(Mid(NombreArchivoActual.Split("\")(NombreArchivoActual.Split("\").Length - 1), 1, 1)) Then
                File.Delete(NombreArchivoActual)
            End If
        Next
        Dim DirectoriosActuales() As String = System.IO.Directory.GetDirectories(PathImagenesPrincipales)
        Dim DirectorioActual As String
        For I = 0 To DirectoriosActuales.Length - 1
            DirectorioActual = DirectoriosActuales(I)
            FicherosImagenes = System.IO.Directory.GetFiles(DirectorioActual)
            For Cnt = 0 To FicherosImagenes.Length - 1
                NombreArchivoActual = FicherosImagenes(Cnt)
                If IsNumeric(Mid(NombreArchivoActual.Split("\")(NombreArchivoActual.Split("\").Length - 1), 1, 1)) Then
                    File.Delete(NombreArchivoActual)
                End If
            Next
        Next
        ' A failure to create the folder is passed on to the caller, so the export stops here.
        If Not Directory.Exists(PathImagenesPrincipales & "\p") Then
            Try
                Directory.CreateDirectory(PathImagenesPrincipales & "\p")
            Catch ex As Exception
                Throw
            End Try
        End If
        BarraProg.Maximum = DsImagenesArt.Tables(0).Rows.Count
        BarraProg.Value = NContadorItems
        System.Windows.Forms.Application.DoEvents()
        lbEstado.Text = "Exportando imagenes de articulos"
        System.Windows.Forms.Application.DoEvents()
        For Each FilaImagen In DsImagenesArt.Tables(0).Rows
            ' Files are named "<NArticulo>-<NArticulo>". For article 57 this gives p\57-57.jpg
            ' plus the -large, -thickbox, -home, -medium and -small variants. When an article has
            ' several section '1' images, each later row overwrites the same six files.
            FileImagenActual = ExtraeCampo(FilaImagen("Narticulo"), "", "dd/MM/yy")
            ImagenOriginal = CargarImagenDesdeArray(FilaImagen("Imagen"))
            ' The 129x129 image is made from the 600x600 result, not from the original.
            Imagen = AdaptarTamañoImagenFijo(ImagenOriginal, 600, 600)
            Imagen80 = AdaptarTamañoImagenFijo(Imagen, 129, 129)
            ' The 600x600 file is written once and then copied twice, so the base, -large and
            ' -thickbox files are identical. In the same way, -home, -medium and -small all hold
            ' the 129x129 image.
            GuardarImagenArchivo(Imagen, PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & ".jpg", Imaging.ImageFormat.Jpeg)
            ' File.Copy overwrites here, so targets left by an earlier row are replaced.
            File.Copy(PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & ".jpg", PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & "-large.jpg", True)
            File.Copy(PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & ".jpg", PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & "-thickbox.jpg", True)
            GuardarImagenArchivo(Imagen80, PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & "-home.jpg", Imaging.ImageFormat.Jpeg)
            File.Copy(PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & "-home.jpg", PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & "-medium.jpg", True)
            File.Copy(PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & "-home.jpg", PathImagenesPrincipales & "\p\" & FileImagenActual & "-" & FileImagenActual & "-small.jpg", True)
            ' All three bitmaps are disposed after their files are written. Otherwise each row
            ' would hold its images until garbage collection.
            LiberarImagenes(ImagenOriginal, Imagen, Imagen80)
            NContadorItems += 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de  articulo " & BarraProg.Value & " de " & DsImagenesArt.Tables(0).Rows.Count
            System.Windows.Forms.Application.DoEvents()
        Next
        lbEstado.Text = ""
        Dim DtImagenesFam As New DataTable
        Dim DtImagenesSub As New DataTable
        Dim DtImagenesMarca As New DataTable

        ' Family numbers are shifted up by one, so family 0 is written as c\1.jpg. ORDER BY uses
        ' the shifted alias.
        ConsultaSQL("Select  ImagenesFamilias.NFamilia + 1 as NFamilia, Imagen from ImagenesFamilias ORDER BY NFamilia ", DtImagenesFam, -1)
        Dim NFamilia As Integer
        Dim NSubFamilia As String
        Dim NMarca As Integer

        NContadorItems = 0
        BarraProg.Value = NContadorItems
        BarraProg.Maximum = DtImagenesFam.Rows.Count
        System.Windows.Forms.Application.DoEvents()
        lbEstado.Text = "Exportando imagenes de familias"
        System.Windows.Forms.Application.DoEvents()
        ' The c folder is created here. The subfamily loop below also writes into it.
        If Not Directory.Exists(PathImagenesPrincipales & "\c") Then
            Try
                Directory.CreateDirectory(PathImagenesPrincipales & "\c")
            Catch ex As Exception

            End Try
        End If
        For Each FilaImagen In DtImagenesFam.Rows
            NFamilia = ExtraeCampo(FilaImagen("NFamilia"), 0, "dd/MM/yy")
            Imagen = CargarImagenDesdeArray(FilaImagen("Imagen"))
            ' All five sizes are made from the loaded image: 537x192 for the base file, 500x150
            ' for -category, 300x300 for -large, 80x80 for -medium and 45x45 for -small.
            Imagen250 = AdaptarTamañoImagenFijo(Imagen, 537, 192)
            Imagen250ImagenAviso = AdaptarTamañoImagenFijo(Imagen, 500, 150)
            Imagen400 = AdaptarTamañoImagenFijo(Imagen, 300, 300)
            Imagen80 = AdaptarTamañoImagenFijo(Imagen, 80, 80)
            Imagen50 = AdaptarTamañoImagenFijo(Imagen, 45, 45)
            GuardarImagenArchivo(Imagen250, PathImagenesPrincipales & "\c\" & NFamilia & ".jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen250ImagenAviso, PathImagenesPrincipales & "\c\" & NFamilia & "-category.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen400, PathImagenesPrincipales & "\c\" & NFamilia & "-large.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen80, PathImagenesPrincipales & "\c\" & NFamilia & "-medium.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen50, PathImagenesPrincipales & "\c\" & NFamilia & "-small.jpg", Imaging.ImageFormat.Jpeg)
            LiberarImagenes(Imagen, Imagen250, Imagen250ImagenAviso, Imagen400, Imagen80, Imagen50)
            NContadorItems += 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de familia " & BarraProg.Value & " de " & DtImagenesFam.Rows.Count
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Uses the same shifted family number as the family query, so a subfamily's name starts
        ' with its family's file number.
        ConsultaSQL("Select  ImagenesSubfamilias.NFamilia + 1 as NFamilia,ImagenesSubfamilias.NSubfamilia, Imagen from ImagenesSubfamilias ORDER BY NFamilia,NSubfamilia ", DtImagenesSub, -1)
        NContadorItems = 0
        BarraProg.Value = NContadorItems
        BarraProg.Maximum = DtImagenesSub.Rows.Count
        System.Windows.Forms.Application.DoEvents()
        lbEstado.Text = "Exportando imagenes de subfamilias"
        System.Windows.Forms.Application.DoEvents()
        For Each FilaImagen In DtImagenesSub.Rows
            NFamilia = ExtraeCampo(FilaImagen("NFamilia"), 0, "dd/MM/yy")
            ' The "000" format pads to at least three digits, so 12 becomes "012". A value of 1000
            ' or more keeps all its digits, for example "1234".
            NSubFamilia = CInt(ExtraeCampo(FilaImagen("NSubfamilia"), 0, "dd/MM/yy")).ToString("000")
            Imagen = CargarImagenDesdeArray(FilaImagen("Imagen"))
            Imagen250 = AdaptarTamañoImagenFijo(Imagen, 537, 192)
            Imagen250ImagenAviso = AdaptarTamañoImagenFijo(Imagen, 500, 150)
            Imagen400 = AdaptarTamañoImagenFijo(Imagen, 300, 300)
            Imagen80 = AdaptarTamañoImagenFijo(Imagen, 80, 80)
            Imagen50 = AdaptarTamañoImagenFijo(Imagen, 45, 45)
            ' The shifted family number is followed by the subfamily number in three digits, as
            ' the subfamily's category id. Family 0, subfamily 12 becomes c\1012.jpg.
            GuardarImagenArchivo(Imagen250, PathImagenesPrincipales & "\c\" & NFamilia & NSubFamilia & ".jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen250ImagenAviso, PathImagenesPrincipales & "\c\" & NFamilia & NSubFamilia & "-category.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen400, PathImagenesPrincipales & "\c\" & NFamilia & NSubFamilia & "-large.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen80, PathImagenesPrincipales & "\c\" & NFamilia & NSubFamilia & "-medium.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen50, PathImagenesPrincipales & "\c\" & NFamilia & NSubFamilia & "-small.jpg", Imaging.ImageFormat.Jpeg)
            LiberarImagenes(Imagen, Imagen250, Imagen250ImagenAviso, Imagen400, Imagen80, Imagen50)
            NContadorItems += 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de subfamilia " & BarraProg.Value & " de " & DtImagenesSub.Rows.Count
            System.Windows.Forms.Application.DoEvents()
        Next

        ' Brand numbers are not shifted. Brand 7 is written as m\7.jpg and its variants.
        ConsultaSQL("Select  ImagenesMarcas.NMarca as NMarca, Imagen from ImagenesMarcas ORDER BY NMarca ", DtImagenesMarca, -1)
        NContadorItems = 0
        BarraProg.Value = NContadorItems
        BarraProg.Maximum = DtImagenesMarca.Rows.Count
        System.Windows.Forms.Application.DoEvents()
        lbEstado.Text = "Exportando imagenes de marcas"
        System.Windows.Forms.Application.DoEvents()
        If Not Directory.Exists(PathImagenesPrincipales & "\m") Then
            Try
                Directory.CreateDirectory(PathImagenesPrincipales & "\m")
            Catch ex As Exception

            End Try
        End If
        For Each FilaImagen In DtImagenesMarca.Rows
            ' A null NMarca gives 0, so m\0.jpg.
            NMarca = ExtraeCampo(FilaImagen("NMarca"), 0, "dd/MM/yy")
            Imagen = CargarImagenDesdeArray(FilaImagen("Imagen"))
            Imagen250 = AdaptarTamañoImagenFijo(Imagen, 537, 192)
            Imagen250ImagenAviso = AdaptarTamañoImagenFijo(Imagen, 500, 150)
            Imagen400 = AdaptarTamañoImagenFijo(Imagen, 300, 300)
            Imagen80 = AdaptarTamañoImagenFijo(Imagen, 80, 80)
            Imagen50 = AdaptarTamañoImagenFijo(Imagen, 45, 45)
            GuardarImagenArchivo(Imagen250, PathImagenesPrincipales & "\m\" & NMarca & ".jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen250ImagenAviso, PathImagenesPrincipales & "\m\" & NMarca & "-category.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen400, PathImagenesPrincipales & "\m\" & NMarca & "-large.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen80, PathImagenesPrincipales & "\m\" & NMarca & "-medium.jpg", Imaging.ImageFormat.Jpeg)
            GuardarImagenArchivo(Imagen50, PathImagenesPrincipales & "\m\" & NMarca & "-small.jpg", Imaging.ImageFormat.Jpeg)
            LiberarImagenes(Imagen, Imagen250, Imagen250ImagenAviso, Imagen400, Imagen80, Imagen50)
            NContadorItems += 1
            BarraProg.Value = NContadorItems
            lbEstado.Text = "Exportando imagen de marca " & BarraProg.Value & " de " & DtImagenesMarca.Rows.Count
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Clears the last brand progress text once all three loops are done.
        lbEstado.Text = ""
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens the web orders dialog modally, with this form as its owner.
    ''' </summary>
    Private Sub btnImportarVentas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarVentas.Click
        Dim dlgPedidosWeb As New dlgPedidos
        dlgPedidosWeb.Owner = Me
        dlgPedidosWeb.ShowDialog()
    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        ' The path is persisted only when the user confirms a folder. Cancelling leaves lblRuta
        ' unchanged.
        If AbrirCarpeta.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            lblRuta.Text = AbrirCarpeta.SelectedPath
            GuardarRegistro()
        End If
    End Sub

    ''' <summary>
    ''' Clears the RutaImagenes table before adding the row, so exactly one path is stored each time
    ''' Guardar runs.
    ''' </summary>
    Private Sub GuardarRegistro()
        Dim DatLocales As New clsDatosLocales
        DatLocales.DatosLocales.RutaImagenes.Rows.Clear()
        DatLocales.DatosLocales.RutaImagenes.AddRutaImagenesRow(lblRuta.Text)
        DatLocales.Guardar()
    End Sub

    ''' <summary>
    ''' Accepts any number of images and skips Nothing entries, so callers can pass bitmaps that
    ''' were never assigned.
    ''' </summary>
    Private Sub LiberarImagenes(ByVal ParamArray Imagenes() As System.Drawing.Image)
        For Each Img As System.Drawing.Image In Imagenes
            If Img IsNot Nothing Then Img.Dispose()
        Next
    End Sub

End Class
