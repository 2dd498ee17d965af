' Loads a representative by code, keeping only the web field, and answers per call whether copies
' of a given document type go to a representative. Both queries double single quotes in the code
' before building the SQL text.
Option Strict Off
Public Class clsRepresentante

    Public Web As String

    Public Sub New(ByVal cod As String)
        Dim tbl As New DataTable
        Call ConsultaSQL("Select * from representantes where NRepresentante='" & Replace(cod, "'", "''") & "'", tbl, -1)
        If tbl.Rows.Count > 0 Then

            ' Only the first row is read if several share the code.
            Web = ExtraeCampo(tbl.Rows(0)("web"), "", "dd/MM/yy")

        Else
            Web = ""

        End If
    End Sub

    Function CargaOpcionEnvioRepresentante(ByVal NRepresentante As String, ByVal TipoEnvio As Integer) As Boolean
        Dim ValorOpcion As Boolean, trsRepresentante As New DataTable

        ValorOpcion = False

        Call ConsultaSQL("Select EnviarCopiaPedido,EnviarCopiaAlbaran,EnviarCopiaFactura From Representantes " & _
                         "Where NRepresentante='" & Replace(NRepresentante, "'", "''") & "'", trsRepresentante, -1)
        If trsRepresentante.Rows.Count > 0 Then
            ' Any TipoEnvio other than 0, 1 or 2 matches no case, so the result stays False; an
            ' unknown representative also returns False.
            Select Case TipoEnvio
                Case 0 'Pedido
                    ValorOpcion = ExtraeCampo(trsRepresentante.Rows(0)("EnviarCopiaPedido"), False, "dd/MM/yy")
                Case 1 'Albaran
                    ValorOpcion = ExtraeCampo(trsRepresentante.Rows(0)("EnviarCopiaAlbaran"), False, "dd/MM/yy")
                Case 2 'Factura
                    ValorOpcion = ExtraeCampo(trsRepresentante.Rows(0)("EnviarCopiaFactura"), False, "dd/MM/yy")
            End Select
        End If
        Return ValorOpcion
    End Function
End Class
