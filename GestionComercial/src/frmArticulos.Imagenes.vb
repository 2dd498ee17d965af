' Manages the pictures and attached documents shown on the article form, keeping both in list
' views whose items carry their binary content in Tag. The image handlers add, edit, bulk-import
' and delete ListViewItems grouped by section name. Each item holds a section code, a caption, an
' SI/NO main-image flag and a print number, with the Image stored in Tag. Every change ends with
' cargaImgSecciones, which rebuilds the thumbnail ImageList from the items so that keys and
' indexes match the current codes. Double-click previews an image, and VerDocumento opens a
' document row's bytes in an external program and reads them back afterwards.
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloSql
Imports System.Drawing.Imaging
Imports System.IO
Imports CrystalDecisions.Shared
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the add-image dialog for the current article and, if it is confirmed, appends one
    ''' ListViewItem to the group named by the chosen section, creating that group when none
    ''' matches.
    ''' </summary>
    Private Sub btnAnyadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnyadir.Click
        Dim dlg As New dlgAñadirImagen
        dlg.Owner = Me
        dlg.NArticulo = lbNArticulo.Text
        dlg.Seccion = ""
        dlg.Pie = ""
        dlg.ShowDialog()
        If dlg.Ok = True Then
            Me.Imagen = dlg.Imagen1
            Dim Seccion As String = dlg.Seccion
            Dim Cod As String
            ' The code from codigoSeccion for the section becomes the item's first column and part
            ' of its thumbnail key.
            Cod = codigoSeccion(dlg.Seccion)
            Dim Pie As String = dlg.Pie
            Dim pasado As Boolean = False


            ' Only one image may be marked main: when the new one is main, every existing "SI"
            ' flag is reset to "NO" before the item is added.
            If dlg.imgPrincipal = True Then
                For i = 0 To Me.listaImagenes.Items.Count - 1
                    If listaImagenes.Items.Item(i).SubItems.Item(2).Text = "SI" Then
                        Me.listaImagenes.Items.Item(i).SubItems.Item(2).Text = "NO"
                    End If
                Next
            End If


            ' Section names are compared upper-cased and trimmed, so "frontal " joins an existing
            ' "Frontal" group.
            If Me.listaImagenes.Groups.Count > 0 Then
                For i = 0 To Me.listaImagenes.Groups.Count - 1
                    If Me.listaImagenes.Groups(i).Name.ToUpper.Trim = Seccion.ToUpper.Trim Then
                        Dim lstItem As ListViewItem
                        lstItem = listaImagenes.Items.Add(Cod)
                        lstItem.SubItems.Add(Pie)
                        lstItem.SubItems.Add(IIf(dlg.imgPrincipal = True, "SI", "NO"))
                        ' The fourth column takes the first two characters of the print selection,
                        ' passed through TextoNumerico.
                        lstItem.SubItems.Add(TextoNumerico(Mid(dlg.cbImpresion.Text, 1, 2), "0", -1, False))
                        ' Looking the group up by its own Name gives back the same group that
                        ' matched at index i.
                        lstItem.Group = Me.listaImagenes.Groups(Me.listaImagenes.Groups(i).Name)
                        lstItem.Tag = Me.Imagen
                        lstItem = Nothing
                        pasado = True
                        Exit For
                    End If
                Next


                ' No existing group matched, so one is created with the section as both key and
                ' header text, and the item is assigned to it by that key.
                If pasado = False Then
                    Me.listaImagenes.Groups.Add(Seccion, Seccion)
                    Me.imgSecciones.Images.Add(Me.lbNArticulo.Text & "_" & Seccion.ToUpper & "_" & Cod, Me.Imagen)
                    Dim lstItem As ListViewItem
                    lstItem = listaImagenes.Items.Add(Cod)
                    lstItem.SubItems.Add(Pie)
                    lstItem.SubItems.Add(IIf(dlg.imgPrincipal = True, "SI", "NO"))
                    lstItem.SubItems.Add(TextoNumerico(Mid(dlg.cbImpresion.Text, 1, 2), "0", -1, False))
                    lstItem.Group = Me.listaImagenes.Groups(Seccion)
                    lstItem.Tag = Me.Imagen

                    lstItem = Nothing
                End If


            Else
                Me.listaImagenes.Groups.Add(Seccion, Seccion)
                Me.imgSecciones.Images.Add(Me.lbNArticulo.Text & "_" & Seccion.ToUpper & "_" & Cod, Me.Imagen)
                Dim lstItem As ListViewItem
                lstItem = listaImagenes.Items.Add(Cod)
                lstItem.SubItems.Add(Pie)
                lstItem.SubItems.Add(IIf(dlg.imgPrincipal = True, "SI", "NO"))
                lstItem.SubItems.Add(TextoNumerico(Mid(dlg.cbImpresion.Text, 1, 2), "0", -1, False))
                lstItem.Group = Me.listaImagenes.Groups(Seccion)
                lstItem.Tag = Me.Imagen

                lstItem = Nothing
            End If
            ' Thumbnail indexes are rebuilt from all items, so the new item gets its picture
            ' whatever branch added it.
            cargaImgSecciones()

        End If


    End Sub

    ''' <summary>
    ''' Removes the single selected image and renumbers the rest of its section so their codes stay
    ''' consecutive from "01".
    ''' </summary>
    Private Sub btnEliminarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarImagen.Click

        If Me.listaImagenes.SelectedItems.Count = 1 Then
            ' Because exactly one item is selected, this loop runs once; the group and code are
            ' read before Remove, since the item leaves SelectedItems afterwards.
            For i = 0 To Me.listaImagenes.SelectedItems.Count - 1
                Dim Cod, Seccion As String
                Seccion = Me.listaImagenes.SelectedItems(i).Group.Name
                Cod = Me.listaImagenes.SelectedItems(i).SubItems(0).Text
                Me.listaImagenes.SelectedItems.Item(i).Remove()

                For x = 0 To Me.listaImagenes.Groups.Count - 1
                    If Me.listaImagenes.Groups(x).Name.ToUpper = Seccion.ToUpper Then

                        ' Codes follow the group's item order, so deleting "02" from 01, 02, 03
                        ' leaves 01 and 02, where the former "03" becomes "02".
                        For y = 0 To Me.listaImagenes.Groups(x).Items.Count - 1
                            Me.listaImagenes.Groups(x).Items(y).SubItems(0).Text = Format(y + 1, "00")
                        Next
                    End If
                Next
            Next
            ' Thumbnail keys include the codes, so the ImageList must be rebuilt after
            ' renumbering.
            cargaImgSecciones()

            ' Groups are dropped only once no items remain at all; a section emptied while others
            ' still have items keeps its group.
            If Me.listaImagenes.Items.Count = 0 Then
                Me.listaImagenes.Groups.Clear()
            End If
        Else
            MsgBox("Debe escojer una sola imagen para poder eliminarla")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds imgSecciones from scratch, adding each item's Tag image under the key
    ''' article_SECTION_code and pointing the item's ImageIndex at it. For example, article "123",
    ''' group "Frontal" and code "02" give the key "123_FRONTAL_02". Any handler that changes codes,
    ''' groups or images must call this afterwards.
    ''' </summary>
    Private Sub cargaImgSecciones()
        Me.imgSecciones.Images.Clear()

        For x = 0 To Me.listaImagenes.Groups.Count - 1

            For y = 0 To Me.listaImagenes.Groups(x).Items.Count - 1
                Dim img As Image
                img = Me.listaImagenes.Groups(x).Items(y).Tag
                Me.imgSecciones.Images.Add(Me.lbNArticulo.Text & "_" & Me.listaImagenes.Groups(x).Name.ToUpper & "_" & Me.listaImagenes.Groups(x).Items(y).SubItems(0).Text, img)
                Me.listaImagenes.Groups(x).Items(y).ImageIndex = Me.imgSecciones.Images.IndexOfKey(Me.lbNArticulo.Text & "_" & Me.listaImagenes.Groups(x).Name.ToUpper & "_" & Me.listaImagenes.Groups(x).Items(y).SubItems(0).Text)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Previews the selected image: on the "Windows XP" result it opens the system picture viewer
    ''' on a temporary JPEG, otherwise it shows the image through the print dialog's report viewer.
    ''' </summary>
    Private Sub listaImagenes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listaImagenes.DoubleClick

        If GetVersion() = "Windows XP" Then
            ' A fixed temporary file name is overwritten on each preview.
            Dim archivo As String = Path.GetTempPath() & "tempIGimage.jpg"
            Dim memStream As New MemoryStream
            Dim ImagenSeleccionada As Drawing.Image
            ImagenSeleccionada = Me.listaImagenes.SelectedItems(0).Tag
            ImagenSeleccionada.Save(memStream, Drawing.Imaging.ImageFormat.Jpeg)
            ' VB array bounds are inclusive, so an upper bound of Length - 1 gives a buffer of
            ' exactly Length bytes for the encoded JPEG.
            Dim imagenByte(CInt(memStream.Length - 1)) As Byte
            memStream.Position = 0

            memStream.Read(imagenByte, 0, CInt(memStream.Length))
            Dim fs As FileStream = New FileStream(archivo, FileMode.Create)
            fs.Write(imagenByte, 0, Convert.ToInt32(imagenByte.Length))
            fs.Close()
            Dim CarpetaSistema As Object = Environ("SystemRoot")
            Dim comando As String
            ' Builds a rundll32 call to shimgvw.dll's ImageView_Fullscreen with the temp file path
            ' under %SystemRoot%\system32.
            comando = "rundll32.exe " & CarpetaSistema & "\system32\shimgvw.dll,ImageView_Fullscreen " & archivo
            Shell(comando, AppWinStyle.NormalFocus)
        Else
            ' The JPEG bytes become one row of the Imagenes table, which feeds the Imagenes report
            ' displayed by dlgImprimir.
            Dim DatosImpresion As New DataSetImp
            Dim Imagen As Drawing.Image
            Dim memStream As New MemoryStream
            Imagen = Me.listaImagenes.SelectedItems(0).Tag
            Imagen.Save(memStream, Drawing.Imaging.ImageFormat.Jpeg)
            Dim imagenByte(CInt(memStream.Length - 1)) As Byte
            memStream.Position = 0
            memStream.Read(imagenByte, 0, CInt(memStream.Length))
            DatosImpresion.Imagenes.AddImagenesRow(imagenByte, "", "")
            Dim dlg As New dlgImprimir
            dlg.Owner = Me
            Dim Informe As New Imagenes
            Informe.SetDataSource(DatosImpresion)
            dlg.Impresora.ReportSource = Informe
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Maps Environment.OSVersion to a readable Windows name. NT major 5 with minor 0 gives
    ''' "Windows 2000", and any other minor gives "Windows XP". Combinations not listed, such as
    ''' major 6, drop out of the inner Select and return Nothing, so the double-click handler then
    ''' takes the report path.
    ''' </summary>
    Function GetVersion() As String
        Dim os As OperatingSystem = Environment.OSVersion
        Select Case os.Platform
            Case System.PlatformID.Win32Windows
                Select Case os.Version.Minor
                    Case 0
                        Return "Windows 95"
                    Case 10
                        If os.Version.Revision.ToString = "2222A" Then
                            Return "Windows 98 Second Edition"
                        Else
                            Return "Windows 98"
                        End If
                    Case 90
                        Return "Windows Me"
                End Select
            Case System.PlatformID.Win32NT
                Select Case os.Version.Major
                    Case 3
                        Return "Windows NT 3.51"
                    Case 4
                        Return "Windows NT 4.0"
                    Case 5
                        If os.Version.Minor = 0 Then
                            Return "Windows 2000"
                        Else
                            Return "Windows XP"
                        End If
                End Select
            Case Else
                Return "S.O no conocido"
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Edits the single selected image through the add-image dialog, which is prefilled from the
    ''' item's columns and Tag.
    ''' </summary>
    Private Sub btnModificarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarImagen.Click

        If Me.listaImagenes.SelectedItems.Count = 1 Then
            Dim NSeccion, Seccion, Pie As String
            Dim dlg As New dlgAñadirImagen
            Dim pasado As Boolean = False
            'saco los datos de la imagen del grid y los paso al formulario
            Seccion = Me.listaImagenes.SelectedItems(0).Group.Name
            NSeccion = Me.listaImagenes.SelectedItems(0).SubItems(0).Text
            Pie = Me.listaImagenes.SelectedItems(0).SubItems(1).Text
            ' The main flag is rebuilt from the stored "SI"/"NO" text of the third column.
            dlg.imgPrincipal = IIf(Me.listaImagenes.SelectedItems(0).SubItems(2).Text = "SI", True, False)
            Dim NumImg As String = Format(Me.listaImagenes.SelectedItems(0).Index, "00")
            dlg.Owner = Me
            dlg.NArticulo = lbNArticulo.Text
            dlg.Seccion = Seccion
            dlg.NSeccion = NSeccion
            dlg.Imagen1 = Me.listaImagenes.SelectedItems(0).Tag
            dlg.Pie = Pie
            dlg.NumImpresion = Me.listaImagenes.SelectedItems(0).SubItems(3).Text
            dlg.ShowDialog()
            If dlg.Ok = True Then

                ' Same rule as when adding: confirming a main image clears every other "SI",
                ' including the edited item's own flag before it is rewritten.
                If dlg.imgPrincipal = True Then
                    For i = 0 To Me.listaImagenes.Items.Count - 1
                        If listaImagenes.Items.Item(i).SubItems.Item(2).Text = "SI" Then
                            Me.listaImagenes.Items.Item(i).SubItems.Item(2).Text = "NO"
                        End If
                    Next
                End If

                Me.Imagen = dlg.Imagen1
                Pie = dlg.Pie
                ' If the section is unchanged, the item is updated in place and keeps its code
                ' NSeccion; otherwise it is removed and re-added under the new section with a
                ' fresh code.
                If dlg.Seccion.ToUpper.Trim = Seccion.ToUpper.Trim Then
                    Me.listaImagenes.SelectedItems(0).SubItems(0).Text = NSeccion
                    Me.listaImagenes.SelectedItems(0).SubItems(1).Text = dlg.Pie
                    Me.listaImagenes.SelectedItems(0).SubItems(2).Text = IIf(dlg.imgPrincipal = True, "SI", "NO")
                    Me.listaImagenes.SelectedItems(0).SubItems(3).Text = TextoNumerico(Mid(dlg.cbImpresion.Text, 1, 2), "0", -1, False)
                    Me.listaImagenes.SelectedItems(0).Tag = dlg.Imagen1
                Else
                    Me.listaImagenes.SelectedItems(0).Remove()
                    Dim Cod As String
                    ' The new section's code is taken after the Remove, so the moved item is no
                    ' longer in the list when it is computed.
                    Cod = codigoSeccion(dlg.Seccion)


                    For i = 0 To Me.listaImagenes.Groups.Count - 1
                        If Me.listaImagenes.Groups(i).Name.ToUpper.Trim = dlg.Seccion.ToUpper.Trim Then
                            Dim lstItem As ListViewItem
                            lstItem = listaImagenes.Items.Add(Cod)
                            lstItem.SubItems.Add(Pie)
                            lstItem.SubItems.Add(IIf(dlg.imgPrincipal = True, "SI", "NO"))
                            lstItem.SubItems.Add(TextoNumerico(Mid(dlg.cbImpresion.Text, 1, 2), "0", -1, False))
                            lstItem.Group = Me.listaImagenes.Groups(Me.listaImagenes.Groups(i).Name)
                            lstItem.Tag = Me.Imagen
                            lstItem = Nothing
                            pasado = True
                            Exit For
                        End If
                    Next


                    ' No group matches the new section, so one is created, keyed and titled by the
                    ' section text.
                    If pasado = False Then
                        Me.listaImagenes.Groups.Add(dlg.Seccion, dlg.Seccion)
                        Dim lstItem As ListViewItem
                        lstItem = listaImagenes.Items.Add(Cod)
                        lstItem.SubItems.Add(Pie)
                        lstItem.SubItems.Add(IIf(dlg.imgPrincipal = True, "SI", "NO"))
                        lstItem.SubItems.Add(TextoNumerico(Mid(dlg.cbImpresion.Text, 1, 2), "0", -1, False))
                        lstItem.Group = Me.listaImagenes.Groups(dlg.Seccion)
                        lstItem.Tag = Me.Imagen
                        lstItem = Nothing
                    End If

                End If
                cargaImgSecciones()
            End If
        Else
            MsgBox("Debe escoger una sola imagen para poder modificarla", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Imports several images from a chosen folder: dlgAñadirVarias lists the files, and each
    ''' checked row whose path in cell 3 exists is added like a single image.
    ''' </summary>
    Private Sub btnImportarVarias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarVarias.Click

        Me.AbrirVarias.ShowDialog()
        If System.IO.Directory.Exists(Me.AbrirVarias.SelectedPath) Then
            Dim dlg As New dlgAñadirVarias
            dlg.Owner = Me
            dlg.ruta = Me.AbrirVarias.SelectedPath
            dlg.ShowDialog()
            If dlg.ok = True Then
                For Each fila As DataGridViewRow In dlg.Lista.Rows
                    ' Cell 0 is the selection tick. Rows that are unticked or whose file no longer
                    ' exists are skipped silently.
                    If fila.Cells(0).Value = True Then
                        If File.Exists(fila.Cells(3).Value) Then


                            Dim Cod, Seccion, Pie As String
                            ' The row's Tag supplies the image. Cell 4 holds the section and cell
                            ' 5 the caption.
                            Me.Imagen = fila.Tag
                            Seccion = fila.Cells(4).Value
                            Cod = codigoSeccion(Seccion)


                            Pie = fila.Cells(5).Value
                            Dim pasado As Boolean = False


                            ' Cell 7 decides whether existing "SI" flags are cleared, while cell 6
                            ' supplies the new item's own SI/NO flag.
                            If fila.Cells(7).Value Then
                                For i = 0 To Me.listaImagenes.Items.Count - 1
                                    If listaImagenes.Items.Item(i).SubItems.Item(2).Text = "SI" Then
                                        Me.listaImagenes.Items.Item(i).SubItems.Item(2).Text = "NO"
                                    End If
                                Next
                            End If

                            If Me.listaImagenes.Groups.Count > 0 Then
                                For i = 0 To Me.listaImagenes.Groups.Count - 1
                                    If Me.listaImagenes.Groups(i).Name.ToUpper.Trim = Seccion.ToUpper.Trim Then
                                        Dim lstItem As ListViewItem
                                        lstItem = listaImagenes.Items.Add(Cod)
                                        lstItem.SubItems.Add(Pie)
                                        lstItem.SubItems.Add(IIf(fila.Cells(6).Value, "SI", "NO"))
                                        ' Imported images always start with print number "0".
                                        lstItem.SubItems.Add("0")
                                        lstItem.Group = Me.listaImagenes.Groups(Me.listaImagenes.Groups(i).Name)
                                        lstItem.Tag = Me.Imagen
                                        lstItem = Nothing
                                        pasado = True
                                        Exit For

                                    End If
                                Next


                                If pasado = False Then
                                    Me.listaImagenes.Groups.Add(Seccion, Seccion)
                                    Me.imgSecciones.Images.Add(Me.lbNArticulo.Text & "_" & Seccion.ToUpper & "_" & Cod, Me.Imagen)
                                    Dim lstItem As ListViewItem
                                    lstItem = listaImagenes.Items.Add(Cod)
                                    lstItem.SubItems.Add(Pie)
                                    lstItem.SubItems.Add(IIf(fila.Cells(6).Value, "SI", "NO"))
                                    lstItem.SubItems.Add("0")
                                    lstItem.Group = Me.listaImagenes.Groups(Seccion)
                                    lstItem.Tag = Me.Imagen

                                    lstItem = Nothing
                                End If


                            Else
                                Me.listaImagenes.Groups.Add(Seccion, Seccion)
                                Me.imgSecciones.Images.Add(Me.lbNArticulo.Text & "_" & Seccion.ToUpper & "_" & Cod, Me.Imagen)
                                Dim lstItem As ListViewItem
                                lstItem = listaImagenes.Items.Add(Cod)
                                lstItem.SubItems.Add(Pie)
                                lstItem.SubItems.Add(IIf(fila.Cells(6).Value, "SI", "NO"))
                                lstItem.SubItems.Add("0")
                                lstItem.Group = Me.listaImagenes.Groups(Seccion)
                                lstItem.Tag = Me.Imagen

                                lstItem = Nothing
                            End If
                        End If
                    End If
                Next

                ' Thumbnails are rebuilt once after all rows, not per row.
                cargaImgSecciones()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the path box and its Tag before showing the open-file dialog, so no previous
    ''' selection is left in either.
    ''' </summary>
    Private Sub btnBuscarDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarDocumento.Click
        txtPathDocumento.Text = ""
        txtPathDocumento.Tag = ""
        AbrirDocumento.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens the selected document row in the program associated with its file name, keeping this
    ''' form and Principal disabled until that program exits, then stores the possibly edited file
    ''' back into the row.
    ''' </summary>
    Private Sub VerDocumento(ByVal NDocumento As String)


        If TablaDocumentacion.SelectedItems.Count > 0 Then
            Dim BinDoc() As Byte
            Dim Proceso As System.Diagnostics.Process
            ' Column 1 holds the file name used for the temporary copy, so two documents with the
            ' same name share one temp file.
            Dim Nombre As String = TablaDocumentacion.SelectedItems(0).SubItems(1).Text
            Try
                System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath)
                ' The row's Tag must hold the document's bytes; GetLength(0) below writes all of
                ' them.
                BinDoc = TablaDocumentacion.SelectedItems(0).Tag

                Dim archivo As New FileStream(System.IO.Path.GetTempPath & Nombre, FileMode.Create)
                archivo.Write(BinDoc, 0, BinDoc.GetLength(0))
                archivo.Close()

                Dim PInfo As New ProcessStartInfo(System.IO.Path.GetTempPath & Nombre)
                PInfo.UseShellExecute = True
                Proceso = Process.Start(PInfo)
                Application.DoEvents()
                ' Messages keep being pumped while the external process runs so the UI repaints,
                ' and both forms stay disabled to block further input.
                While Not Proceso.HasExited
                    Application.DoEvents()
                    Me.Enabled = False
                    Principal.Enabled = False
                End While
                Me.Enabled = True
                Principal.Enabled = True
                ' Reading the temp file back into Tag keeps any changes saved in the external
                ' program.
                If File.Exists(System.IO.Path.GetTempPath & Nombre) Then
                    Dim archivo0 As New FileStream(System.IO.Path.GetTempPath & Nombre, FileMode.Open)
                    Dim bins(archivo0.Length() - 1) As Byte
                    archivo0.Read(bins, 0, archivo0.Length())
                    TablaDocumentacion.SelectedItems(0).Tag = bins
                    archivo0.Close()
                End If
                Me.Activate()
            Catch ex As Exception
                MsgBox("Error abriendo archivo" & vbNewLine & "Error: " & ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next document code as the row count plus one, padded to at least two digits.
    ''' For example, 3 rows give "04" and 99 rows give "100".
    ''' </summary>
    Private Function AsignaCodigoDocumento() As String
        Return Format(TablaDocumentacion.Items.Count + 1, "00")
    End Function

End Class
