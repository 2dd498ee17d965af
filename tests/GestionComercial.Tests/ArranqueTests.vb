Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GestionComercial

' The start: after the program's own start (ProgramaFixture: licence demo, connection, database created from
' ActuBD.sql), the seeded operator logs in through the program's validation and the main window builds its menu
' from GruposMenu, Menu and PermisosMenu.
<Collection("Programa")>
Public Class ArranqueTests
    Private ReadOnly Programa As ProgramaFixture

    Public Sub New(ByVal Programa As ProgramaFixture)
        Me.Programa = Programa
    End Sub

    <Fact>
    Public Sub ElOperarioEntraYElMenuSaleDeLaBaseDeDatos()
        Assert.True(versionDemo)
        Assert.False(ModuloComun.Validar("admin", "otra"))
        Assert.True(ModuloComun.Validar("admin", "admin"))
        Assert.Equal("admin", OperarioActual)

        ' The menu groups the operator's permissions reach, as the database has them.
        Dim Concedidos = DatosPermisos.Rows.Cast(Of DataRow).Where(Function(f) CBool(f("Valor"))).Select(Function(f) CInt(f("ID"))).ToList()
        Assert.NotEmpty(Concedidos)
        Dim Grupos As DataTable = Consultar("SELECT GruposMenu.Texto, GruposMenu.Orden, PermisosMenu.Permiso FROM GruposMenu INNER JOIN Menu ON GruposMenu.IDGrupo = Menu.IDGrupo INNER JOIN PermisosMenu ON Menu.ID = PermisosMenu.IDMenu ORDER BY GruposMenu.Orden")
        Dim Esperados As String() = Grupos.Rows.Cast(Of DataRow).Where(Function(f) Concedidos.Contains(CInt(f("Permiso")))).Select(Function(f) CStr(f("Texto"))).Distinct().ToArray()
        Assert.Contains("Ventas", Esperados)

        Using Ventana As frmPrincipal = AbrirPrincipal()
            Assert.Equal(Esperados, GruposDelMenu(Ventana))
            Assert.Contains("Clientes", ElementosDelGrupo(Ventana, "Ventas"))
        End Using

        ' Without its PermisosMenu row the item leaves the menu; with it back, it returns.
        Dim IDMenu As Integer = CInt(Consultar("SELECT Menu.ID FROM Menu INNER JOIN GruposMenu ON Menu.IDGrupo = GruposMenu.IDGrupo WHERE Menu.Texto=@Texto AND GruposMenu.Texto=@Grupo", "Clientes", "Ventas").Rows(0)(0))
        Dim Permisos As DataTable = Consultar("SELECT Permiso FROM PermisosMenu WHERE IDMenu=@ID", IDMenu)
        Assert.NotEmpty(Permisos.Rows)
        Ejecutar("DELETE FROM PermisosMenu WHERE IDMenu=@ID", IDMenu)
        Try
            Using Ventana As frmPrincipal = AbrirPrincipal()
                Assert.DoesNotContain("Clientes", ElementosDelGrupo(Ventana, "Ventas"))
                Assert.Contains("Ventas", GruposDelMenu(Ventana))
            End Using
        Finally
            For Each f As DataRow In Permisos.Rows
                Ejecutar("INSERT INTO PermisosMenu (IDMenu, Permiso) VALUES (@ID, @Permiso)", IDMenu, f("Permiso"))
            Next
        End Try
        Using Ventana As frmPrincipal = AbrirPrincipal()
            Assert.Contains("Clientes", ElementosDelGrupo(Ventana, "Ventas"))
        End Using
    End Sub

    ''' <summary>The main window as the splash opens it (Show runs its Load, which builds the menu).</summary>
    Private Shared Function AbrirPrincipal() As frmPrincipal
        Dim Ventana As New frmPrincipal
        Ventana.Show()
        Application.DoEvents()
        Return Ventana
    End Function

    Private Shared Function GruposDelMenu(ByVal Ventana As frmPrincipal) As String()
        Dim Botones As ToolStrip = CType(Ventana.Controls.Find("Botones", True)(0), ToolStrip)
        Return Botones.Items.OfType(Of ToolStripButton).Select(Function(b) b.Text).ToArray()
    End Function

    ''' <summary>The items of a group: the tree the window fills when the group's button is pressed.</summary>
    Private Shared Function ElementosDelGrupo(ByVal Ventana As frmPrincipal, ByVal Grupo As String) As List(Of String)
        Dim Botones As ToolStrip = CType(Ventana.Controls.Find("Botones", True)(0), ToolStrip)
        Botones.Items.OfType(Of ToolStripButton).First(Function(b) b.Text = Grupo).PerformClick()
        Dim Arbol As TreeView = CType(Ventana.Controls.Find("ArbolMenu", True)(0), TreeView)
        Dim Textos As New List(Of String)
        Dim Pendientes As New Stack(Of TreeNode)(Arbol.Nodes.Cast(Of TreeNode))
        While Pendientes.Count > 0
            Dim Nodo As TreeNode = Pendientes.Pop()
            Textos.Add(Nodo.Text)
            For Each Hijo As TreeNode In Nodo.Nodes
                Pendientes.Push(Hijo)
            Next
        End While
        Return Textos
    End Function

    Private Function Consultar(ByVal SQL As String, ParamArray Valores() As Object) As DataTable
        Dim Tabla As New DataTable
        Using Con As New SqlConnection(conexionPrincipal.ConnectionString), Cmd As New SqlCommand(SQL, Con)
            Parametros(Cmd, SQL, Valores)
            Using Adaptador As New SqlDataAdapter(Cmd)
                Adaptador.Fill(Tabla)
            End Using
        End Using
        Return Tabla
    End Function

    Private Sub Ejecutar(ByVal SQL As String, ParamArray Valores() As Object)
        Using Con As New SqlConnection(conexionPrincipal.ConnectionString), Cmd As New SqlCommand(SQL, Con)
            Parametros(Cmd, SQL, Valores)
            Con.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The values go to the @names of the statement, in the order they appear.</summary>
    Private Shared Sub Parametros(ByVal Cmd As SqlCommand, ByVal SQL As String, ByVal Valores() As Object)
        Dim Nombres = Text.RegularExpressions.Regex.Matches(SQL, "@\w+").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Value).Distinct().ToList()
        For i As Integer = 0 To Valores.Length - 1
            Cmd.Parameters.AddWithValue(Nombres(i), Valores(i))
        Next
    End Sub
End Class
