Imports System.Data.SqlClient
Public Class clsTarifas
    ''' <summary>
    ''' Returns True once the tariff being checked equals ValorAEvitar. Each call follows every
    ''' TipoTarifa reference from the tariff details of nTarifaOrigen.
    ''' </summary>
    Public Shared Function ComprobarBucleTarifa(ByVal nNuevaTarifa As Integer, ByVal nTarifaOrigen As Integer, ByVal ValorAEvitar As Integer) As Boolean
        'Comprueba si la tarifa nNuevaTarifa llega a llamar alguna vez a la nTarifaOrigen a través de sus tipos de líneas
        'El parámetro ValorAEvitar se utiliza para saltarnos la llamada inmediata en las llamadas recursivas a esta función
        Dim dtTarifaId As New DataTable
        If ValorAEvitar = nNuevaTarifa Then Return True

        ConsultaSQL("Select TipoTarifa from DetalleTarifas where nTarifa='" & nTarifaOrigen & "'", dtTarifaId)

        ' A tariff with no detail rows references no other tariff, so no loop can pass through it.
        If dtTarifaId.Rows.Count = 0 Then Return False

        For Each DrTarifaId As DataRow In dtTarifaId.Rows
            ' A TipoTarifa of 0, or a null one (which reads as 0), ends the chain without a loop.
            If ExtraeCampo(DrTarifaId("TipoTarifa"), 0) = 0 Then Continue For
            ' Walks one link further: the origin becomes the tariff being checked, and the tariff
            ' it references becomes the new origin.
            If ComprobarBucleTarifa(nTarifaOrigen, ExtraeCampo(DrTarifaId("TipoTarifa"), 0), ValorAEvitar) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns -1 when no tariff is marked as default. If several are marked, the first row
    ''' returned is used, and the query has no ORDER BY.
    ''' </summary>
    Public Shared Function TarifaPorDefecto() As Integer
        'Devuelve el número de la tarifa definida como predeterminada
        Dim dt As New DataTable

        ConsultaSQL("SELECT NTarifa FROM Tarifas WHERE Defecto='True'", dt)

        If dt.Rows.Count > 0 Then
            ' A null NTarifa also yields -1.
            Return ExtraeCampo(dt.Rows(0)("NTarifa"), -1)
        Else : Return -1
        End If
    End Function
    Public Shared Function ExisteTarifa(ByVal NTarifa As Integer) As Boolean
        'Devuelve si existe la tarifa nTarifa
        Dim dt As New DataTable

        If IsNumeric(NTarifa) Then
            ConsultaSQL("SELECT NTarifa FROM Tarifas WHERE NTarifa='" & NTarifa & "'", dt)
            If dt.Rows.Count > 0 Then
                Return True
            Else : Return False
            End If
        Else : Return False
        End If

    End Function
    Public Shared Function ExisteGrupoTarifas(ByVal NGrupoTarifas As String) As Boolean
        'Devuelve si existe el grupo nGrupoTarifas
        Dim dt As New DataTable

        ' A non-numeric group value returns False without querying.
        If IsNumeric(NGrupoTarifas) Then
            ConsultaSQL("SELECT NGrupo FROM GruposTarifas WHERE NGrupo='" & NGrupoTarifas & "'", dt)
            If dt.Rows.Count > 0 Then
                Return True
            Else : Return False
            End If
        Else : Return False
        End If

    End Function

End Class
