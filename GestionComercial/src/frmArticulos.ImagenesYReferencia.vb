' Loads an article's stored images into the form's grouped list view, looks up a label's Indice
' within a label design, and checks whether each part of the article reference has been filled in.
' CargaImagenes rebuilds the list view's groups and items and the image list together, all keyed
' by the article code in txtCodigo, so the three stay in step. ComprobarReferencia treats the Tag
' of each reference label as the sign that the part was chosen, and asks the user before going on
' without it.
Imports System.IO

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
    Public Imagen As System.Drawing.Image

#End Region

#Region "Funciones y Métodos Privados"
    ''' <summary>
    ''' Looks up Indice for a label name within design NDiseño, doubling single quotes in the name
    ''' so it can sit inside the SQL literal. With no matching row the function reaches End Function
    ''' without a Return, and VB then yields 0.
    ''' </summary>
    Private Function ObtenerIDEtiqueta(ByVal NombreEtiqueta As String, ByVal NDiseño As Integer) As Integer
        Dim dtEtiquetas As DataTable
        dtEtiquetas = New DataTable()
        ConsultaSQL("Select Indice FROM DetalleDiseñoEtiquetas WHERE Nombre='" & Replace(NombreEtiqueta, "'", "''") & "' AND NDiseño='" & NDiseño & "'", dtEtiquetas, -1)

        If dtEtiquetas.Rows.Count > 0 Then

            ' Only the first row is read, so duplicate names in the same design resolve to
            ' whichever row the query returns first.
            Return CInt(ExtraeCampo(dtEtiquetas.Rows(0)("Indice"), "", "dd/MM/yy"))

        Else

        End If


    End Function


    ''' <summary>
    ''' Rebuilds the image view for the current article: one group per distinct section, ordered by
    ''' section name, and within each group that section's images, ordered by nseccion. Groups,
    ''' items and images are cleared first, so calling it again after edits does not duplicate them.
    ''' </summary>
    Private Sub CargaImagenes()
        Dim dsSecciones As New DataSet
        Dim dsImagenes As New DataSet
        Dim nSecciones As Integer = 0
        listaImagenes.Groups.Clear()
        listaImagenes.Items.Clear()
        imgSecciones.Images.Clear()
        ConsultaSQL("Select DISTINCT(Seccion) from imagenes where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "' Order By Seccion", dsSecciones)
        Dim ImgCodigo As System.Drawing.Image
        For Each dtrSeccion As DataRow In dsSecciones.Tables(0).Rows
            listaImagenes.Groups.Add(ExtraeCampo(dtrSeccion("seccion"), "", "dd/MM/yy"), ExtraeCampo(dtrSeccion("seccion"), "", "dd/MM/yy"))
            ' Both the section and the article code are quote-escaped before going into the
            ' literal.
            ConsultaSQL("Select * from imagenes where seccion='" + Replace(ExtraeCampo(dtrSeccion("seccion"), "", "dd/MM/yy"), "'", "''") + "' and NArticulo='" + Replace(txtCodigo.Text, "'", "''") + "' order by nseccion", dsImagenes)

            For Each dtrImagen As DataRow In dsImagenes.Tables(0).Rows
                Dim Binario() As Byte = Nothing
                Binario = dtrImagen("Imagen")
                Dim Longitud As Integer = Nothing
                Longitud = Binario.GetUpperBound(0)
                Dim stm As New MemoryStream(Binario)

                ' The stream is left open here; Image.FromStream needs its stream to stay open for
                ' as long as the image is used.
                ImgCodigo = System.Drawing.Image.FromStream(stm)
                imgSecciones.Images.Add(txtCodigo.Text & "_" & ExtraeCampo(dtrImagen("seccion"), "", "dd/MM/yy").ToUpper & "_" & ExtraeCampo(dtrImagen("NSeccion"), "", "dd/MM/yy"), ImgCodigo)


                Dim LItem As ListViewItem = listaImagenes.Items.Add(ExtraeCampo(dtrImagen("NSeccion"), "", "dd/MM/yy"))
                LItem.SubItems.Add(ExtraeCampo(dtrImagen("Pie"), "", "dd/MM/yy"))
                ' The ImagenPrincipal flag is shown as SI or NO.
                LItem.SubItems.Add(IIf(ExtraeCampo(dtrImagen("ImagenPrincipal"), False, "dd/MM/yy") = True, "SI", "NO"))
                LItem.SubItems.Add(ExtraeCampo(dtrImagen("NumImpresion"), 0, "dd/MM/yy"))
                ' The group is found by the section text that served as its key when it was added
                ' above.
                LItem.Group = listaImagenes.Groups(dtrSeccion("seccion"))


                LItem.ImageIndex = imgSecciones.Images.IndexOfKey(txtCodigo.Text & "_" & ExtraeCampo(dtrSeccion("seccion"), "", "dd/MM/yy").ToUpper & "_" & ExtraeCampo(dtrImagen("NSeccion"), "", "dd/MM/yy"))
                LItem.Tag = ExtraeCampo(ImgCodigo, "", "dd/MM/yy")


            Next
            nSecciones = nSecciones + 1
        Next
    End Sub


    ''' <summary>
    ''' Returns False only when the named reference part has an empty label Tag and the user answers
    ''' No. A filled Tag, a Yes, or any name outside the six cases gives True. CStr turns a Nothing
    ''' Tag into an empty string, so an unset Tag counts as missing.
    ''' </summary>
    Private Function ComprobarReferencia(ByVal Campo As String) As Boolean
        Select Case Campo
            Case "Categoría"

                If CStr(lbRefCategoria.Tag) = "" Then
                    If MsgBox("Atención: La composición de la referencia requiere que se especifique la categoría, ¿Desea continuar de todas formas? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Case "Familia"

                If CStr(lbRefFamilia.Tag) = "" Then
                    If MsgBox("Atención: La composición de la referencia requiere que se especifique la familia, ¿Desea continuar de todas formas? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Case "Subfamilia"

                If CStr(lbRefSubFamilia.Tag) = "" Then
                    If MsgBox("Atención: La composición de la referencia requiere que se especifique la subfamilia, ¿Desea continuar de todas formas? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Case "Marca"

                If CStr(lbRefMarca.Tag) = "" Then
                    If MsgBox("Atención: La composición de la referencia requiere que se especifique la marca, ¿Desea continuar de todas formas? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Case "Temporada"

                If CStr(lbRefTemporada.Tag) = "" Then
                    If MsgBox("Atención: La composición de la referencia requiere que se especifique la temporada, ¿Desea continuar de todas formas? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Case "Calidad"

                If CStr(lbRefCalidad.Tag) = "" Then
                    If MsgBox("Atención: La composición de la referencia requiere que se especifique la calidad, ¿Desea continuar de todas formas? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            ' Names other than the six listed need no check and let the reference go ahead.
            Case Else
                Return True
        End Select
    End Function
#End Region

End Class
