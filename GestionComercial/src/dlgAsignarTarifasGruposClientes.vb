Imports System.Data.SqlClient

''' <summary>
''' Assigns a tariff (opened from dlgTarifas) or a tariff group (opened from dlgGruposTarifas) to
''' the customers ticked in the list. NTarifaGrupoInicial preselects the tariff or group.
''' </summary>
Public Class dlgAsignarTarifasGruposClientes
    ''' <summary>
    ''' Zero means no preselection; any other value is tried as the combo's SelectedValue.
    ''' </summary>
    Public NTarifaGrupoInicial As Integer

    ''' <summary>
    ''' True when the window assigns tariff groups (Clientes.NGrupoTarifa) instead of tariffs
    ''' (Clientes.NTarifa).
    ''' </summary>
    Private ModoGrupos As Boolean

    Private Sub dlgAsignarTarifasGruposClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The mode depends on Owner, so the caller must pass the owner when showing the dialog.
        ' Without an owner, or with any other owner, the dialog works on tariffs.
        ModoGrupos = TypeOf Me.Owner Is dlgGruposTarifas
        Dim dtTarifas As New DataTable
        If ModoGrupos Then
            Me.Text = "Asignar Grupo de Tarifas a Clientes"
            lbTarifa.Text = "Grupo de Tarifas :"
            ' Both queries alias their columns to Codigo and Nombre, so the same combo bindings
            ' serve either mode. Nombre reads as "code - name", for example "3 - Mayoristas".
            ConsultaSQL("SELECT NGrupo AS Codigo, CAST(NGrupo AS varchar) + ' - ' + Nombre AS Nombre FROM GruposTarifas ORDER BY NGrupo", dtTarifas, -1)
        Else
            Me.Text = "Asignar Tarifa a Clientes"
            ConsultaSQL("SELECT NTarifa AS Codigo, CAST(NTarifa AS varchar) + ' - ' + Nombre AS Nombre FROM Tarifas ORDER BY NTarifa", dtTarifas, -1)
        End If
        cbTarifa.DisplayMember = "Nombre"
        cbTarifa.ValueMember = "Codigo"
        cbTarifa.DataSource = dtTarifas
        ' cbTarifa is already bound here, so the preselected code is looked up among the loaded
        ' rows.
        If NTarifaGrupoInicial <> 0 Then cbTarifa.SelectedValue = NTarifaGrupoInicial
        CargarClientes()
    End Sub

    ''' <summary>
    ''' The LEFT join keeps customers with no tariff or group, whose Actual is then null. A new
    ''' table is bound on each call, which rebuilds the rows and drops earlier ticks.
    ''' </summary>
    Private Sub CargarClientes()
        Dim dt As New DataTable
        If ModoGrupos Then
            ConsultaSQL("SELECT Clientes.NCliente, Clientes.Nombre, GruposTarifas.Nombre AS Actual FROM Clientes LEFT OUTER JOIN GruposTarifas ON Clientes.NGrupoTarifa = GruposTarifas.NGrupo ORDER BY Clientes.NCliente", dt, -1)
        Else
            ConsultaSQL("SELECT Clientes.NCliente, Clientes.Nombre, Tarifas.Nombre AS Actual FROM Clientes LEFT OUTER JOIN Tarifas ON Clientes.NTarifa = Tarifas.NTarifa ORDER BY Clientes.NCliente", dt, -1)
        End If
        ' Only the designer columns are shown, not one per query column.
        dgClientes.AutoGenerateColumns = False
        dgClientes.DataSource = dt
    End Sub

    Private Sub MarcarTodos(ByVal Marcar As Boolean)
        For Each Fila As DataGridViewRow In dgClientes.Rows
            Fila.Cells(cSeleccion.Index).Value = Marcar
        Next
    End Sub

    Private Sub btnTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodos.Click
        MarcarTodos(True)
    End Sub

    Private Sub btnNinguno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNinguno.Click
        MarcarTodos(False)
    End Sub

    Private Sub btnAsignar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignar.Click
        ' Commits a checkbox still in edit, so the last tick clicked is counted.
        dgClientes.EndEdit()
        If cbTarifa.SelectedIndex < 0 Then
            MsgBox("Debe seleccionar " & IIf(ModoGrupos, "un grupo de tarifas", "una tarifa"), MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Asignados As Integer = 0
        ' The updated column follows ModoGrupos. The value written is the combo's Codigo, not its
        ' displayed text.
        Dim Sql As String = IIf(ModoGrupos, "UPDATE Clientes SET NGrupoTarifa=@Tarifa WHERE NCliente=@NCliente", "UPDATE Clientes SET NTarifa=@Tarifa WHERE NCliente=@NCliente")
        For Each Fila As DataGridViewRow In dgClientes.Rows
            ' A tick that is null reads as False through ExtraeCampo, so that row is skipped.
            If CBool(ExtraeCampo(Fila.Cells(cSeleccion.Index).Value, False, "dd/MM/yy")) Then
                Dim Parametros As SqlParameter() = {New SqlParameter("@Tarifa", cbTarifa.SelectedValue), New SqlParameter("@NCliente", CStr(Fila.Cells(cNCliente.Index).Value))}
                EjecutaSQL(Sql, True, Parametros, Nothing)
                ' Counts ticked rows sent to the database, not rows the database reports as
                ' changed.
                Asignados += 1
            End If
        Next
        ' With nothing ticked, no statement has run and the grid keeps its ticks.
        If Asignados = 0 Then
            MsgBox("Debe marcar algún cliente", MsgBoxStyle.Information)
        Else
            MsgBox("Asignado a " & Asignados & " cliente(s)", MsgBoxStyle.Information)
            ' Reloads so Actual shows the new assignment.
            CargarClientes()
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
