Imports System.Data.SqlClient

''' <summary>
''' Gives the articles listed in dtArticulos, all with the technical-sheet template NPlantilla, the
''' same value for the characteristics filled in here: the value replaces the one of every
''' combination of each article (a characteristic left empty is not touched).
''' </summary>
Public Class dlgAsignarValoresFTArticulos
    ''' <summary>
    ''' NPlantilla selects the template characteristics; Plantilla is used only in the caption. The
    ''' caller fills dtArticulos before showing the dialog.
    ''' </summary>
    Public NPlantilla As Integer
    Public Plantilla As String = ""
    Public dtArticulos As New dsAplicacion.ArticulosDataTable

    ''' <summary>
    ''' Holds the template characteristics plus the values typed in the grid. Load fills it and
    ''' Aceptar reads it.
    ''' </summary>
    Private dtCaracteristicas As DataTable

    Private Sub dlgAsignarValoresFTArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbPlantilla.Text = "Plantilla: " & Plantilla & "   (" & dtArticulos.Rows.Count & " artículos)"
        ' Valor is a NULL cast, so every characteristic starts empty.
        dtCaracteristicas = ConsultaSQLParametros("SELECT cg.Grupo, cg.Indice, cg.NumImpresion, cg.PedirAlImprimir, ce.Codigo AS NCaracteristica, ce.Nombre, CAST(NULL AS nvarchar(255)) AS Valor " &
            "FROM CaracteristicasGrupos cg INNER JOIN CaracteristicasEspeciales ce ON cg.NCaracteristica = ce.Codigo WHERE cg.NGrupo=@NPlantilla ORDER BY cg.Grupo, cg.Indice",
            New SqlParameter("@NPlantilla", NPlantilla))
        ' Lets the grid write the typed value into the computed Valor column.
        dtCaracteristicas.Columns("Valor").ReadOnly = False
        dgCaracteristicas.AutoGenerateColumns = False
        dgCaracteristicas.DataSource = dtCaracteristicas
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Commits the cell still in edit, so its value reaches dtCaracteristicas.
        dgCaracteristicas.EndEdit()
        For Each Articulo As DataRow In dtArticulos.Rows
            For Each Fila As DataRow In dtCaracteristicas.Rows
                Dim Valor As String = CStr(ExtraeCampo(Fila("Valor"), "", "dd/MM/yy"))
                ' Empty characteristics are skipped, leaving the stored values untouched.
                If Valor = "" Then Continue For
                Dim Grupo As String = CStr(ExtraeCampo(Fila("Grupo"), "", "dd/MM/yy"))
                ' The UPDATE ignores Talla and Color, so every combination row of the article gets
                ' the value. For example, three size/colour rows give Cambiadas = 3. ISNULL lets a
                ' stored null group match an empty Grupo.
                Dim Cambiadas As Integer = EjecutaSQL("UPDATE CaracteristicasArticulosCompraVenta SET Valor=@Valor WHERE NArticulo=@NArticulo AND NCaracteristica=@NCaracteristica AND ISNULL(NomGrupo,'')=@NomGrupo", True,
                    New SqlParameter() {New SqlParameter("@Valor", Valor), New SqlParameter("@NArticulo", Articulo("NArticulo")), New SqlParameter("@NCaracteristica", Fila("NCaracteristica")), New SqlParameter("@NomGrupo", Grupo)}, Nothing)
                ' An article without the characteristic yet gets it for all its combinations.
                If Cambiadas <= 0 Then
                    ' Only one row is inserted, with NULL Talla and Color. Indice, NumImpresion
                    ' and PedirAlImprimir are copied from the template, with nulls turned into 0
                    ' or False.
                    EjecutaSQL("INSERT INTO CaracteristicasArticulosCompraVenta (NArticulo,Indice,NCaracteristica,Valor,Talla,Color,NumImpresion,NomGrupo,PedirAlImprimir) VALUES (@NArticulo,@Indice,@NCaracteristica,@Valor,NULL,NULL,@NumImpresion,@NomGrupo,@PedirAlImprimir)", True,
                        New SqlParameter() {New SqlParameter("@NArticulo", Articulo("NArticulo")), New SqlParameter("@Indice", ExtraeCampo(Fila("Indice"), 0, "dd/MM/yy")), New SqlParameter("@NCaracteristica", Fila("NCaracteristica")),
                            New SqlParameter("@Valor", Valor), New SqlParameter("@NumImpresion", ExtraeCampo(Fila("NumImpresion"), 0, "dd/MM/yy")), New SqlParameter("@NomGrupo", Grupo), New SqlParameter("@PedirAlImprimir", ExtraeCampo(Fila("PedirAlImprimir"), False, "dd/MM/yy"))}, Nothing)
                End If
            Next
        Next
        ' OK is returned after every article and characteristic pair has been written.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancelling writes nothing, since all writes happen in Aceptar.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
