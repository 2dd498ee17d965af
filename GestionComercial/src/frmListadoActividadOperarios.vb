' Lists production activity per work team, with each team's members' names and how many units were
' OK, balance (Saldo) or discard (Desechar), plus the grand totals. Loading the form fills the
' process combo, whose Codigo values the process filter uses. The filter button calls Filtrar,
' which builds optional date and process conditions, runs one summary query and then one name
' lookup per team through ObtenerComponentesEquipo. The checkboxes only show or hide their filter
' inputs; Filtrar reads their Checked state directly.
Imports System.Data.SqlClient

Public Class frmListadoActividadOperarios

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub Filtrar()
        Dim mFiltro As String
        Dim mFiltroTiempo As String
        Dim mFiltroDesechar As String

        Dim DtConsulta As New DataTable
        Dim RwActual As DataRow
        Dim IUnidades As Integer
        Dim IComentario As String

        Dim VSQL As String
        Dim f As Integer
        Dim o As Integer
        Dim i As Integer

        Dim IUdsFabricadas As Integer
        Dim IUdsDesechar As Integer
        Dim IUdsOK As Integer
        Dim IUdsSaldo As Integer
        Dim ITotalOK As Integer
        Dim ITotalSaldo As Integer
        Dim ITotalDesechar As Integer
        Dim ITiempoTrabajado As Double
        Dim ITTrabajado As TimeSpan
        Dim ITotalTrabajado As TimeSpan

        If chFecha.Checked = True Then
            ' Minutes are kept and seconds are forced to 00, so both range ends fall on a whole
            ' minute and BETWEEN includes both.
            mFiltro = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "'"
        Else
            mFiltro = ""
        End If

        If chProceso.Checked = True Then
            ' The code chosen in cbProceso is compared to NProceso, with single quotes doubled so
            ' the value stays inside the literal.
            mFiltroDesechar = " AND NProceso='" & Replace(CStr(cbProceso.SelectedValue), "'", "''") & "'"
        Else
            mFiltroDesechar = ""
        End If

        Dim VMFiltro As String
        ' The same combined condition is appended to all three subqueries, so every category is
        ' counted over the same set of rows.
        VMFiltro = mFiltro & mFiltroDesechar

        'Equipos Validados
        'Datos Desechar OK

        dgOperarios.Visible = False
        ' Clearing first stops a second Filtrar from adding rows after the earlier ones.
        dgOperarios.Rows.Clear()
        ' Each branch counts distinct units by the NOrden/IDLineaArticulo/ID key for one category,
        ' fills the other two columns with 0, and the outer SUM merges them into one row per team.
        ' Rows with no team (NULL or 0) are left out. OK = 1 means OK; OK = 0 with NivelSaldo > 0
        ' means balance; OK = 0 with NivelSaldo = 0 means discard.
        ConsultaSQL("SELECT SUM(T1.OK) AS OK, SUM(T1.Saldos) AS Saldos, SUM(T1.Desechar) AS Desechar, T1.NEquipo " & _
                                   "FROM  " & _
                                   "( SELECT NEquipo, COUNT(DISTINCT NOrden + '/' + CAST(IDLineaArticulo AS VARCHAR) + '/' + CAST(ID AS VARCHAR)) AS OK, 0 AS Saldos, 0 AS Desechar " & _
                                   "FROM DetalleUnidadesProduccion " & _
                                   "WHERE (ISNULL(NEquipo, 0) > 0) AND (Ok = 1)" & VMFiltro & _
                                   " GROUP BY NEquipo " & _
                                   "UNION " & _
                                   "SELECT NEquipo, 0 AS OK, COUNT(DISTINCT NOrden + '/' + CAST(IDLineaArticulo AS VARCHAR) + '/' + CAST(ID AS VARCHAR)) AS Saldos, 0 AS Desechar " & _
                                   "FROM  DetalleUnidadesProduccion " & _
                                   "WHERE (ISNULL(NEquipo, 0) > 0) AND (Ok = 0) AND (NivelSaldo > 0)" & VMFiltro & _
                                   " GROUP BY NEquipo " & _
                                   "UNION " & _
                                   "SELECT NEquipo, 0 AS OK, 0 AS Saldos, COUNT(DISTINCT NOrden + '/' + CAST(IDLineaArticulo AS VARCHAR) + '/' + CAST(ID AS VARCHAR)) AS Desechar " & _
                                   "FROM DetalleUnidadesProduccion  " & _
                                   "WHERE (ISNULL(NEquipo, 0) > 0) AND (Ok = 0) AND (NivelSaldo = 0)" & VMFiltro & _
                                   " GROUP BY NEquipo) AS T1  " & _
                                   "GROUP BY T1.NEquipo ORDER BY T1.NEquipo", DtConsulta, -1)

        For Each RwActual In DtConsulta.Rows
            IUdsOK = ExtraeCampo(RwActual("OK"), 0, "dd/MM/yy")
            IUdsSaldo = ExtraeCampo(RwActual("Saldos"), 0, "dd/MM/yy")
            IUdsDesechar = ExtraeCampo(RwActual("Desechar"), 0, "dd/MM/yy")
            ' A team's fabricated units are the sum of the three categories, e.g. OK 3 + Saldo 1 +
            ' Desechar 2 = 6.
            IUnidades = IUdsOK + IUdsSaldo + IUdsDesechar

            ' The totals start at the Integer default of 0 on every call, so they cover only the
            ' rows of this query.
            IUdsFabricadas = IUdsFabricadas + IUnidades
            ITotalOK = ITotalOK + IUdsOK
            ITotalSaldo = ITotalSaldo + IUdsSaldo
            ITotalDesechar = ITotalDesechar + IUdsDesechar


            i = dgOperarios.Rows.Add()
            ' A separate query runs for each team row to get its members' names.
            dgOperarios.Rows(i).Cells(cOperario.Name).Value = ObtenerComponentesEquipo(ExtraeCampo(RwActual("NEquipo"), "", "dd/MM/yy"))
            dgOperarios.Rows(i).Cells(cUdsFabricadas.Name).Value = IUnidades
            dgOperarios.Rows(i).Cells(cUdsOK.Name).Value = IUdsOK
            dgOperarios.Rows(i).Cells(cUdsSaldo.Name).Value = IUdsSaldo
            dgOperarios.Rows(i).Cells(cUdsDesechar.Name).Value = IUdsDesechar

            dgOperarios.Rows(i).Cells(cUdsOK.Name).Style.BackColor = Color.LightGreen
            dgOperarios.Rows(i).Cells(cUdsSaldo.Name).Style.BackColor = Color.Moccasin
            dgOperarios.Rows(i).Cells(cUdsDesechar.Name).Style.BackColor = Color.Salmon
        Next


        dgOperarios.Visible = True

        ' The totals are set after the loop, so with no matching rows every label shows 0.
        lbTotalFabricadas.Text = IUdsFabricadas
        lbTotalOK.Text = ITotalOK
        lbTotalSaldo.Text = ITotalSaldo
        lbTotalDesechar.Text = ITotalDesechar


    End Sub

    Private Function ObtenerComponentesEquipo(ByVal NEquipo As Integer) As String
        Dim RwActual As DataRow
        Dim CADENA As String
        Dim DtOperarios As New DataTable

        ' Collects the name of each operator linked to the team in Equipos.
        ConsultaSQL("SELECT Operarios.Nombre FROM Equipos INNER JOIN Operarios ON Equipos.NOperario = Operarios.NOperario " & _
                                     "WHERE NEquipo='" & NEquipo & "'", DtOperarios, -1)
        For Each RwActual In DtOperarios.Rows
            ' Each name is followed by ", ", e.g. "A, B, ".
            CADENA = CADENA & ExtraeCampo(RwActual("Nombre"), "", "dd/MM/yy") & ", "
        Next

        ' With no names CADENA is still Nothing, whose Len is 0, so "" is returned. Otherwise the
        ' last two characters are cut, so "A, B, " becomes "A, B".
        If Len(CADENA) > 0 Then
            Return Mid(CADENA, 1, Len(CADENA) - 2)
        Else
            Return ""
        End If

    End Function

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoActividadOperarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmListadoActividadOperarios_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' ControlBox is turned off again on each resize.
        Me.ControlBox = False
    End Sub

    Private Sub chFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked = True Then
            pFecha.Visible = True
        Else
            pFecha.Visible = False
        End If
    End Sub

    Private Sub chProceso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProceso.CheckedChanged
        If chProceso.Checked = True Then
            cbProceso.Visible = True
        Else
            cbProceso.Visible = False
        End If
    End Sub

    Private Sub frmListadoActividadOperarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarProcesos()
    End Sub

    Private Sub CargarProcesos()
        Dim RsProcesos As New DataTable
        ConsultaSQL("SELECT * FROM ProcesosProduccion ORDER BY Codigo", RsProcesos, -1)
        ' Codigo is the value Filtrar places in the NProceso condition. Nombre is the text shown
        ' to the user.
        cbProceso.ValueMember = "Codigo"
        cbProceso.DisplayMember = "Nombre"
        ' The members are set before DataSource so the binding uses these columns from the start.
        cbProceso.DataSource = RsProcesos
    End Sub
End Class
