' Lists the companies stored in the main database's Empresas table and lets the user create, edit,
' delete or select one as the active company. On load the main connection is tested, the form is
' put in browse mode and the list is filled. Bloquear and DesBloquear switch between browse and
' edit mode. Nuevo and Modificar set Modificado, and Guardar reads that flag to choose between
' insert and update. A new company also gets its own SQL Server database, built from a script
' embedded in the assembly. Selecting a company swaps the shared Empresa and connection values and
' restores them if the new database cannot be reached.
Imports System.Data.SqlClient
Imports System.IO

Public Class dlgEmpresas
    Public Descripcion As String
    Public Codigo As String
    Public Ok As Boolean
    ''' <summary>
    ''' False while a new company is being entered and True while an existing one is edited. Guardar
    ''' uses it to decide between INSERT plus database creation and UPDATE.
    ''' </summary>
    Private Modificado As Boolean
    Public Origen As Boolean
    ''' <summary>
    ''' The connection check must run before CargarEmpresas, because the list is read through the
    ''' main connection.
    ''' </summary>
    Private Sub dlgEmpresas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Se carga la conexión
        CargaConexionPrincipal()

        'Se bloquean los controles
        Bloquear()

        Ok = False

        'Se carga la tabla
        CargarEmpresas()
    End Sub
    ''' <summary>
    ''' Builds the main connection string from the first locally stored ConexionSQL row and proves
    ''' it by opening and closing it. If that fails, it explains the error and opens the SQL
    ''' configuration dialog prefilled with the stored values.
    ''' </summary>
    Private Sub CargaConexionPrincipal()
        Dim strConexion As String
        Dim logError As Boolean
        Dim textError As String

        'Se carga la configuración local
        Dim data As New clsDatosLocales

        'Se carga la tabla de conexión
        Dim rowConex As dsDatosLocales.ConexionSQLRow
        ' The row is read by position, so the local configuration needs at least one ConexionSQL
        ' row.
        rowConex = data.DatosLocales.ConexionSQL(0)

        ' Every stored value goes through ValorCadenaConexion before concatenation; CrearBBDD and
        ' ConexionSQL build their strings the same way. Here the catalog is the stored Base, so
        ' this targets the main database rather than a company one.
        strConexion = "workstation id=" & ValorCadenaConexion(rowConex.Servidor) & ";packet size=4096" & _
            ";data source=" & ValorCadenaConexion(rowConex.Servidor) & _
            ";user id=" & ValorCadenaConexion(rowConex.Usuario) & ";pwd=" & ValorCadenaConexion(rowConex.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(rowConex.Base) & ";"


        logError = False
        textError = ""
        Try
            'Se abre la conexión
            conexionPrincipal = New SqlConnection(strConexion)
            ' Opened only as a reachability test and closed at once, so the shared
            ' conexionPrincipal is left configured but closed.
            conexionPrincipal.Open()
            conexionPrincipal.Close()
        Catch ex As Exception
            logError = True
            textError = ex.Message
        Finally
            ModuloComun.Conexion.Close()
        End Try

        'Se actualiza si no es correcto
        If logError Then
            'Se notifica al usuario
            MsgBox("No se ha podido acceder a la base de datos principal, sucedió el siguiente error:" & vbNewLine & textError & vbNewLine & _
                "Pulse aceptar para abrir la ventana de configuración del servidor SQL", vbCritical)

            'Se abre la ventana de configuración
            Dim dlgConfiguraSQL As New dlgConfigSQL
            dlgConfiguraSQL.Owner = Me
            dlgConfiguraSQL.principal = True
            dlgConfiguraSQL.txtServidor.Text = rowConex.Servidor
            dlgConfiguraSQL.txtBaseDatos.Text = rowConex.Base
            dlgConfiguraSQL.txtUsuario.Text = rowConex.Usuario
            dlgConfiguraSQL.txtContraseña.Text = rowConex.Contraseña

            ' Modal, so Load resumes with CargarEmpresas only after the configuration dialog is
            ' dismissed; the connection is not retested here.
            dlgConfiguraSQL.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list with code, name and CIF columns. It always starts with a fixed "00" entry
    ''' for the master company, which is not read from the Empresas table. Image 24 marks the row
    ''' whose code equals the active Empresa, and 25 marks every other row.
    ''' </summary>
    Private Sub CargarEmpresas()
        Dim rowTabla As DataRow
        Dim DsTabla As New DataSet
        'String que determina el campo a buscar
        ConsultaSQLPrincipal("SELECT NEmpresa,Empresa,Cif FROM Empresas order by NEmpresa", DsTabla)

        Tabla.Items.Clear()

        Tabla.Items.Add("00")
        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("Empresa maestra")
        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add("")

        ' For example, with Empresa = "03" this "00" row gets image 25 and the row read with
        ' NEmpresa "03" gets 24.
        If Empresa = "00" Then
            Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 24
        Else
            Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 25
        End If

        For Each rowTabla In DsTabla.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(rowTabla("NEmpresa"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rowTabla("Empresa"), "", "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rowTabla("Cif"), "", "dd/MM/yy"))

            ' The comparison uses the same ExtraeCampo conversion as the first column, so the mark
            ' matches the code text shown in the list.
            If Empresa = ExtraeCampo(rowTabla("NEmpresa"), "", "dd/MM/yy") Then
                Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 24
            Else
                Tabla.Items(Tabla.Items.Count - 1).ImageIndex = 25
            End If
        Next rowTabla

    End Sub
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Ok = False
        Me.Close()
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    ''' <summary>
    ''' Browse mode: the detail panel is disabled, and only New and Close are available. Modify and
    ''' Delete are enabled later by Tabla_SelectedIndexChanged when a stored row is selected.
    ''' </summary>
    Private Sub Bloquear()
        Datos.Enabled = False
        Tabla1.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode, the inverse of Bloquear. Close is disabled so the user must save or cancel. Both
    ''' callers turn Delete off again right after calling this.
    ''' </summary>
    Private Sub DesBloquear()
        Datos.Enabled = True
        Tabla1.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts a new company. Only in this mode are the code field and the folder button enabled,
    ''' because the folder decides where the new database files will be created.
    ''' </summary>
    Private Sub Nuevo()
        If versionDemo = True Then
            MsgBox("En la versión demo no es posible crear mas de una empresa.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Modificado = False

        DesBloquear()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        btnAbrir.Enabled = True
        txtDescripcion.Focus()

        Limpiar()

        'Se asigna el código.
        txtCodigo.Text = AsignarCodigo()

    End Sub
    ''' <summary>
    ''' Asks the server for the highest NEmpresa plus one and returns it as a two-character code.
    ''' For example, a highest code of 07 returns 8, which the "00" pattern turns into "08".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim rowCodigo As DataRow
        Dim DsCodigo As New DataSet

        AsignarCodigo = ""

        'Se consulta el máximo código de la tabla
        ConsultaSQLPrincipal("SELECT MAX(NEmpresa)+1 FROM Empresas", DsCodigo)

        'Se extrae el código dentro del bucle ya que solo hay un registro
        For Each rowCodigo In DsCodigo.Tables(0).Rows
            ' MAX over an empty table gives NULL, so the first company gets "01". The aggregate
            ' query returns a single row, so the loop runs once.
            If IsDBNull(rowCodigo.Item(0)) Then
                AsignarCodigo = "01"
            Else
                AsignarCodigo = Format(ExtraeCampo(rowCodigo.Item(0), "01", "dd/MM/yy"), "00")
            End If
        Next rowCodigo

        Return AsignarCodigo

    End Function
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        ' Double-click goes through the Select button, so both share the same activation path.
        btnSeleccionar.PerformClick()
    End Sub

    ''' <summary>
    ''' Loads the full stored record of the selected code, including Ruta, into the detail fields.
    ''' Modify and Delete are enabled only when the row exists, for instance not for the fixed "00"
    ''' entry if it has no table row. With nothing selected, the fields stay as they are.
    ''' btnCancelar also calls this to discard edits.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim DsEmpresas As New DataSet

        If Tabla.SelectedItems.Count > 0 Then

            ConsultaSQLPrincipal("SELECT * FROM Empresas WHERE Nempresa='" & Tabla.SelectedItems(0).Text.Replace("'", "''") & "'", DsEmpresas)
            If DsEmpresas.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(DsEmpresas.Tables(0).Rows(0).Item("NEmpresa"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(DsEmpresas.Tables(0).Rows(0).Item("Empresa"), "", "dd/MM/yy")
                txtNIF.Text = ExtraeCampo(DsEmpresas.Tables(0).Rows(0).Item("Cif"), "", "dd/MM/yy")
                txtRuta.Text = ExtraeCampo(DsEmpresas.Tables(0).Rows(0).Item("Ruta"), "", "dd/MM/yy")

                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtDescripcion.Text = ""
        txtNIF.Text = ""
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Validates in a fixed order: the code must be exactly two characters, a name is required, the
    ''' CIF must be free, its format is checked with a user override, and the name must be unique.
    ''' Only then does it insert or update. On success the form returns to browse mode and the list
    ''' is reloaded.
    ''' </summary>
    Private Sub Guardar()
        Dim dsCodigos As New DataSet
        Dim dsComprobar As New DataSet

        'Se valida que el código este relleno
        If Len(txtCodigo.Text) <> 2 Then
            MsgBox("El formato de código introducido no es correcto", vbInformation)
            SetFocus2(txtCodigo)
            Exit Sub
        End If

        'Se valida que la descripción este rellena
        If txtDescripcion.Text = "" Then
            MsgBox("Debe introducir el nombre de la empresa", vbInformation)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        'Se comprueba que el CIF indicado no este asignado a otra empresa
        ConsultaSQLPrincipal("SELECT * FROM Empresas WHERE CIF='" & txtNIF.Text.Replace("'", "''") & "' AND NEmpresa<>'" & txtCodigo.Text.Replace("'", "''") & "'", dsComprobar)
        If dsComprobar.Tables(0).Rows.Count > 0 Then
            MsgBox("Ya existe este C.I.F. para otra empresa", vbExclamation)
            txtNIF.Focus()
            Exit Sub
        End If

        'Se valida el C.I.F. indicado
        Try
            If ComprobarDocumento(txtNIF.Text) = False Then
                If MsgBox("El formato del C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", vbCritical + vbQuestion + vbYesNo) = MsgBoxResult.No Then
                    'Se Indica el error
                    txtNIF.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            If MsgBox("El formato del C.I.F. introducido no es correcto ¿Desea continuar de todos modos?", vbCritical + vbQuestion + vbYesNo) = MsgBoxResult.No Then
                'Se Indica el error
                txtNIF.Focus()
                Exit Sub
            End If
        End Try

        'Se comprueba que el nombre de la empresa no se repita para otra
        ConsultaSQLPrincipal("SELECT Empresa FROM Empresas WHERE Empresa='" & txtDescripcion.Text.Replace("'", "''") & "' AND NEMpresa<>'" & txtCodigo.Text.Replace("'", "''") & "'", dsCodigos)
        If dsCodigos.Tables(0).Rows.Count > 0 Then
            'Se indica el error
            MsgBox("Ya existe una empresa con este nombre", vbInformation)
            SetFocus2(txtDescripcion)
            Exit Sub
        End If

        'Se inserta o actualiza el registro
        If Modificado = False Then
            'Se comprueba que la ruta existe para el alta
            If Directory.Exists(txtRuta.Text) = False Then
                MsgBox("Debe indicar una ruta valida para poder crear la BBDD", vbInformation)
                Exit Sub
            End If

            'Se comprueba que el código no exista
            ConsultaSQLPrincipal("SELECT NEmpresa FROM Empresas WHERE NEmpresa='" & txtCodigo.Text.Replace("'", "''") & "'", dsCodigos)
            ' The code field is editable for new companies, so a typed code could already exist
            ' even though AsignarCodigo proposed a free one.
            If dsCodigos.Tables(0).Rows.Count <= 0 Then
                EjecutaSQLPrincipal("INSERT INTO Empresas (NEmpresa,Empresa,Cif,Ruta) VALUES ('" & txtCodigo.Text.Replace("'", "''") & "','" & txtDescripcion.Text.Replace("'", "''") & "','" & txtNIF.Text.Replace("'", "''") & "','" & txtRuta.Text.Replace("'", "''") & "')")

                'Se crea la base de datos
                CrearBBDD(txtRuta.Text, txtCodigo.Text)
            Else
                MsgBox("Ya existe esta empresa", vbExclamation)
                Exit Sub
            End If
        Else

            ' Update path. The code field is locked by Modificar, so the WHERE clause uses the
            ' code the record was loaded with.
            ConsultaSQLPrincipal("SELECT NEmpresa FROM Empresas WHERE NEMpresa='" & txtCodigo.Text.Replace("'", "''") & "'", dsCodigos)
            If dsCodigos.Tables(0).Rows.Count > 0 Then
                EjecutaSQLPrincipal("UPDATE Empresas SET Empresa='" & txtDescripcion.Text.Replace("'", "''") & "', Cif='" & txtNIF.Text.Replace("'", "''") & "',Ruta='" & txtRuta.Text.Replace("'", "''") & "'WHERE NEmpresa='" & txtCodigo.Text.Replace("'", "''") & "'")
            Else
                MsgBox("No existe la empresa a modificar en la base de datos", vbCritical)
                Exit Sub
            End If

        End If

        'Se bloqueo el formulario
        Bloquear()
        Limpiar()

        'Se carga la tabla
        CargarEmpresas()

    End Sub
    ''' <summary>
    ''' Works in two phases. First it connects to master and creates a database named BaseDatosApli
    ''' followed by the company code. Then it runs each statement of the embedded ActuBD.sql script
    ''' against that new database. For code "05", the files are ruta\&lt;BaseDatosApli&gt;05.mdf and
    ''' .ldf.
    ''' </summary>
    Private Sub CrearBBDD(ByVal ruta As String, ByVal NEmpresa As String)
        'Se declara una conexión
        Dim strConexion As String

        'Se carga la configuración local
        Dim data As New clsDatosLocales

        'Se carga la tabla de conexión
        Dim rowConex As dsDatosLocales.ConexionSQLRow
        rowConex = data.DatosLocales.ConexionSQL(0)

        'Creamos la base de datos
        Dim connectionString As String = "Server=" & ValorCadenaConexion(rowConex.Servidor) & ";" & _
            "uid=" & ValorCadenaConexion(rowConex.Usuario) & ";pwd=" & ValorCadenaConexion(rowConex.Contraseña) & ";database=master"
        Dim myConnection As SqlConnection = New SqlConnection(connectionString)
        Dim cadenaSQL As String
        ' Starting sizes are 3 MB for data and 1 MB for the log, each growing by 10%. Single
        ' quotes in the folder path are doubled because it sits inside a SQL literal.
        cadenaSQL = "CREATE DATABASE " & BaseDatosApli & NEmpresa & _
        " ON PRIMARY (NAME = " & BaseDatosApli & NEmpresa & "_Data, " & _
        " FILENAME = '" & ruta.Replace("'", "''") & "\" & BaseDatosApli & NEmpresa & ".mdf', " & _
        " SIZE = 3MB, " & _
        " FILEGROWTH = 10%) " & _
        " LOG ON (NAME = " & BaseDatosApli & NEmpresa & "_Log, " & _
        " FILENAME = '" & ruta.Replace("'", "''") & "\" & BaseDatosApli & NEmpresa & ".ldf', " & _
        " SIZE = 1MB, " & _
        " FILEGROWTH = 10%) "
        Dim myCommand As SqlCommand = New SqlCommand(cadenaSQL, myConnection)
        Try
            myConnection.Open()
            myCommand.ExecuteNonQuery()
            MessageBox.Show("Base de datos creada correctamente.", "Gestion Comercial", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exError As Exception
            ' A failed CREATE DATABASE only shows the exception; the script phase below still
            ' runs.
            MessageBox.Show(exError.ToString)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

        'Se actualiza
        Dim logError As Boolean
        Dim textError As String

        logError = False
        textError = ""

        'Se almacenan los comandos SQL
        Dim comandosSQL As String() = GetTableGenerationSQL()

        ' Same format as the main connection string, but the catalog is the new company database.
        strConexion = "workstation id=" & ValorCadenaConexion(rowConex.Servidor) & ";packet size=4096" & _
        ";data source=" & ValorCadenaConexion(rowConex.Servidor) & _
        ";user id=" & ValorCadenaConexion(rowConex.Usuario) & ";pwd=" & ValorCadenaConexion(rowConex.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(BaseDatosApli & NEmpresa) & ";"

        Try
            'Se abre la conexión
            Conexion = New SqlConnection(strConexion)
            Conexion.Open()
            Conexion.Close()
        Catch ex As Exception

        End Try

        'buscamos la sentencia
        Try
            'Se declara la variable que almacena el comando sql
            Dim comandoSQL As String

            ' Each statement opens, runs and closes on its own, so one failing statement is
            ' reported and the remaining ones still run.
            For Each comandoSQL In comandosSQL
                ' Ignore empty lines
                If (comandoSQL <> "") Then
                    Try
                        Dim Comando As New SqlCommand(comandoSQL, Conexion)

                        'Se abre la conexión
                        Conexion.Open()

                        'Se ejecuta el SQL
                        Comando.ExecuteNonQuery()

                        'Se cierra la base de datos
                        Conexion.Close()
                    Catch ex As Exception
                        'Se indica el error
                        MsgBox("Se ha producido un error al ejecutar el siguiente comando:" & vbNewLine & comandoSQL & vbNewLine & "Error: " & Err.Description, vbCritical)
                    Finally
                        If Conexion.State = ConnectionState.Open Then
                            Conexion.Close()
                        End If
                    End Try
                End If

                ' Lets the window repaint and respond between statements of a long script.
                Application.DoEvents()
            Next
        Catch ex As SqlException
            MsgBox("Hubo un error actualizando la base de datos, sucedió el siguiente error:" & vbNewLine & textError _
                    & vbNewLine & "Revise que el fichero de actualización y la base de datos sean correctos", vbCritical)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the script embedded as &lt;assembly name&gt;.ActuBD.sql and splits it into separate
    ''' statements. Every "GO" followed by CRLF becomes ";" and the text is split on ";". For
    ''' example, "A\r\nGO\r\nB\r\nGO\r\n" becomes "A\r\n", "\r\nB\r\n" and "". The exactly empty
    ''' last piece is skipped by CrearBBDD.
    ''' </summary>
    Private Function GetTableGenerationSQL() As String()
        'Asigna el ensamblado mediante ejecución
        Dim zipAss As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

        'Se carga el archivo SQL al fichero
        'Se obtiene una cadena
        Dim strSQL As String = LoadManifestResource(zipAss.GetName().Name + ".ActuBD.sql")

        'Se formatea la cadena
        strSQL = strSQL.Replace("GO" & vbCrLf, ";")
        Return strSQL.Split(New Char() {";"c})
    End Function
    ''' <summary>
    ''' Reads an embedded resource fully as text. The name must match exactly; otherwise
    ''' GetManifestResourceStream returns Nothing and the StreamReader constructor throws.
    ''' </summary>
    Private Function LoadManifestResource(ByVal name As String)
        'Se declara una corriente
        Dim corriente As Stream

        'Asigna el ensamblado mediante ejecución
        Dim zipAss As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        corriente = zipAss.GetManifestResourceStream(name)

        Dim lector As New System.IO.StreamReader(corriente)

        ' Load the SQL that creates the tables
        Dim sql As String = lector.ReadToEnd()

        lector.Close()

        Return sql
    End Function
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click

        abrirDirectorio.ShowDialog()
        ' The path is replaced only when the folder dialog holds a non-empty selection.
        If abrirDirectorio.SelectedPath <> "" Then
            txtRuta.Text = abrirDirectorio.SelectedPath
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    ''' <summary>
    ''' Edits the selected company. The code and the folder button are locked, so neither the key
    ''' nor the database location can change here. Delete is disabled while editing, and the name is
    ''' preselected for overwriting.
    ''' </summary>
    Private Sub Modificar()

        Modificado = True
        DesBloquear()
        btnEliminar.Enabled = False

        txtCodigo.Enabled = False
        btnAbrir.Enabled = False

        txtDescripcion.Focus()
        txtDescripcion.SelectionStart = 0
        txtDescripcion.SelectionLength = Len(txtDescripcion.Text)

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Bloquear()
        ' Re-running the selection handler reloads the stored values of the still-selected row,
        ' discarding unsaved edits.
        Tabla_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Tabla.SelectedItems.Count > 0 Then
            ' The active company, the one whose database is in use, cannot be deleted.
            If Tabla.SelectedItems(0).Text = Empresa Then
                MsgBox("No se puede eliminar la empresa activa.", vbInformation)
                Exit Sub
            Else
                Eliminar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' After confirmation, deletes the Empresas row and then drops the matching database if it
    ''' exists. txtCodigo was filled from the selected item by Tabla_SelectedIndexChanged, so both
    ''' statements refer to the same company.
    ''' </summary>
    Private Sub Eliminar()
        Dim DsEliminar As New DataSet
        Dim numero As Object

        numero = MsgBox("Se va a eliminar la empresa '" & txtCodigo.Text & "', se eliminaran todos los datos asociados. ¿Desea continuar?", vbQuestion + vbYesNo + vbCritical)

        If numero = vbYes Then
            'Eliminamos el registro de la tabla
            EjecutaSQLPrincipal("DELETE Empresas WHERE NEmpresa='" & txtCodigo.Text.Replace("'", "''") & "'")

            'Eliminamos la base de datos
            EjecutaSQLPrincipal("IF EXISTS (SELECT name FROM master.dbo.sysdatabases WHERE name = N'" & BaseDatosApli & Tabla.SelectedItems(0).Text & "') DROP DATABASE [" & BaseDatosApli & Tabla.SelectedItems(0).Text & "]")

            'Bloquemos el formulario
            Bloquear()
            Limpiar()

            'Cargamos la tabla
            CargarEmpresas()
        End If

    End Sub

    ''' <summary>
    ''' Makes the selected company active. The current Empresa, both connection strings and the
    ''' shared connection are saved first, because ConexionSQL overwrites them even when it fails.
    ''' On success the choice is stored locally, the main window is updated and the dialog closes.
    ''' </summary>
    Private Sub btnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionar.Click
        If Tabla.SelectedItems.Count > 0 Then
            Dim empresaAnterior As String = Empresa
            Dim cadenaConexionAnterior As String = CadenaConexion
            Dim cadenaConexAnterior As String = CadenaConex
            Dim conexionAnterior As SqlConnection = Conexion

            Empresa = Tabla.SelectedItems(0).Text

            If ConexionSQL() = False Then
                'Se restaura la empresa anterior
                Empresa = empresaAnterior
                CadenaConexion = cadenaConexionAnterior
                CadenaConex = cadenaConexAnterior
                Conexion = conexionAnterior

                'Indicamos el error
                MsgBox("No se encuentra la base de datos de la empresa seleccionada, seleccione otra")

            Else
                'Grabamos la última empresa
                Dim data As New clsDatosLocales
                ' Clearing first leaves exactly one row, the last selected company, in the local
                ' Empresa table.
                data.DatosLocales.Empresa.Rows.Clear()
                data.DatosLocales.Empresa.AddEmpresaRow(Empresa)
                data.Guardar()

                'Actualizamos la BBDD
                If NombreEmpresa <> ObtenerNombreEmpresa() Then
                    ActualizarBD()
                    NombreEmpresa = ObtenerNombreEmpresa()
                End If

                'Mostramos el nombre de la empresa activa
                Principal.Text = NombreEmpresa
                Principal.lbStatus.Text = NombreEmpresa

                'Ponemos los parámetros de la aplicación
                Aplicacion = New clsAplicacion

                'Se cierra la ventana
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Points the shared connection values at the active company's database and returns True if it
    ''' is usable. Code "00" maps to BaseDatosApli itself and any other code to BaseDatosApli
    ''' followed by the code; for example, "03" gives BaseDatosApli &amp; "03". CadenaConexion,
    ''' CadenaConex and Conexion are overwritten before the test, whatever the outcome.
    ''' </summary>
    Private Function ConexionSQL() As Boolean
        Dim logError As Boolean
        Dim textError As String
        Dim CadenaBBDD As String

        'Se carga la configuración local
        Dim data As New clsDatosLocales

        'Se carga la tabla de conexión
        Dim rowConex As dsDatosLocales.ConexionSQLRow
        rowConex = data.DatosLocales.ConexionSQL(0)

        'Hallamos el nombre de la BBDD
        Select Case Empresa
            Case "00" : CadenaBBDD = BaseDatosApli
            Case Else : CadenaBBDD = BaseDatosApli & Empresa
        End Select

        'Hallamos la cadena de conexión
        Dim strConexion As String = "workstation id=" & ValorCadenaConexion(rowConex.Servidor) & ";packet size=4096" & _
            ";data source=" & ValorCadenaConexion(rowConex.Servidor) & _
        ";user id=" & ValorCadenaConexion(rowConex.Usuario) & ";pwd=" & ValorCadenaConexion(rowConex.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(CadenaBBDD) & ";"

        'La asignamos a las variables
        CadenaConexion = strConexion
        CadenaConex = strConexion

        logError = False
        textError = ""
        Try
            'Se abre la conexión
            Conexion = New SqlConnection(strConexion)
            Conexion.Open()
            Conexion.Close()

            Dim ds As New DataSet
            ' A failure of this query, for example a database without a clientes table, also makes
            ' the function return False, so a reachable database without that table is rejected.
            ConsultaSQL("Select NCliente From clientes", ds)
        Catch ex As Exception
            logError = True
            textError = ex.Message
        Finally
            ModuloComun.Conexion.Close()
        End Try

        Return (Not (logError))

    End Function
    Private Sub btnReiniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReiniciar.Click

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
