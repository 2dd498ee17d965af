Imports System.Data.Sql
Imports System.Data.SqlClient

''' <summary>
''' Copies articles from an Access database file into the application's own Articulos table. On
''' load, the right-hand list shows the current articles. Choosing a file loads that file's articles
''' into the left-hand list. The ticked source rows are then inserted under new sequential numbers,
''' and the right-hand list is reloaded. Both loaders and the transfer drive the shared progress bar
''' and reset it to zero afterwards.
''' </summary>
Public Class dlgImportacionArticulos

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dlgImportacionArticulos_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        CargaArticulosDestino()

    End Sub

    ''' <summary>
    ''' The check reads txtRuta.Text rather than Ruta, and the only caller passes that same text.
    ''' Each item's text is the source code and SubItems(1) is the name, which are the indices
    ''' btnTraspasar_Click reads.
    ''' </summary>
    Private Sub CargaArticulosOrigen(Ruta As String)
        'Para consultas especiales de Access
        If System.IO.File.Exists(txtRuta.Text) = False Then
            MsgBox("Debe indicar un archivo valido de base de datos")
            txtRuta.Focus()
            Exit Sub
        End If
        TablaOrigen.BeginUpdate()
        TablaOrigen.Items.Clear()
        Dim DatosArticulos As New DataSet
        barra.Minimum = 0
        ConsultaAccess("SELECT Articulos.Codigo AS NArticulo , Articulos.Nombre As Articulo  FROM (Articulos) ORDER BY Codigo", DatosArticulos, Ruta)

        ' ConsultaAccess replaces DatosArticulos only when Fill succeeds, so after any failure the
        ' DataSet has no tables and the list stays empty.
        If DatosArticulos.Tables.Count > 0 Then
            Dim Registro As DataRow
            barra.Maximum = DatosArticulos.Tables(0).Rows.Count
            Dim Cuenta As Integer = 0
            For Each Registro In DatosArticulos.Tables(0).Rows


                TablaOrigen.Items.Add(ExtraeCampo(Registro("NArticulo"), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("Articulo"), "", "dd/MM/yy"))
                Cuenta = Cuenta + 1
                barra.Value = Cuenta
            Next
        End If
        barra.Value = 0
        TablaOrigen.EndUpdate()
    End Sub

    ''' <summary>
    ''' Opens the file with Jet 4.0 and fills a new DataSet. On a creation, open or Fill error it
    ''' shows a message and returns, leaving the caller's DataSet unchanged.
    ''' </summary>
    Sub ConsultaAccess(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        ' Variables a utilizar
        Dim MiTabla As New DataSet

        Dim strConexion As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data source=" & RutaArchivo
        Dim DatasetGenerico As New DataSet
        Dim MiConex As OleDb.OleDbConnection

        Try
            'Primero realizamos la conexion con los datos
            MiConex = New OleDb.OleDbConnection(strConexion)
        Catch expr As Exception
            'Mostramos el error si no se ha podido crear la conexión
            MessageBox.Show("Error al crear la conexión:" & vbCrLf & expr.Message)
            Exit Sub
        End Try
        ' Abrimos la conexion con los datos
        Try
            MiConex.Open()
        Catch expr As Exception
            'Mostramos el error si no se ha podido abrir la conexión
            MessageBox.Show("Error al abrir la conexión:" & vbCrLf & expr.Message)
            ' The Finally below covers only the Fill block, so a failed Open disposes the
            ' connection here.
            MiConex.Dispose()
            Exit Sub
        End Try

        ' Creamos el adaptador de datos y el generador de ordenes SQL
        Dim MiAdaptador As New OleDb.OleDbDataAdapter(Consulta, MiConex)
        Dim CBmiSQL As New OleDb.OleDbCommandBuilder(MiAdaptador)
        ' With AddWithKey the filled table also carries the source's key information.
        MiAdaptador.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Try
            'Rellenamos nuestro objeto DataSet
            MiAdaptador.Fill(MiTabla)
            Datos = MiTabla
        Catch expr As Exception
            'mostramos el mensaje de error si no se ha podido rellenar,
            ' por ejemplo por que la tabla no exista
            MessageBox.Show("Error en Fill:" & vbCrLf & expr.Message)
            Exit Sub
        Finally
            MiConex.Dispose()
        End Try

    End Sub

    Private Sub CargaArticulosDestino()
        'Carga articulos en el destino, el datagrid
        Dim DatosArticulos As New DataSet

        TablaDestino.BeginUpdate()
      
        barra.Minimum = 0
        Dim Cuenta As Integer = 0
        'El datagrid de destino se carga
        TablaDestino.Items.Clear()
        ' The Add order below makes item text NArticulo, SubItems(1) Nombre and SubItems(2)
        ' Referencia.
        ModuloComun.ConsultaSQL("Select NArticulo, Nombre, Referencia from Articulos Order By NArticulo", DatosArticulos)

        If DatosArticulos.Tables(0).Rows.Count > 0 Then
            Dim Registro As DataRow
            barra.Maximum = DatosArticulos.Tables(0).Rows.Count
            For Each Registro In DatosArticulos.Tables(0).Rows
                TablaDestino.Items.Add(ExtraeCampo(Registro("NArticulo"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("Nombre"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Registro("Referencia"), "", "dd/MM/yy"))


                Cuenta = Cuenta + 1
                barra.Value = Cuenta

            Next

        End If

        TablaDestino.EndUpdate()
        barra.Value = 0
    End Sub

    ''' <summary>
    ''' The source list loads only when the dialog returns OK; cancelling leaves the path and list
    ''' as they were.
    ''' </summary>
    Private Sub btnAbrir_Click(sender As System.Object, e As System.EventArgs) Handles btnAbrir.Click
        If Abrir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = Abrir.FileName
            CargaArticulosOrigen(txtRuta.Text)
        End If
    End Sub

    ''' <summary>
    ''' Ticking or unticking the box sets every source item to the same state, overriding any
    ''' individual choices.
    ''' </summary>
    Private Sub chTodos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chTodos.CheckedChanged

        If chTodos.Checked Then

            Dim I As Integer

            For I = 0 To TablaOrigen.Items.Count - 1

                TablaOrigen.Items(I).Checked = True

            Next

        Else

            Dim I As Integer

            For I = 0 To TablaOrigen.Items.Count - 1

                TablaOrigen.Items(I).Checked = False

            Next

        End If

    End Sub

    Private Sub btnTraspasar_Click(sender As System.Object, e As System.EventArgs) Handles btnTraspasar.Click
        If MsgBox("Se va ha proceder a realizar el traspaso de artículos, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim DatosDatosExternos As New DataSet
        Dim ProximoArticulo As String
        ' Starts numbering after the highest existing NArticulo, padded to four digits. For
        ' example, a maximum of 41 gives 42, stored as "0042".
        ModuloComun.ConsultaSQL("Select max(NArticulo)+1 from Articulos", DatosDatosExternos)
        If DatosDatosExternos.Tables(0).Rows.Count > 0 Then ProximoArticulo = Format(CInt(ExtraeCampo(DatosDatosExternos.Tables(0).Rows(0)(0), 1, "dd/MM/yy")), "0000")
        barra.Minimum = 0
        barra.Maximum = TablaOrigen.CheckedItems.Count
        Dim Cuenta As Integer = 0
        ' NArticulo is the running number, not the source code. The source name goes to Nombre
        ' with apostrophes turned into "´", and the source code goes to Referencia with
        ' apostrophes doubled.
        For Each Fila As ListViewItem In TablaOrigen.CheckedItems
            ' Image 31 marks the item as attempted, and it changes to 32 once the insert call
            ' returns.
            Fila.ImageIndex = 31
          
            ModuloComun.EjecutaSQL("Insert Into Articulos (NArticulo,Nombre,Referencia) Values ('" & ProximoArticulo & "','" & Replace(Fila.SubItems(1).Text, "'", "´") & "','" & Replace(Fila.SubItems(0).Text, "'", "''") & "')", True, Nothing, Nothing)
                ' Advances the running number for the next ticked item, so "0042" becomes "0043".
                ProximoArticulo = Format(CInt(ProximoArticulo) + 1, "0000")
            Fila.ImageIndex = 32
            ' Lets the list repaint the changed icon while the loop is still running.
            Application.DoEvents()
            Cuenta = Cuenta + 1
            barra.Value = Cuenta
        Next
        MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)
        ' Reloads the right-hand list so it shows the articles just written.
        CargaArticulosDestino()
    End Sub

   
End Class
