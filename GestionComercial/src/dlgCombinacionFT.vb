Imports System.Data.SqlClient

''' <summary>
''' The technical-sheet values of one size/colour combination of an article: the characteristics
''' of the template NPlantilla, grouped, with the values stored for the combination
''' (CaracteristicasArticulosCompraVenta). Aceptar stores the values typed and returns OK.
''' </summary>
Public Class dlgCombinacionFT
    ''' <summary>
    ''' The caller sets these before ShowDialog. NArticulo and NPlantilla choose the data;
    ''' Plantilla, Talla and Color fill the label, and Talla and Color also select the combination's
    ''' rows.
    ''' </summary>
    Public NArticulo As Integer
    Public NPlantilla As Integer
    Public Plantilla As String = ""
    ''' <summary>
    ''' An empty Talla or Color means the combination has no size or colour. Reads and deletes
    ''' compare against ISNULL(...,''), so a stored NULL matches "".
    ''' </summary>
    Public Talla As String = ""
    Public Color As String = ""

    Private dtCaracteristicas As DataTable

    Private Sub dlgCombinacionFT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbCombinacion.Text = "Plantilla: " & Plantilla & "   Talla: " & Talla & "   Color: " & Color
        ' The INNER JOIN drops template entries whose characteristic no longer exists. Valor
        ' starts as a null text column, filled below from the stored values.
        dtCaracteristicas = ConsultaSQLParametros("SELECT cg.Grupo, cg.Indice, cg.NumImpresion, cg.PedirAlImprimir, ce.Codigo AS NCaracteristica, ce.Nombre, CAST(NULL AS nvarchar(255)) AS Valor " &
            "FROM CaracteristicasGrupos cg INNER JOIN CaracteristicasEspeciales ce ON cg.NCaracteristica = ce.Codigo WHERE cg.NGrupo=@NPlantilla ORDER BY cg.Grupo, cg.Indice",
            New SqlParameter("@NPlantilla", NPlantilla))
        ' Valor is made writable both for the copy loop below and for editing in the grid.
        dtCaracteristicas.Columns("Valor").ReadOnly = False
        Dim dtValores As DataTable = ConsultaSQLParametros("SELECT NCaracteristica, NomGrupo, Valor FROM CaracteristicasArticulosCompraVenta WHERE NArticulo=@NArticulo AND ISNULL(Talla,'')=@Talla AND ISNULL(Color,'')=@Color",
            New SqlParameter("@NArticulo", NArticulo), New SqlParameter("@Talla", CStr(Talla)), New SqlParameter("@Color", CStr(Color)))
        ' Stored values are matched on characteristic and group, with a null group read as "". The
        ' same characteristic in two groups therefore keeps two separate values, and a
        ' characteristic with no stored value stays NULL.
        For Each Fila As DataRow In dtCaracteristicas.Rows
            For Each Valor As DataRow In dtValores.Rows
                If CStr(Valor("NCaracteristica")) = CStr(Fila("NCaracteristica")) AndAlso CStr(ExtraeCampo(Valor("NomGrupo"), "", "dd/MM/yy")) = CStr(ExtraeCampo(Fila("Grupo"), "", "dd/MM/yy")) Then
                    Fila("Valor") = Valor("Valor")
                End If
            Next
        Next
        dgCaracteristicas.AutoGenerateColumns = False
        dgCaracteristicas.DataSource = dtCaracteristicas
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Commits the cell being edited before the values are written.
        dgCaracteristicas.EndEdit()
        ' The combination's values are replaced as a whole.
        EjecutaSQL("DELETE FROM CaracteristicasArticulosCompraVenta WHERE NArticulo=@NArticulo AND ISNULL(Talla,'')=@Talla AND ISNULL(Color,'')=@Color", True,
            New SqlParameter() {New SqlParameter("@NArticulo", NArticulo), New SqlParameter("@Talla", CStr(Talla)), New SqlParameter("@Color", CStr(Color))}, Nothing)
        For Each Fila As DataRow In dtCaracteristicas.Rows
            ' Only non-empty values are inserted. Clearing a cell therefore removes that
            ' characteristic's value for the combination once the delete above has run.
            If CStr(ExtraeCampo(Fila("Valor"), "", "dd/MM/yy")) <> "" Then
                ' Indice, NumImpresion, NomGrupo and PedirAlImprimir are copied from the template
                ' row, so the stored values keep the template's order and print settings.
                EjecutaSQL("INSERT INTO CaracteristicasArticulosCompraVenta (NArticulo,Indice,NCaracteristica,Valor,Talla,Color,NumImpresion,NomGrupo,PedirAlImprimir) VALUES (@NArticulo,@Indice,@NCaracteristica,@Valor,@Talla,@Color,@NumImpresion,@NomGrupo,@PedirAlImprimir)", True,
                    New SqlParameter() {New SqlParameter("@NArticulo", NArticulo), New SqlParameter("@Indice", ExtraeCampo(Fila("Indice"), 0, "dd/MM/yy")), New SqlParameter("@NCaracteristica", Fila("NCaracteristica")),
                        New SqlParameter("@Valor", CStr(Fila("Valor"))), New SqlParameter("@Talla", IIf(CStr(Talla) = "", DBNull.Value, Talla)), New SqlParameter("@Color", IIf(CStr(Color) = "", DBNull.Value, Color)),
                        New SqlParameter("@NumImpresion", ExtraeCampo(Fila("NumImpresion"), 0, "dd/MM/yy")), New SqlParameter("@NomGrupo", CStr(ExtraeCampo(Fila("Grupo"), "", "dd/MM/yy"))), New SqlParameter("@PedirAlImprimir", ExtraeCampo(Fila("PedirAlImprimir"), False, "dd/MM/yy"))}, Nothing)
            End If
        Next
        ' OK is returned only after every write has been issued.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
