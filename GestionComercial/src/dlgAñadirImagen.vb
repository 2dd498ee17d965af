Imports System.ComponentModel
Public Class dlgAñadirImagen
    ''' <summary>
    ''' Public fields carry data in both directions: the caller fills them before showing the
    ''' dialog, and reads Seccion, Pie, imgPrincipal, Imagen1 and ImagenPeq back after it closes.
    ''' </summary>
    Public NArticulo, NSeccion, Seccion, NumImpresion, Pie As String, mostrarEnWeb, imgPrincipal As Boolean
    Public Imagen1, ImagenPeq As Image
    ''' <summary>
    ''' Ok turns True only after a successful Aceptar. modificando is set on Load when the caller
    ''' supplied an image beforehand.
    ''' </summary>
    Public Ok, modificando As Boolean

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape goes through btnCancelar, so closing by keyboard also leaves Ok False.
    ''' </summary>
    Private Sub dlgAñadirImagen_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        Abrir.ShowDialog()

    End Sub

    ''' <summary>
    ''' FileOk fires only when the user accepts a file, so the preview is rebuilt just for a real
    ''' selection.
    ''' </summary>
    Private Sub Abrir_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Abrir.FileOk
        txtArchivo.Text = Abrir.FileName
        cargarImagen()
    End Sub

    ''' <summary>
    ''' Returns the next two-digit sequence number for a section of this article: "01" when the
    ''' article has no images in that section, otherwise the stored maximum plus one (a maximum of
    ''' 07 gives "08"). Quotes are doubled so names containing apostrophes stay inside the SQL
    ''' literals.
    ''' </summary>
    Private Function CodigoSeccion(ByVal nomSeccion As String) As String
        Dim ds As New DataSet, row As DataRow
        ConsultaSQL("Select Max(NSeccion) from  Imagenes where NArticulo='" & Replace(NArticulo, "'", "''") & "' and Seccion='" & Replace(nomSeccion, "'", "''") & "'", ds)
        For Each row In ds.Tables(0).Rows
            If IsDBNull(row.Item(0)) Then
                CodigoSeccion = "01"
            Else
                CodigoSeccion = Format(ExtraeCampo(row.Item(0), "01", "dd/MM/yy") + 1, "00")
            End If
        Next
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' When editing, Imagen1 already holds the existing picture, so choosing a new file is
        ' optional.
        If (txtArchivo.Text = "" And modificando = False) Then
            MsgBox("Debe escoger una imagen", MsgBoxStyle.Exclamation)
            txtSeccion.Focus()
        Else
            Seccion = txtSeccion.Text
            Pie = txtPie.Text
            imgPrincipal = chImagenPrincipal.Checked
            ' ReduceImagen replaces Imagen1 with a resized copy and builds the thumbnail. On
            ' failure it sets Imagen1 to Nothing, so the dialog stays open with Ok False.
            ReduceImagen(Imagen1)
            If Imagen1 Is Nothing Then Exit Sub
            Ok = True
            Me.Close()
        End If
    End Sub

    Private Sub cargarImagen()
        If Abrir.FileName <> "" Then
            Try
                Imagen1 = Image.FromFile(Abrir.FileName)
                Dim factor As Single
                ' The smaller of the two ratios is used so the whole picture fits the preview with
                ' its proportions kept. For example, a 200x150 preview and an 800x400 image give
                ' ratios 0.375 and 0.25, so the preview bitmap is 200x100.
                If (vista.Height / Imagen1.Height < vista.Width / Imagen1.Width) Then factor = Single.Parse(vista.Height / Imagen1.Height) Else factor = Single.Parse(vista.Width / Imagen1.Width)
                Dim img As New Bitmap(Imagen1)
                Dim bmp As New Bitmap(CInt(img.Width * factor), CInt(img.Height * factor))
                Dim g1 As Graphics = Graphics.FromImage(bmp)
                g1.DrawImage(img, 0, 0, bmp.Width + 1, bmp.Height + 1)
                g1.Dispose()
                img.Dispose()
                vista.Image = bmp
                vista.Show()
            Catch ex As Exception
                MsgBox("Error cargando la imagen seleccionada." & vbNewLine & _
                "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
                vista.Image = Nothing
                Imagen1 = Nothing
            End Try
            ' Clearing FileName makes the guard above skip any later call until a new file is
            ' chosen.
            Abrir.FileName = ""
        End If
    End Sub
    ''' <summary>
    ''' Shrinks the image to fit inside 800x600, keeping its proportions, only when it is larger
    ''' than that. For example, 1600x900 gives 800/1600 = 0.5, which is less than 600/900, so the
    ''' result is 800x450. When both ratios are equal, the result is set to exactly 800x600.
    ''' </summary>
    Private Sub ReduceImagen(ByVal img As Image)
        Try
            Dim bmpImg As New Bitmap(img)
            Dim bmp As Bitmap, bmpPeq As Bitmap
            Dim Ancho As Integer = bmpImg.Width
            Dim Alto As Integer = bmpImg.Height
            Dim betha As Double

            If Ancho > 0 And Alto > 0 Then
                If 800 / Ancho < 600 / Alto Then
                    If (800 / Ancho < 1) Then
                        betha = (800 / Ancho)
                        Ancho = 800
                        ' Assigning the Double product to an Integer rounds to the nearest whole
                        ' pixel.
                        Alto = Alto * betha
                    End If
                ElseIf 800 / Ancho > 600 / Alto Then
                    If (600 / Alto < 1) Then
                        betha = (600 / Alto)
                        Alto = 600
                        Ancho = Ancho * betha
                    End If
                Else
                    Alto = 600
                    Ancho = 800
                End If
            End If
            bmp = New Bitmap(Ancho, Alto)

            Dim g As Graphics = Graphics.FromImage(bmp)


            g.DrawImage(bmpImg, 0, 0, bmp.Width + 1, bmp.Height + 1)
            g.Dispose()
            bmpPeq = New Bitmap(img)
            bmpPeq.Dispose()
            ' The thumbnail is always 100x75 and is stretched to that size whatever the source
            ' proportions are.
            bmpPeq = New Bitmap(100, 75)
            Dim g1 As Graphics = Graphics.FromImage(bmpPeq)
            g1.DrawImage(bmpImg, 0, 0, bmpPeq.Width + 1, bmpPeq.Height + 1)
            g1.Dispose()
            bmpImg.Dispose()
            ImagenPeq = bmpPeq
            Imagen1 = bmp

        Catch ex As Exception
            MsgBox("Error cargando la imagen seleccionada." & vbNewLine & _
                   "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            Imagen1 = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' If the caller supplies Imagen1, the dialog opens in edit mode: the section is locked and the
    ''' print option comes from NumImpresion.
    ''' </summary>
    Private Sub dlgAñadirImagen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSeccion.Text = Seccion
        txtPie.Text = Pie
        If IsNothing(Imagen1) = False Then
            vista.Image = Imagen1
            modificando = True
            txtSeccion.ReadOnly = True
            cbImpresion.SelectedIndex = NumImpresion
        Else
            cbImpresion.SelectedValue = 1
        End If

        chImagenPrincipal.Checked = imgPrincipal

    End Sub
End Class
