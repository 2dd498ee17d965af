' Edits the company's details, which are kept as a single row in DatosEmpresa: the row is read
' when the dialog opens and replaced when the user accepts. The user can set up to two logo images
' and pick a country, province and town. These three combos cascade through their
' SelectedIndexChanged handlers: choosing a country reloads the provinces, choosing a province
' reloads the towns, and choosing a town fills in the postal code. Imagen1 and Imagen2 are shared
' by the image loaders, the clear buttons and GuardaDatos, and Nothing in either means that logo
' is not written. Ok tells the caller whether a save took place.
Imports System.Data.SqlClient
Public Class dlgDatosEmpresa
    ''' <summary>
    ''' Holds the first logo at full size, as read from a file or from the database. Only the
    ''' preview in vista is scaled. Nothing means there is no first logo, and GuardaDatos then
    ''' leaves the Logo column out of the insert.
    ''' </summary>
    Public Imagen1 As Image
    ''' <summary>
    ''' Second-logo counterpart of Imagen1: it backs vista2 and the Logo2 column and follows the
    ''' same Nothing rule.
    ''' </summary>
    Public Imagen2 As Image
    ''' <summary>
    ''' Becomes True only in btnAceptar_Click, after GuardaDatos returns. Cancel and Escape leave it
    ''' False, so the caller can read it once the dialog has closed.
    ''' </summary>
    Public Ok As Boolean
    Public modificando As Boolean

#Region " Botones"

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Ok = False
        Close()
    End Sub

    ''' <summary>
    ''' Escape is routed through btnCancelar so that closing by key takes the same path as the
    ''' button and leaves Ok False.
    ''' </summary>
    Private Sub dlgDatosEmpresa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.btnCancelar.PerformClick()
        End Select


    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Close()
    End Sub

    ''' <summary>
    ''' Only shows the picker. The image is loaded in Abrir_FileOk, which runs only when the user
    ''' confirms a file.
    ''' </summary>
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        Abrir.ShowDialog()

    End Sub


    ''' <summary>
    ''' Puts the chosen path in txtArchivo, then loads both Imagen1 and the scaled preview from
    ''' Abrir.FileName.
    ''' </summary>
    Private Sub Abrir_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Abrir.FileOk
        txtArchivo.Text = Abrir.FileName
        cargarImagen()

    End Sub

    ''' <summary>
    ''' GuardaDatos rethrows any database error, so after a failed save Aplicacion is not replaced,
    ''' Ok stays False and the dialog stays open.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        GuardaDatos()
        Aplicacion = New clsAplicacion
        Ok = True
        Close()
    End Sub

    ''' <summary>
    ''' Replaces the whole DatosEmpresa table with one new row. The logos are shrunk and encoded as
    ''' JPEG bytes, and the town name is looked up from the chosen town code. One of four INSERT
    ''' statements is chosen according to which logos exist, its parameters are bound, and then the
    ''' delete and the insert run together.
    ''' </summary>
    Private Sub GuardaDatos()
        Dim cmd As SqlCommand
        cmd = Conexion.CreateCommand
        Dim sql As String
        Dim arrImage1() As Byte = Nothing
        Dim arrImage2() As Byte = Nothing

        If Not IsNothing(Imagen1) Then
            Dim mstream As New System.IO.MemoryStream

            ' ReduceImagen replaces the Imagen1 field itself with a copy that fits 2500x420, so
            ' the JPEG is written from the reduced image and the field keeps that smaller image
            ' from then on.
            ReduceImagen(Imagen1)
            Imagen1.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' An upper bound of Length-1 gives an array of exactly Length bytes. Save leaves the
            ' stream positioned at its end, so Position must go back to 0, or Read would copy
            ' nothing.
            ReDim arrImage1(mstream.Length - 1)
            mstream.Position = 0
            mstream.Read(arrImage1, 0, CType(mstream.Length, Integer))
        End If

        ' Same encoding for the second logo, using ReduceImagen2 and arrImage2.
        If Not IsNothing(Imagen2) Then
            Dim mstream As New System.IO.MemoryStream

            ReduceImagen2(Imagen2)
            Imagen2.Save(mstream, System.Drawing.Imaging.ImageFormat.Jpeg)
            ReDim arrImage2(mstream.Length - 1)
            mstream.Position = 0
            mstream.Read(arrImage2, 0, CType(mstream.Length, Integer))
        End If
        Dim dt As New DataTable
        ' The row stores both the town code (NPoblacion) and its name (Poblacion). The name is
        ' fetched by code here. When no town row matches, Poblacion is saved as an empty string.
        ConsultaSQL("SELECT Nombre FROM Poblaciones WHERE Codigo='" & Replace(CStr(cbPoblacion.SelectedValue), "'", "''") & "'", dt)
        Dim Poblacion As String

        If dt.Rows.Count > 0 Then
            Poblacion = ExtraeCampo(dt.Rows(0).Item("Nombre"))
        Else
            Poblacion = ""
        End If

        ' Four variants: with no logos, neither Logo nor Logo2 is listed; with only the first,
        ' Logo takes @Imagen; with only the second, Logo2 takes @Imagen2; with both, both are
        ' listed. A logo column left out of the INSERT is not given a value by this statement.
        If IsNothing(Imagen1) And IsNothing(Imagen2) Then
            sql = "INSERT INTO DatosEmpresa (Texto,PieFactura,Cif,Telefono,Nombre,NombreComercialCliente,Direccion,CPostal,Poblacion,Provincia,Pais,NPoblacion,NProvincia,NPais) VALUES (@Texto,@Pie,@Cif,@Telefono,@Nombre,@NombreComercialCliente,@Direccion,@CPostal,@Poblacion,@Provincia,@Pais,@NPoblacion,@NProvincia,@NPais)"
        Else
            If Not IsNothing(Imagen1) And IsNothing(Imagen2) Then

                sql = "INSERT INTO DatosEmpresa (Logo,Texto,PieFactura,Cif,Telefono,Nombre,NombreComercialCliente,Direccion,CPostal,Poblacion,Provincia,Pais,NPoblacion,NProvincia,NPais) VALUES (@Imagen,@Texto,@Pie,@Cif,@Telefono,@Nombre,@NombreComercialCliente,@Direccion,@CPostal,@Poblacion,@Provincia,@Pais,@NPoblacion,@NProvincia,@NPais)"
            Else
                If IsNothing(Imagen1) And Not IsNothing(Imagen2) Then
                    sql = "INSERT INTO DatosEmpresa (Logo2,Texto,PieFactura,Cif,Telefono,Nombre,NombreComercialCliente,Direccion,CPostal,Poblacion,Provincia,Pais,NPoblacion,NProvincia,NPais) VALUES (@Imagen2,@Texto,@Pie,@Cif,@Telefono,@Nombre,@NombreComercialCliente,@Direccion,@CPostal,@Poblacion,@Provincia,@Pais,@NPoblacion,@NProvincia,@NPais)"
                Else
                    sql = "INSERT INTO DatosEmpresa (Logo,Logo2,Texto,PieFactura,Cif,Telefono,Nombre,NombreComercialCliente,Direccion,CPostal,Poblacion,Provincia,Pais,NPoblacion,NProvincia,NPais) VALUES (@Imagen,@Imagen2,@Texto,@Pie,@Cif,@Telefono,@Nombre,@NombreComercialCliente,@Direccion,@CPostal,@Poblacion,@Provincia,@Pais,@NPoblacion,@NProvincia,@NPais)"
                End If

            End If
        End If


        ' Parameters are matched by name, so the order in which they are added does not need to
        ' follow the column order. The image parameters are created only when their image exists,
        ' which matches the statement chosen above.
        Dim param10 As New SqlParameter("@Texto", SqlDbType.Text)
        Dim param1, param11 As SqlParameter

        If Not IsNothing(Imagen1) Then
            param1 = New SqlParameter("@Imagen", SqlDbType.Image)
        End If
        If Not IsNothing(Imagen2) Then
            param11 = New SqlParameter("@Imagen2", SqlDbType.Image)
        End If

        Dim param4 As New SqlParameter("@Pie", SqlDbType.NVarChar)
        Dim param2 As New SqlParameter("@Cif", SqlDbType.NVarChar)
        Dim param7 As New SqlParameter("@Telefono", SqlDbType.NVarChar)
        Dim param6 As New SqlParameter("@Direccion", SqlDbType.NVarChar)
        Dim param3 As New SqlParameter("@CPostal", SqlDbType.NVarChar)

        Dim param8 As New SqlParameter("@Poblacion", SqlDbType.NVarChar)
        Dim param12 As New SqlParameter("@Provincia", SqlDbType.NVarChar)
        Dim param5 As New SqlParameter("@Pais", SqlDbType.NVarChar)
        Dim param17 As New SqlParameter("@NPoblacion", SqlDbType.Char)
        Dim param18 As New SqlParameter("@NProvincia", SqlDbType.Char)
        Dim param13 As New SqlParameter("@NPais", SqlDbType.Char)
        Dim param9 As New SqlParameter("@Nombre", SqlDbType.NVarChar)
        ' Bound as Bit from the checkbox state.
        Dim param16 As New SqlParameter("@NombreComercialCliente", SqlDbType.Bit)
        If Not IsNothing(Imagen1) Then

            param1.Value = arrImage1
        End If
        If Not IsNothing(Imagen2) Then

            param11.Value = arrImage2
        End If

        param10.Value = txtTexto.Text
        param4.Value = txtPie.Text
        param2.Value = txtCif.Text
        param7.Value = txtTelefono.Text
        param9.Value = txtNombre.Text
        param16.Value = ckNombreComercialCliente.Checked
        param6.Value = txtDireccion.Text
        ' Poblacion takes the looked-up name rather than cbPoblacion.Text, because the town combo
        ' shows "Nombre - CPostal". For example, it saves "Town" rather than "Town - 12345".
        ' Province and country names come straight from their combo text.
        param8.Value = Poblacion
        param12.Value = cbProvincia.Text
        param5.Value = cbPais.Text
        ' The N columns take the combo codes. When the '<NINGUNO>' entry is selected, the code is
        ' '0'.
        param17.Value = cbPoblacion.SelectedValue
        param18.Value = cbProvincia.SelectedValue
        param13.Value = cbPais.SelectedValue
        param3.Value = txtCPostal.Text

        If Not IsNothing(Imagen1) Then

            cmd.Parameters.Add(param1)
        End If
        If Not IsNothing(Imagen2) Then

            cmd.Parameters.Add(param11)
        End If
        cmd.Parameters.Add(param10)

        cmd.Parameters.Add(param4)
        cmd.Parameters.Add(param2)
        cmd.Parameters.Add(param7)
        cmd.Parameters.Add(param9)
        cmd.Parameters.Add(param16)
        cmd.Parameters.Add(param6)


        cmd.Parameters.Add(param3)


        cmd.Parameters.Add(param8)
        cmd.Parameters.Add(param12)
        cmd.Parameters.Add(param5)
        cmd.Parameters.Add(param17)
        cmd.Parameters.Add(param18)
        cmd.Parameters.Add(param13)
        ' The shared connection is opened only around these commands and closed right after them.
        ' The delete and the insert run in one transaction, so a failed insert keeps the old row.
        Conexion.Open()
        Dim tr As SqlTransaction = Conexion.BeginTransaction()
        Try
            cmd.Transaction = tr
            ' One command runs both statements inside the transaction. DELETE has no WHERE, so any
            ' earlier rows are removed before the single new row goes in.
            cmd.CommandText = "Delete from DatosEmpresa"
            cmd.ExecuteNonQuery()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
            tr.Commit()
        Catch
            ' After rolling back, the error is rethrown so btnAceptar_Click stops before setting
            ' Ok.
            tr.Rollback()
            Throw
        Finally
            ' Runs on both success and failure, so the shared connection is closed even after a
            ' rollback.
            cmd.Parameters.Clear()
            Conexion.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the file chosen in Abrir into Imagen1 and shows a copy fitted to vista. The smaller of
    ''' the two ratios (box width to image width, box height to image height) decides which side to
    ''' fit, and the image is shrunk only when that ratio is below 1. For example, in a 200x100 box
    ''' a 400x100 image gives ratios 0.5 and 1, so it becomes 200x50. A 50x20 image gives 4 and 5,
    ''' so it stays 50x20. A 100x50 image gives equal ratios of 2, so it takes the else branch and
    ''' is enlarged to 200x100.
    ''' </summary>
    Private Sub cargarImagen()
        ' FileName is reset at the end, so a call with no new pick does nothing.
        If Abrir.FileName = "" Then Exit Sub
        Try
            Imagen1 = System.Drawing.Image.FromFile(Abrir.FileName)
            Dim bm As New Bitmap(Imagen1)
            Dim w, h As Integer
            w = bm.Width
            h = bm.Height
            ' A zero width or height skips the scaling, and the Bitmap constructor below then
            ' throws into the Catch.
            If w > 0 And h > 0 Then
                If vista.Width / w < vista.Height / h Then
                    If vista.Width / w < 1 Then
                        Dim porcentaje As Double = vista.Width / w
                        w = vista.Width
                        ' The Double product is rounded when assigned to the Integer h.
                        h = h * porcentaje
                    End If
                Else
                    If vista.Width / w > vista.Height / h Then
                        If vista.Height / h < 1 Then
                            Dim porcentaje As Double = vista.Height / h
                            h = vista.Height
                            w = w * porcentaje
                        End If
                    Else
                        h = vista.Height
                        w = vista.Width

                    End If
                End If
            End If


            Dim new_bm As New Bitmap(w, h)

            Dim gr As Graphics = Graphics.FromImage(new_bm)
            ' The destination rectangle extends one pixel past new_bm on the right and bottom, and
            ' that extra pixel is clipped.
            gr.DrawImage(bm, 0, 0, new_bm.Width + 1, new_bm.Height + 1)
            gr.Dispose()
            ' Only the working copy is disposed. Imagen1 is kept for GuardaDatos to encode.
            bm.Dispose()
            vista.Image = new_bm
            vista.Show()

        Catch ex As Exception


            ' On any failure, both the preview and Imagen1 are cleared, so the failed pick leaves
            ' no first logo to save.
            MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            vista.Image = Nothing
            Imagen1 = Nothing

        End Try
        Abrir.FileName = ""
    End Sub
  ''' <summary>
  ''' Same fitting as cargarImagen, but for an image already in memory. CargaDatos uses it for the
  ''' logo read from the database. It stores the passed image in Imagen1 and does not touch any file
  ''' dialog.
  ''' </summary>
  Private Sub cargarImagen2(ByVal Imagen As Image)
        Try
            Imagen1 = Imagen
            Dim bm As New Bitmap(Imagen1)
            Dim w, h As Integer
            w = bm.Width
            h = bm.Height
            If w > 0 And h > 0 Then
                If vista.Width / w < vista.Height / h Then
                    If vista.Width / w < 1 Then
                        Dim porcentaje As Double = vista.Width / w
                        w = vista.Width
                        h = h * porcentaje
                    End If
                Else
                    If vista.Width / w > vista.Height / h Then
                        If vista.Height / h < 1 Then
                            Dim porcentaje As Double = vista.Height / h
                            h = vista.Height
                            w = w * porcentaje
                        End If
                    Else
                        h = vista.Height
                        w = vista.Width

                    End If
                End If
            End If


            Dim new_bm As New Bitmap(w, h)

            Dim gr As Graphics = Graphics.FromImage(new_bm)
            gr.DrawImage(bm, 0, 0, new_bm.Width + 1, new_bm.Height + 1)
            gr.Dispose()
            bm.Dispose()

            vista.Image = new_bm
            vista.Show()

        Catch ex As Exception


            MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            vista.Image = Nothing
            Imagen1 = Nothing

        End Try

    End Sub
    ''' <summary>
    ''' Second-logo version of cargarImagen: it reads Abrir2.FileName into Imagen2, previews in
    ''' vista2 with the same fitting rule, and resets Abrir2.FileName afterwards.
    ''' </summary>
    Private Sub cargarImagen3()
        If Abrir2.FileName = "" Then Exit Sub
        Try
            Imagen2 = System.Drawing.Image.FromFile(Abrir2.FileName)
            Dim bm As New Bitmap(Imagen2)
            Dim w, h As Integer
            w = bm.Width
            h = bm.Height
            If w > 0 And h > 0 Then
                If vista2.Width / w < vista2.Height / h Then
                    If vista2.Width / w < 1 Then
                        Dim porcentaje As Double = vista2.Width / w
                        w = vista2.Width
                        h = h * porcentaje
                    End If
                Else
                    If vista2.Width / w > vista2.Height / h Then
                        If vista2.Height / h < 1 Then
                            Dim porcentaje As Double = vista2.Height / h
                            h = vista2.Height
                            w = w * porcentaje
                        End If
                    Else
                        h = vista2.Height
                        w = vista2.Width

                    End If
                End If
            End If


            Dim new_bm As New Bitmap(w, h)

            Dim gr As Graphics = Graphics.FromImage(new_bm)
            gr.DrawImage(bm, 0, 0, new_bm.Width + 1, new_bm.Height + 1)
            gr.Dispose()
            bm.Dispose()

            vista2.Image = new_bm
            vista2.Show()

        Catch ex As Exception


            MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            vista2.Image = Nothing
            Imagen2 = Nothing

        End Try
        Abrir2.FileName = ""
    End Sub

    ''' <summary>
    ''' Second-logo version of cargarImagen2: it takes an in-memory image into Imagen2 and previews
    ''' it in vista2.
    ''' </summary>
    Private Sub cargarImagen4(ByVal Imagen As Image)
        Try
            Imagen2 = Imagen
            Dim bm As New Bitmap(Imagen2)
            Dim w, h As Integer
            w = bm.Width
            h = bm.Height
            If w > 0 And h > 0 Then
                If vista2.Width / w < vista2.Height / h Then
                    If vista2.Width / w < 1 Then
                        Dim porcentaje As Double = vista2.Width / w
                        w = vista2.Width
                        h = h * porcentaje
                    End If
                Else
                    If vista2.Width / w > vista2.Height / h Then
                        If vista2.Height / h < 1 Then
                            Dim porcentaje As Double = vista2.Height / h
                            h = vista2.Height
                            w = w * porcentaje
                        End If
                    Else
                        h = vista2.Height
                        w = vista2.Width

                    End If
                End If
            End If


            Dim new_bm As New Bitmap(w, h)

            Dim gr As Graphics = Graphics.FromImage(new_bm)
            gr.DrawImage(bm, 0, 0, new_bm.Width + 1, new_bm.Height + 1)
            gr.Dispose()
            bm.Dispose()
            vista2.Image = new_bm
            vista2.Show()
        Catch ex As Exception
            MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            vista2.Image = Nothing
            Imagen2 = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Fits the image into a 2500x420 box using the same ratio rule as the previews, and writes the
    ''' result to Imagen1 instead of returning it. For example, 3000x600 gives ratios 0.833 and 0.7;
    ''' the height ratio is smaller and below 1, so the result is 2100x420. A 5000x840 image has
    ''' equal ratios and becomes exactly 2500x420. A 1000x200 image gives 2.5 and 2.1 and stays
    ''' unchanged.
    ''' </summary>
    Private Sub ReduceImagen(ByVal img As Image)


        Try
            Dim new_bm As New Bitmap(img)
            Dim Width, height As Integer
            Width = new_bm.Width
            height = new_bm.Height
            Dim maxWidth As Integer = 2500
            Dim maxAlto As Integer = 420

            If Width > 0 And height > 0 Then
                If maxWidth / Width < maxAlto / height Then
                    If maxWidth / Width < 1 Then
                        Dim porcentaje As Double = maxWidth / Width
                        Width = maxWidth
                        height = height * porcentaje
                    End If
                Else
                    If maxWidth / Width > maxAlto / height Then
                        If maxAlto / height < 1 Then
                            Dim porcentaje As Double = maxAlto / height
                            height = maxAlto
                            Width = Width * porcentaje
                        End If
                    Else
                        height = maxAlto
                        Width = maxWidth

                    End If
                End If
            End If

            ' GetThumbnailImage returns a new image at the computed size, and Imagen1 now refers
            ' to that image instead of the one passed in.
            Imagen1 = img.GetThumbnailImage(Width, height, Nothing, Nothing)


        Catch ex As Exception
            ' On failure Imagen1 becomes Nothing, the same state the first-logo loaders leave
            ' after an error.
            MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            Imagen1 = Nothing

        End Try

    End Sub
    ''' <summary>
    ''' Same reduction for the second logo, writing its result to Imagen2.
    ''' </summary>
    Private Sub ReduceImagen2(ByVal img As Image)


        Try
            Dim new_bm As New Bitmap(img)
            Dim Width, height As Integer
            Width = new_bm.Width
            height = new_bm.Height
            Dim maxWidth As Integer = 2500
            Dim maxAlto As Integer = 420

            If Width > 0 And height > 0 Then
                If maxWidth / Width < maxAlto / height Then
                    If maxWidth / Width < 1 Then
                        Dim porcentaje As Double = maxWidth / Width
                        Width = maxWidth
                        height = height * porcentaje
                    End If
                Else
                    If maxWidth / Width > maxAlto / height Then
                        If maxAlto / height < 1 Then
                            Dim porcentaje As Double = maxAlto / height
                            height = maxAlto
                            Width = Width * porcentaje
                        End If
                    Else
                        height = maxAlto
                        Width = maxWidth

                    End If
                End If
            End If

            Imagen2 = img.GetThumbnailImage(Width, height, Nothing, Nothing)


        Catch ex As Exception
            MsgBox("Error cargando la imagen seleccionada." & vbCrLf & "Verifique que el archivo sea una imagen válida", MsgBoxStyle.Critical)
            Imagen2 = Nothing

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' The country combo has to be filled before CargaDatos, because CargaDatos selects a country
    ''' by its code. Setting its index also cascades to fill provinces and towns. DoEvents processes
    ''' pending window messages between the two steps.
    ''' </summary>
    Private Sub dlgDatosEmpresa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarComboPaises()

        Application.DoEvents()
        CargaDatos()

    End Sub

    ''' <summary>
    ''' Reads the first DatosEmpresa row, if there is one, into the controls. Logos stored as bytes
    ''' are decoded into Imagen1 and Imagen2 and previewed. With an empty table, the controls keep
    ''' their defaults.
    ''' </summary>
    Private Sub CargaDatos()
        Dim Dt As New DataTable
        Dim Imagen() As Byte = Nothing
        Dim arrlong As Integer

        ConsultaSQL("Select * from DatosEmpresa", Dt)
        If Dt.Rows.Count > 0 Then
            If Not IsDBNull(Dt.Rows(0).Item("Logo")) Then
                Imagen = CType(Dt.Rows(0)("Logo"), Byte())
                arrlong = Imagen.GetUpperBound(0)
                ' The MemoryStream is left open because an image made with Image.FromStream needs
                ' its stream for as long as the image is used.
                Dim mstream As New System.IO.MemoryStream(Imagen)
                Imagen1 = System.Drawing.Image.FromStream(mstream)
                cargarImagen2(Imagen1)
            End If
            If Not IsDBNull(Dt.Rows(0).Item("Logo2")) Then
                Imagen = CType(Dt.Rows(0)("Logo2"), Byte())
                arrlong = Imagen.GetUpperBound(0)
                Dim mstream As New System.IO.MemoryStream(Imagen)
                Imagen2 = System.Drawing.Image.FromStream(mstream)
                cargarImagen4(Imagen2)
            End If
            txtTexto.Text = ExtraeCampo(Dt.Rows(0).Item("texto"))
            txtPie.Text = ExtraeCampo(Dt.Rows(0).Item("PieFactura"))
            txtNombre.Text = ExtraeCampo(Dt.Rows(0).Item("Nombre"))
            txtCif.Text = ExtraeCampo(Dt.Rows(0).Item("Cif"))
            txtTelefono.Text = ExtraeCampo(Dt.Rows(0).Item("Telefono"))
            ckNombreComercialCliente.Checked = ExtraeCampo(Dt.Rows(0).Item("NombreComercialCliente"), False)
            txtDireccion.Text = ExtraeCampo(Dt.Rows(0).Item("Direccion"))


            ' When a postal code is stored but NPais is null, the location is derived from the
            ' first town with that postal code: its country, province and town code are selected
            ' in that order. In this branch txtCPostal is filled by
            ' cbPoblacion_SelectedIndexChanged, and only when the selected town is not the first
            ' entry.
            If ExtraeCampo(Dt.Rows(0).Item("CPostal")) <> "" And IsDBNull(Dt.Rows(0).Item("NPais")) Then
                Dim dtp As DataTable = New DataTable
                ConsultaSQL("SELECT * FROM Poblaciones WHERE CPostal='" & Replace(ExtraeCampo(Dt.Rows(0).Item("CPostal")), "'", "´") & "'", dtp)
                If dtp.Rows.Count > 0 Then
                    cbPais.SelectedValue = ExtraeCampo(dtp.Rows(0).Item("NPais"), "")
                    cbProvincia.SelectedValue = ExtraeCampo(dtp.Rows(0).Item("NProvincia"), "")
                    cbPoblacion.SelectedValue = ExtraeCampo(dtp.Rows(0).Item("Codigo"), "")
                End If


            Else
                ' The order matters: each SelectedValue change reloads the next combo through its
                ' handler, so setting the town before the province would be lost when the towns
                ' are reloaded. txtCPostal is set last, so the stored postal code overrides the
                ' one filled in from the town.
                cbPais.SelectedValue = ExtraeCampo(Dt.Rows(0).Item("NPais"), "")
                cbProvincia.SelectedValue = ExtraeCampo(Dt.Rows(0).Item("NProvincia"), "")
                cbPoblacion.SelectedValue = ExtraeCampo(Dt.Rows(0).Item("NPoblacion"), "")
                txtCPostal.Text = ExtraeCampo(Dt.Rows(0).Item("CPostal"))


            End If


        End If

    End Sub


    ''' <summary>
    ''' Fills provinces for the selected country. The UNION places '&lt;NINGUNO&gt;' (code '0',
    ''' Tabla 1) first, followed by the provinces sorted by name. Selecting index 0 then raises the
    ''' province change event, which reloads the towns.
    ''' </summary>
    Private Sub CargarComboProvincias()
        Dim dt As New DataTable
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo, 1 AS Tabla UNION ALL SELECT Nombre, Codigo, 2 AS Tabla FROM Provincias WHERE NPais='" & Replace(ExtraeCampo(cbPais.SelectedValue), "'", "''") & "' ORDER BY Tabla,Nombre", dt)
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = dt
        cbProvincia.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Towns are filtered by both the selected country and province and shown as "Nombre -
    ''' CPostal". The CPostal column is the third sort key, so towns with the same name are ordered
    ''' by postal code.
    ''' </summary>
    Private Sub CargarComboPoblaciones()
        Dim dt As New DataTable
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo,'' as CPostal, 1 AS Tabla UNION ALL SELECT Nombre + ' - ' + CPostal as Nombre, Codigo,CPostal, 2 AS Tabla FROM Poblaciones WHERE NPais='" & Replace(ExtraeCampo(cbPais.SelectedValue), "'", "''") & "' AND NProvincia='" & Replace(ExtraeCampo(cbProvincia.SelectedValue), "'", "''") & "' ORDER BY Tabla,Nombre,CPostal", dt)
        cbPoblacion.ValueMember = "Codigo"
        cbPoblacion.DisplayMember = "Nombre"
        cbPoblacion.DataSource = dt
        cbPoblacion.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Countries get the same '&lt;NINGUNO&gt;' first entry with code '0'. This index-0 entry is
    ''' why the search buttons treat SelectedIndex &lt;= 0 as no country chosen.
    ''' </summary>
    Private Sub CargarComboPaises()
        Dim dt As New DataTable
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo, 1 AS Tabla UNION ALL SELECT Nombre, Codigo, 2 as Tabla FROM Paises ORDER BY Tabla,Nombre", dt)
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = dt
        cbPais.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Clears the first logo, so the next save leaves the Logo column out of its INSERT.
    ''' </summary>
    Private Sub btnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        vista.Image = Nothing
        Imagen1 = Nothing
        txtArchivo.Text = ""

    End Sub

    Private Sub txtTexto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTexto.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtPie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPie.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCif_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCif.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtTelefono_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelefono.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    
    ''' <summary>
    ''' Starts the cascade: changing the country reloads the provinces, which in turn reloads the
    ''' towns.
    ''' </summary>
    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()

    End Sub

    Private Sub btnBuscarPais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarPais.Click
        Dim dlg As New dlgBuscador

        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Paises
        dlg.Cargar = True
        dlg.ShowDialog()
        ' The combo changes only when the search dialog returns a non-empty Codigo.
        If dlg.Codigo <> "" Then
            cbPais.SelectedValue = dlg.Codigo
            CargarComboProvincias()
        End If
    End Sub

    Private Sub btnPaises_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaises.Click
        Dim dlg As New dlgPaises

        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()

        ' The countries are reloaded first so that a country added in dlgPaises is in the list
        ' before dlg.NPais is selected.
        If dlg.Ok Then
            CargarComboPaises()
            cbPais.SelectedValue = dlg.NPais
            CargarComboProvincias()
        End If


    End Sub

    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged
        CargarComboPoblaciones()

    End Sub

    Private Sub btnBuscarProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProvincia.Click
        Dim dlg As New dlgBuscador
        ' Index 0 is '<NINGUNO>' and -1 means nothing is selected, so both count as no country.
        If cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Provincias
        dlg.NPais = cbPais.SelectedValue
        dlg.Cargar = True
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            cbProvincia.SelectedValue = dlg.Codigo
            CargarComboPoblaciones()
        End If
    End Sub

    Private Sub btnProvincias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProvincias.Click
        Dim dlg As New dlgProvincias
        If cbPais.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país antes de elegir una provincia", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        dlg.Origen = True
        dlg.Owner = Me
        dlg.NPais = cbPais.SelectedValue
        dlg.ShowDialog()

        ' The provinces are reloaded before selecting dlg.NProvincia so that a province added in
        ' dlgProvincias is in the list.
        If dlg.Ok Then
            CargarComboProvincias()
            cbProvincia.SelectedValue = dlg.NProvincia

            CargarComboPoblaciones()
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected town's postal code into txtCPostal. At index 0 ('&lt;NINGUNO&gt;') or
    ''' with no selection, txtCPostal is left as it was.
    ''' </summary>
    Private Sub cbPoblacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoblacion.SelectedIndexChanged
        Dim ds As New DataSet
        If cbPoblacion.SelectedIndex > 0 Then
            ConsultaSQL("SELECT CPostal FROM Poblaciones Where Codigo='" & Replace(CStr(cbPoblacion.SelectedValue), "'", "''") & "'", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                txtCPostal.Text = ds.Tables(0).Rows(0).Item("CPostal")
            End If
        End If

    End Sub

    Private Sub btnBuscarPoblacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarPoblacion.Click
        Dim dlg As New dlgBuscador

        ' A town search needs both a real country and a real province, since dlgBuscador is given
        ' both codes.
        If cbPais.SelectedIndex <= 0 Or cbProvincia.SelectedIndex <= 0 Then
            MsgBox("Debe seleccionar un país y una provincia antes de elegir una población", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Poblaciones
        dlg.NPais = cbPais.SelectedValue
        dlg.NProvincia = cbProvincia.SelectedValue
        dlg.Cargar = True

        dlg.ShowDialog()
        If dlg.Codigo <> "" Then cbPoblacion.SelectedValue = dlg.Codigo

    End Sub

    ''' <summary>
    ''' Second-logo counterpart of Abrir_FileOk.
    ''' </summary>
    Private Sub Abrir2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Abrir2.FileOk
        txtArchivo2.Text = Abrir2.FileName
        cargarImagen3()
    End Sub

    Private Sub btnAbrir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir2.Click
        Abrir2.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears the second logo, so the next save leaves the Logo2 column out.
    ''' </summary>
    Private Sub btnBorrar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar2.Click
        vista2.Image = Nothing
        Imagen2 = Nothing
        txtArchivo2.Text = ""

    End Sub

End Class
