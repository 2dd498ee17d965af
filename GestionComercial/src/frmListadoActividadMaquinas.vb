''' <summary>
''' Builds a per-machine activity report for a chosen time range: units produced, split into OK,
''' saldo and discard, and running versus stopped time, with a second pair of times that counts only
''' state records carrying an equipment number. Pressing Filtrar runs Filtrar, which sends one SQL
''' query, writes one grid row per machine from it, and keeps running totals that end up in the
''' summary labels. When a machine has no state record overlapping the range, Filtrar calls
''' ObtenerEstadoAnteriorMaquina to learn its last state before the range. It then credits the whole
''' range as running or stopped. Close and Escape shut the form, and the date checkbox shows or
''' hides the date panel.
''' </summary>
Public Class frmListadoActividadMaquinas

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub
    Private Sub Filtrar()
        ' Campos stays Nothing when the date checkbox is off, and concatenating Nothing adds no
        ' text. Unit counts then cover all dates, while running and stopped times are always
        ' bounded by the two pickers.
        Dim dt As New DataTable, f As Integer, i As Integer, Campos As String, CamposMarchasParos As String
        If chFecha.Checked Then
            ' Both ends are formatted to the minute with seconds forced to 00, so 10:15:42 filters
            ' as 10:15:00; the same text form is used throughout the query.
            Campos = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "'"
        End If
        ' A state record counts if it overlaps the range, which is also the clip window; an open
        ' record runs to the end of the range.
        CamposMarchasParos = " AND (FechaInicio <= '" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "' " & _
             "AND isnull(FechaFin,'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "') >= '" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "')"
        ' Campos1 is the only filter applied to the three unit-count subqueries.
        Dim Campos1 As String = Campos
        Dim TotalOK As Integer, TotalSaldo As Integer, TotalDesechar As Integer, TotalFabricadas As Integer
        Dim TotalTiempoMarcha As Integer, TotalTiempoParo As Integer
        Dim TotalTiempoMarchaValidacion As Integer, TotalTiempoParoValidacion As Integer
        Dim UdsOK As Integer, UdsSaldo As Integer, UdsDesechar As Integer
        Dim TiempoMarcha As Integer, TiempoParo As Integer, TiempoTotal As Integer
        Dim TiempoMarchaValidacion As Integer, TiempoParoValidacion As Integer, TiempoTotalValidacion As Integer
        Dim Tiempo As TimeSpan


        ' The grid is hidden while it is rebuilt and shown again after the loop. Clearing first
        ' means a second Filtrar replaces the rows instead of appending to them.
        dgMaquinas.Visible = False
        dgMaquinas.Rows.Clear()
        ' T1 counts distinct units per machine as NOrden/IDLineaArticulo/ID keys in three disjoint
        ' groups: Ok=1, Ok=0 with NivelSaldo>0, and Ok=0 with NivelSaldo=0. The outer SUM folds
        ' the three UNION rows into one. RIGHT JOIN Maquinas keeps every machine even with no
        ' units. T2 sums clipped seconds of records with EstadoMaquina 1 (running) and 0
        ' (stopped). T4 repeats T2 for records with NEquipo>0 only. Machines missing from T1, T2
        ' or T4 get NULL in those columns.
        ConsultaSQL("SELECT SUM(T1.OK) AS OK, SUM(T1.Saldos) AS Saldos, " & _
                    "SUM(T1.Desechar) AS Desechar, T2.TiempoMarcha, T2.TiempoParo, " & _
                            "T4.TiempoMarchaValidacion, T4.TiempoParoValidacion, " & _
                    "Maquinas.Codigo, Maquinas.Nombre AS Maquina " & _
                    "FROM  ( SELECT NMaquina, COUNT(DISTINCT NOrden + '/' + CAST(IDLineaArticulo AS VARCHAR) + '/' + CAST(ID AS VARCHAR)) AS OK, " & _
                    "0 AS Saldos, 0 AS Desechar FROM DetalleUnidadesProduccion " & _
                    "WHERE (ISNULL(NMaquina, 0) > 0) AND (Ok = 1)" & Campos1 & " GROUP BY NMaquina " & _
                    "UNION " & _
                    "SELECT NMaquina, 0 AS OK, COUNT(DISTINCT NOrden + '/' + CAST(IDLineaArticulo AS VARCHAR) + '/' + CAST(ID AS VARCHAR)) AS Saldos, 0 AS Desechar " & _
                    "FROM  DetalleUnidadesProduccion " & _
                    "WHERE (ISNULL(NMaquina, 0) > 0) AND (Ok = 0) " & _
                    "AND (NivelSaldo > 0)" & Campos1 & " GROUP BY NMaquina " & _
                    "UNION " & _
                    "SELECT NMaquina, 0 AS OK, 0 AS Saldos, COUNT(DISTINCT NOrden + '/' + CAST(IDLineaArticulo AS VARCHAR) + '/' + CAST(ID AS VARCHAR)) AS Desechar " & _
                    "FROM DetalleUnidadesProduccion  WHERE (ISNULL(NMaquina, 0) > 0) AND (Ok = 0) " & _
                    "AND (NivelSaldo = 0)" & Campos1 & " GROUP BY NMaquina) AS T1 " & _
                    "RIGHT OUTER JOIN Maquinas ON T1.NMaquina = Maquinas.Codigo " & _
                    "LEFT OUTER JOIN " & _
                    "(SELECT NMaquina, SUM(TiempoMarcha) AS TiempoMarcha, SUM(TiempoParo) AS TiempoParo " & _
                    "FROM  (SELECT DISTINCT FechaInicio,FechaFin, DATEDIFF(s, " & _
                            "CASE WHEN DATEDIFF(s,'" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "',FechaInicio)>0 THEN FechaInicio ELSE '" & _
                                Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' END , " & _
                            "CASE WHEN DATEDIFF(s,isnull(FechaFin,'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')," & _
                                                "'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')>0 THEN FechaFin ELSE '" & _
                                Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "' END) AS TiempoMarcha, " & _
                        "0 AS TiempoParo, NMaquina FROM RegistroEstadoMaquinas " & _
                        "WHERE EstadoMaquina = 1" & CamposMarchasParos & " " & _
                        "UNION " & _
                        "SELECT DISTINCT FechaInicio,FechaFin, 0 AS TiempoMarcha, " & _
                        "DATEDIFF(s, CASE WHEN DATEDIFF(s,'" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "',FechaInicio)>0 THEN FechaInicio ELSE '" & _
                                                Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' END, " & _
                            "CASE WHEN DATEDIFF(s,isnull(FechaFin,'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')," & _
                                                "'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')>0 THEN FechaFin ELSE '" & _
                                                Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "' END) AS TiempoParo, " & _
                        "NMaquina FROM RegistroEstadoMaquinas " & _
                        "WHERE EstadoMaquina = 0 " & CamposMarchasParos & ") AS T3  " & _
                    "GROUP BY NMaquina) AS T2 " & _
                    "ON T2.NMaquina = Maquinas.Codigo LEFT OUTER JOIN " & _
                    "(SELECT NMaquina, SUM(TiempoMarcha) AS TiempoMarchaValidacion, SUM(TiempoParo) AS TiempoParoValidacion " & _
                    "FROM  (SELECT DISTINCT FechaInicio,FechaFin, DATEDIFF(s, " & _
                            "CASE WHEN DATEDIFF(s,'" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "',FechaInicio)>0 THEN FechaInicio ELSE '" & _
                                Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' END , " & _
                            "CASE WHEN DATEDIFF(s,isnull(FechaFin,'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')," & _
                                                "'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')>0 THEN FechaFin ELSE '" & _
                                Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "' END) AS TiempoMarcha, " & _
                        "0 AS TiempoParo, NMaquina FROM RegistroEstadoMaquinas " & _
                        "WHERE isnull(NEquipo,0)>0 AND EstadoMaquina = 1" & CamposMarchasParos & " " & _
                        "UNION " & _
                        "SELECT DISTINCT FechaInicio,FechaFin, 0 AS TiempoMarcha, " & _
                        "DATEDIFF(s, CASE WHEN DATEDIFF(s,'" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "',FechaInicio)>0 THEN FechaInicio ELSE '" & _
                                                Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' END, " & _
                            "CASE WHEN DATEDIFF(s,isnull(FechaFin,'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')," & _
                                                "'" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "')>0 THEN FechaFin ELSE '" & _
                                                Format(dtHasta.Value, "dd/MM/yyyy HH:mm:00") & "' END) AS TiempoParo, " & _
                        "NMaquina FROM RegistroEstadoMaquinas " & _
                        "WHERE isnull(NEquipo,0)>0 AND  EstadoMaquina = 0 " & CamposMarchasParos & ") AS T5  " & _
                    "GROUP BY NMaquina) AS T4 " & _
                    "ON T4.NMaquina = Maquinas.Codigo " & _
                    "GROUP BY Maquinas.Codigo, Maquinas.Nombre, T2.TiempoMarcha, T2.TiempoParo, " & _
                            "T4.TiempoMarchaValidacion, T4.TiempoParoValidacion " & _
                    "ORDER BY Maquinas.Codigo", dt, -1)

        ' Rows come ordered by Maquinas.Codigo, one per machine, so grid order follows machine
        ' code.
        For Each row As DataRow In dt.Rows
            UdsOK = ExtraeCampo(row("OK"), 0, "dd/MM/yy")
            UdsSaldo = ExtraeCampo(row("Saldos"), 0, "dd/MM/yy")
            UdsDesechar = ExtraeCampo(row("Desechar"), 0, "dd/MM/yy")
            ' Units made is the sum of the three groups; for example 40 OK, 3 saldo and 2 discard
            ' give 45.
            f = UdsOK + UdsSaldo + UdsDesechar
            TotalFabricadas += f
            TotalOK += UdsOK
            TotalSaldo += UdsSaldo
            TotalDesechar += UdsDesechar

            ' i is the index of the new row and addresses every cell written below for this
            ' machine.
            i = dgMaquinas.Rows.Add()
            dgMaquinas.Rows(i).Cells(cNMaquina.Name).Value = ExtraeCampo(row("Maquina"), "", "dd/MM/yy")
            dgMaquinas.Rows(i).Cells(cUdsFabricadas.Name).Value = f
            dgMaquinas.Rows(i).Cells(cUdsOK.Name).Value = UdsOK
            dgMaquinas.Rows(i).Cells(cUdsSaldo.Name).Value = UdsSaldo
            dgMaquinas.Rows(i).Cells(cUdsDesechar.Name).Value = UdsDesechar

            ' Times are seconds already clipped by the query to the range. With range 08:00–16:00,
            ' a running record from 07:00 to 09:30 counts from 08:00 to 09:30, giving 5400. A
            ' record still open counts up to 16:00.
            TiempoMarcha = ExtraeCampo(row("TiempoMarcha"), 0, "dd/MM/yy")
            TiempoParo = ExtraeCampo(row("TiempoParo"), 0, "dd/MM/yy")
            TiempoTotal = TiempoMarcha + TiempoParo
            ' Zero total means no state record overlapped the range. The whole range then goes to
            ' one side, chosen by the machine's last closed state before dtDesde. For an 8-hour
            ' range that is 28800 seconds as running or as stopped.
            If TiempoTotal = 0 Then
                If ObtenerEstadoAnteriorMaquina(ExtraeCampo(row("Codigo"), "", "dd/MM/yy"),
                                                    Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00")) Then
                    TiempoMarcha = DateDiff(DateInterval.Second, _
                                    CDate(Format(Me.dtDesde.Value, "dd/MM/yyyy HH:mm:00")), _
                                    CDate(Format(Me.dtHasta.Value, "dd/MM/yyyy HH:mm:00")))
                Else
                    TiempoParo = DateDiff(DateInterval.Second, _
                                    CDate(Format(Me.dtDesde.Value, "dd/MM/yyyy HH:mm:00")), _
                                    CDate(Format(Me.dtHasta.Value, "dd/MM/yyyy HH:mm:00")))
                End If
                ' Recomputed so the duration and percentage below include the fallback seconds.
                TiempoTotal = TiempoMarcha + TiempoParo
            End If
            ' Totals add the fallback seconds as well, so the summary labels match the sum of the
            ' grid rows.
            TotalTiempoMarcha += TiempoMarcha
            TotalTiempoParo += TiempoParo

            ' Days are folded into hours so spans over a day stay readable. For example, 90061
            ' seconds is 1 day 1 h 1 min 1 s and shows as 25:01:01.
            Tiempo = New TimeSpan(0, 0, TextoNumerico(TiempoMarcha, "0", -1, False))
            dgMaquinas.Rows(i).Cells(cTiempoMarcha.Name).Value = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                                                 Format(Tiempo.Minutes, "00") & ":" & _
                                                                 Format(Tiempo.Seconds, "00")

            Tiempo = New TimeSpan(0, 0, TextoNumerico(TiempoParo, "0", -1, False))
            dgMaquinas.Rows(i).Cells(cTiempoParo.Name).Value = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                                               Format(Tiempo.Minutes, "00") & ":" & _
                                                               Format(Tiempo.Seconds, "00")

            Tiempo = New TimeSpan(0, 0, TextoNumerico(TiempoTotal, "0", -1, False))
            dgMaquinas.Rows(i).Cells(cTiempoTotal.Name).Value = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                                                Format(Tiempo.Minutes, "00") & ":" & _
                                                                Format(Tiempo.Seconds, "00")

            ' The guard avoids dividing by zero. For 5400 running seconds out of 28800, the
            ' activity is 18.75.
            If TiempoTotal > 0 Then
                dgMaquinas.Rows(i).Cells(cActividad.Name).Value = Format(100 * TiempoMarcha / TiempoTotal, "0.00")
            Else
                dgMaquinas.Rows(i).Cells(cActividad.Name).Value = "0,00"
            End If

            ' The NEquipo-only times get no fallback from the previous state, so a machine without
            ' such records shows zero here.
            TiempoMarchaValidacion = ExtraeCampo(row("TiempoMarchaValidacion"), 0, "dd/MM/yy")
            TiempoParoValidacion = ExtraeCampo(row("TiempoParoValidacion"), 0, "dd/MM/yy")
            TiempoTotalValidacion = TiempoMarchaValidacion + TiempoParoValidacion
            TotalTiempoMarchaValidacion += TiempoMarchaValidacion
            TotalTiempoParoValidacion += TiempoParoValidacion

            Tiempo = New TimeSpan(0, 0, TextoNumerico(TiempoMarchaValidacion, "0", -1, False))
            dgMaquinas.Rows(i).Cells(cTiempoMarchaValidacion.Name).Value = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                                                 Format(Tiempo.Minutes, "00") & ":" & _
                                                                 Format(Tiempo.Seconds, "00")

            Tiempo = New TimeSpan(0, 0, TextoNumerico(TiempoParoValidacion, "0", -1, False))
            dgMaquinas.Rows(i).Cells(cTiempoParoValidacion.Name).Value = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                                               Format(Tiempo.Minutes, "00") & ":" & _
                                                               Format(Tiempo.Seconds, "00")

            Tiempo = New TimeSpan(0, 0, TextoNumerico(TiempoTotalValidacion, "0", -1, False))
            dgMaquinas.Rows(i).Cells(cTiempoTotalValidacion.Name).Value = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                                                Format(Tiempo.Minutes, "00") & ":" & _
                                                                Format(Tiempo.Seconds, "00")

            ' Same percentage as above, on the NEquipo-only times, with the same zero guard.
            If TiempoTotalValidacion > 0 Then
                dgMaquinas.Rows(i).Cells(cActividadValidacion.Name).Value = Format(100 * TiempoMarchaValidacion / TiempoTotalValidacion, "0.00")
            Else
                dgMaquinas.Rows(i).Cells(cActividadValidacion.Name).Value = "0,00"
            End If

            ' Each unit group's cell is coloured to tell the groups apart in every row.
            dgMaquinas.Rows(i).Cells(cUdsOK.Name).Style.BackColor = Color.LightGreen
            dgMaquinas.Rows(i).Cells(cUdsSaldo.Name).Style.BackColor = Color.Moccasin
            dgMaquinas.Rows(i).Cells(cUdsDesechar.Name).Style.BackColor = Color.Salmon
        Next
        dgMaquinas.Visible = True

        ' Unit totals are the sums gathered in the loop, written as text into the labels.
        lbTotalFabricadas.Text = TotalFabricadas
        lbTotalOK.Text = TotalOK
        lbTotalSaldo.Text = TotalSaldo
        lbTotalDesechar.Text = TotalDesechar

        Tiempo = New TimeSpan(0, 0, TextoNumerico(TotalTiempoMarcha, "0", -1, False))
        Me.lbTiempoMarcha.Text = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                 Format(Tiempo.Minutes, "00") & ":" & _
                                 Format(Tiempo.Seconds, "00")

        Tiempo = New TimeSpan(0, 0, TextoNumerico(TotalTiempoParo, "0", -1, False))
        Me.lbTiempoParo.Text = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                 Format(Tiempo.Minutes, "00") & ":" & _
                                 Format(Tiempo.Seconds, "00")

        ' The overall total is running plus stopped, matching how each row's total is built.
        Tiempo = New TimeSpan(0, 0, TextoNumerico((TotalTiempoMarcha + TotalTiempoParo), "0", -1, False))
        Me.lbTiempoTotal.Text = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                 Format(Tiempo.Minutes, "00") & ":" & _
                                 Format(Tiempo.Seconds, "00")

        ' Summary of the NEquipo-only times, formatted the same way as the per-row cells.
        Tiempo = New TimeSpan(0, 0, TextoNumerico(TotalTiempoMarchaValidacion, "0", -1, False))
        Me.lbTiempoMarchaValidacion.Text = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                 Format(Tiempo.Minutes, "00") & ":" & _
                                 Format(Tiempo.Seconds, "00")

        Tiempo = New TimeSpan(0, 0, TextoNumerico(TotalTiempoParoValidacion, "0", -1, False))
        Me.lbTiempoParoValidacion.Text = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                 Format(Tiempo.Minutes, "00") & ":" & _
                                 Format(Tiempo.Seconds, "00")

        Tiempo = New TimeSpan(0, 0, TextoNumerico((TotalTiempoMarchaValidacion + TotalTiempoParoValidacion), "0", -1, False))
        Me.lbTiempoTotalValidacion.Text = Format(Tiempo.Days * 24 + Tiempo.Hours, "00") & ":" & _
                                 Format(Tiempo.Minutes, "00") & ":" & _
                                 Format(Tiempo.Seconds, "00")


    End Sub
    ''' <summary>
    ''' Returns the EstadoMaquina of the latest record, ordered by FechaFin descending, whose end is
    ''' at or before FechaInicio. An open record does not pass, because its FechaFin is null.
    ''' With no matching record the function falls through and returns False, so
    ''' a machine with no history counts as stopped.
    ''' </summary>
    Private Function ObtenerEstadoAnteriorMaquina(ByVal NMaquina As Integer, ByVal FechaInicio As Date) As Boolean
        ' The query keeps only the single most recent closed record for the machine, ending at or
        ' before the given moment.
        Dim dt As New DataTable
        ConsultaSQL("SELECT TOP 1 EstadoMaquina FROM RegistroEstadoMaquinas " & _
                    "WHERE NMaquina='" & NMaquina & "' AND FechaFin<='" & FechaInicio & "' " & _
                    "ORDER BY FechaFin DESC", dt, -1)
        If dt.Rows.Count > 0 Then
            ' The stored machine state becomes the Boolean result: True means running, so the
            ' caller credits the range as running time.
            Return ExtraeCampo(dt.Rows(0)("EstadoMaquina"), False, "dd/MM/yy")
        End If
    End Function

    ''' <summary>
    ''' Closing here and on Escape are the ways out, since the resize handler below hides the
    ''' window's control box.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmListadoActividadMaquinas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmListadoActividadMaquinas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' This runs on every resize, so the title-bar control box stays hidden after any size
        ' change.
        Me.ControlBox = False
    End Sub

    Private Sub chFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFecha.CheckedChanged
        ' The date panel is visible exactly when the date filter is on. Filtrar reads the same
        ' checkbox to decide whether to filter units by date.
        If chFecha.Checked Then pFecha.Visible = True Else pFecha.Visible = False
    End Sub

    Private Sub frmListadoActividadMaquinas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
