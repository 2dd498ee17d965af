' Lets the user assign a stop reason to each pending stop of one machine. NMaquina must be set
' before the form loads. Loading shows that number, fills the reason list from MotivosParoMaquinas
' and lists the machine's pending stops, each grid row keeping its NParo in Tag. The cancel
' button's click then writes each chosen reason's code back to RegistroEstadoMaquinas.
#Region "Imports"
Imports System.Data.SqlClient
#End Region

Public Class dlgParosPendientes

    Public NMaquina As Integer

    Private Sub dlgParosPendientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbNMaquina.Text = NMaquina

        CargarMotivosParo()

        CargarParosPendientes()

    End Sub
    Private Sub CargarMotivosParo()

        Dim ds As DataSet
        ConsultaSQL("SELECT * FROM MotivosParoMaquinas ORDER BY Nombre", ds)
        For Each r As DataRow In ds.Tables(0).Rows
            cMotivoParo.Items.Add(ExtraeCampo(r("Nombre"), "", "dd/MM/yy"))
        Next

    End Sub
    Private Sub CargarParosPendientes()

        Dim dtParosPendientes As New DataTable
        ' The machine's MinutosParo is passed along with its number when fetching the pending
        ' stops.
        Dim M As New clsMaquina(NMaquina)

        dtParosPendientes = clsOrdenProduccion.ObtenerParosPendientes(NMaquina, M.MinutosParo)

        For Each r As DataRow In dtParosPendientes.Rows

            Tabla.Rows.Add()

            Tabla.Rows(Tabla.Rows.Count - 1).Tag = ExtraeCampo(r("NParo"), "", "dd/MM/yy")

            Tabla.Rows(Tabla.Rows.Count - 1).Cells(0).Value = Format(CDate(r("min")), "dd/MM/yy HH:mm")

            ' A null max leaves the end and duration cells empty for that stop.
            If Not IsDBNull(r("max")) Then
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(1).Value = Format(CDate(r("max")), "dd/MM/yy HH:mm")
                Tabla.Rows(Tabla.Rows.Count - 1).Cells(2).Value = HorasMinutos(ExtraeCampo(r("Segundos"), 0, "dd/MM/yy"))
            End If

        Next

        ' Moves the initial selection from the first cell to the reason column so the user can
        ' pick a reason right away.
        If Tabla.Rows.Count > 0 Then
            Tabla.Rows(0).Cells(0).Selected = False
            Tabla.Rows(0).Cells("cMotivoParo").Selected = True
            Tabla.Focus()
        End If

    End Sub
    ''' <summary>
    ''' For example, 5430 seconds gives Int(1.508) = 1 hour and (5430 Mod 3600) \ 60 = 30 minutes,
    ''' so "01:30".
    ''' </summary>
    Private Function HorasMinutos(ByVal Segundos As Integer) As String

        Dim HORAS As Integer
        Dim MINUTOS As Integer

        HORAS = Int(Segundos / 3600)
        MINUTOS = ((Segundos Mod 3600) \ 60)

        Return Format(HORAS, "00") & ":" & Format(MINUTOS, "00")

    End Function
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Dim ds As DataSet
        Dim NMotivoParo As Integer

        For Each fila As DataGridViewRow In Tabla.Rows

            ' Rows with no chosen reason are skipped and keep their stored value.
            If CStr(fila.Cells("cMotivoParo").Value) <> "" Then
                ConsultaSQL("SELECT * FROM MotivosParoMaquinas WHERE Nombre='" & Replace(CStr(fila.Cells("cMotivoParo").Value), "'", "''") & "'", ds)

                ' The code is found by matching the reason name, and a name with no match updates
                ' nothing.
                If ds.Tables(0).Rows.Count > 0 Then
                    NMotivoParo = ExtraeCampo(ds.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")

                    ' Only records for this stop and machine with EstadoMaquina 0 are changed.
                    Dim sSQL As String = "UPDATE RegistroEstadoMaquinas SET NMotivoParo=@NMotivoParo" _
                                         & " WHERE NParo=@NParo" & _
                                         " AND NMaquina=@NMaquina" & _
                                         " AND EstadoMaquina=0"

                    Dim Parametros As SqlParameter() = {New SqlParameter("@NMotivoParo", NMotivoParo), _
                                                        New SqlParameter("@NParo", fila.Tag), _
                                                        New SqlParameter("@NMaquina", NMaquina)}

                    EjecutaSQL(sSQL, True, Parametros, Nothing)
                End If

            End If

        Next

    End Sub

End Class
