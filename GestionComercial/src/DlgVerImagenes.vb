' Shows every stored image for one article in a dialog, with a large preview plus a thumbnail
' list. On load, rows are read from the imagenes table into ListaImagenes, and each entry is
' numbered by its position. Those numbers then key the thumbnails in imgSecciones and Tabla. Next
' and previous buttons and list selection move ImagenActual and keep the preview and list in step.
' Double-clicking the preview opens it outside the program as a temporary JPEG.
Imports System.Drawing.Imaging
Imports System.IO

Public Class dlgVerImagenes

    ''' <summary>
    ''' Holds struImagen values in query order, so an entry's NImagen always equals its index here.
    ''' </summary>
    Private ListaImagenes As New ArrayList
    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load builds the query from it.
    ''' </summary>
    Public NArticulo As Integer
    Private ImagenActual As Integer

    Private Structure struImagen
        Dim NImagen As Integer
        Dim Photo As Image
    End Structure

    ''' <summary>
    ''' Load must call this before CargarImagenesTabla, since that method only walks the list built
    ''' here.
    ''' </summary>
    Private Sub CargarListaImagenes()
        Dim dtImagenes As New DataTable
        Dim rwImagen As DataRow
        Dim imgImage As struImagen
        Dim NumeroImagen As Integer = 0

        ConsultaSQL("Select * from imagenes where narticulo='" & NArticulo & "' order by Seccion,Nseccion", dtImagenes, -1)

        For Each rwImagen In dtImagenes.Rows
            imgImage = New struImagen
            Dim arrImage() As Byte = Nothing

            ' A null Imagen column is replaced by ImagenEnBlanco(), so every row still adds an
            ' entry and the numbering stays one-to-one with rows.
            arrImage = IIf(IsDBNull(rwImagen.Item("Imagen")), ImagenEnBlanco(), rwImagen.Item("Imagen"))

            ' The stream is left open because an image made with Image.FromStream needs its source
            ' stream for as long as the image is used.
            Dim objStream As New MemoryStream(arrImage)
            imgImage.Photo = Image.FromStream(objStream)
            imgImage.NImagen = NumeroImagen
            NumeroImagen += 1
            ListaImagenes.Add(imgImage)
        Next
        ' With no rows, nothing is previewed and ImagenActual keeps its default of 0.
        If ListaImagenes.Count > 0 Then
            Me.Imagen.Image = ListaImagenes(0).Photo
            Me.Imagen.Refresh()
            ImagenActual = 0
        End If
    End Sub

    Private Sub CargarImagenesTabla()
        Dim imgImagen As struImagen
        For Each imgImagen In ListaImagenes
            ' NImagen is used both as the ImageList key and as the item text, so IndexOfKey below
            ' finds the matching thumbnail.
            imgSecciones.Images.Add(imgImagen.NImagen, imgImagen.Photo)
            Dim li As ListViewItem
            li = Tabla.Items.Add(imgImagen.NImagen)
            li.ImageIndex = imgSecciones.Images.IndexOfKey(imgImagen.NImagen)
            li.Tag = ExtraeCampo(imgImagen.NImagen, "", "dd/MM/yy")
            li = Nothing
        Next
    End Sub

    Private Sub dlgVerImagenes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub dlgVerImagenes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarListaImagenes()
        CargarImagenesTabla()
    End Sub

    ''' <summary>
    ''' Wraps around at the end. For example, with 3 images and ImagenActual 2, the next index
    ''' becomes 0.
    ''' </summary>
    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        If ListaImagenes.Count > 0 Then
            If Not IsNothing(ImagenActual) Then
                If ImagenActual = ListaImagenes.Count - 1 Then
                    ImagenActual = 0
                Else
                    ImagenActual += 1
                End If
                ' Indexing the list directly works because NImagen equals the list position.
                Me.Imagen.Image = ListaImagenes(ImagenActual).Photo
                SeleccionarImagen(ImagenActual)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wraps backwards. With 3 images and ImagenActual 0, the index becomes 2.
    ''' </summary>
    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        If ListaImagenes.Count > 0 Then
            If Not IsNothing(ImagenActual) Then
                If ImagenActual = 0 Then
                    ImagenActual = ListaImagenes.Count - 1
                Else
                    ImagenActual -= 1
                End If
                Me.Imagen.Image = ListaImagenes(ImagenActual).Photo
                SeleccionarImagen(ImagenActual)
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Clearing the selection also raises this event with nothing selected, and this check
        ' skips that case.
        If Tabla.SelectedItems.Count > 0 Then
            BuscarImagenArray(Tabla.SelectedItems(0).Tag)
        End If
    End Sub

    Private Sub BuscarImagenArray(ByVal NumImagen As Integer)
        Dim imgImagen As struImagen
        For Each imgImagen In ListaImagenes
            If imgImagen.NImagen = NumImagen Then
                Me.Imagen.Image = imgImagen.Photo
                ' Setting ImagenActual from NImagen keeps the next and previous buttons continuing
                ' from the image picked in the list.
                ImagenActual = imgImagen.NImagen
            End If
        Next
    End Sub

    Private Sub SeleccionarImagen(ByVal numImagen As Integer)
        Dim li As ListViewItem

        ' All items are deselected first, so only the matched item ends up selected.
        For Each li In Me.Tabla.Items
            Me.Tabla.Items(li.Index).Selected = False
        Next

        For Each li In Me.Tabla.Items
            If li.Tag = numImagen Then
                ' Selecting the item raises SelectedIndexChanged, which sets the preview again
                ' through BuscarImagenArray.
                Me.Tabla.Items(li.Index).Selected = True
                Me.Tabla.Items(li.Index).EnsureVisible()
                Me.Tabla.Focus()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Imagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Imagen.Click

    End Sub

    Private Sub Imagen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Imagen.DoubleClick
        If Not IsNothing(Me.Imagen.Image) Then
            ' A fixed name is used, and FileMode.Create overwrites the previous file on each
            ' double-click.
            Dim strNomArchivo As String = System.IO.Path.GetTempPath & "Imagen.jpg"
            Dim mStream As New MemoryStream()
            Dim arrImage() As Byte
            Dim img As Image

            img = Imagen.Image
            ' The image is encoded as JPEG in memory whatever its stored format, then copied into
            ' a byte array for writing.
            img.Save(mStream, Imaging.ImageFormat.Jpeg)

            ReDim arrImage(mStream.Length - 1)
            mStream.Position = 0
            mStream.Read(arrImage, 0, CInt(mStream.Length))

            Dim fsDatos As New FileStream(strNomArchivo, FileMode.Create)
            fsDatos.Write(arrImage, 0, Convert.ToInt32(arrImage.Length))
            fsDatos.Close()

            ' Only the shell launch is guarded. An exception while writing the file is not caught
            ' here.
            Try
                Dim psInfo As New ProcessStartInfo(strNomArchivo)
                ' UseShellExecute lets the system open the file with its default program for the
                ' .jpg extension.
                psInfo.UseShellExecute = True
                Process.Start(psInfo)
            Catch ex As Exception
                MsgBox("Error abriendo archivo" & vbCrLf & "Error: " & ex.Message, MsgBoxStyle.Critical)
            End Try

        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

End Class
