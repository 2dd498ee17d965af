''' <summary>
''' Static helpers over supplier tables that build SQL text with each value's single quotes doubled
''' and pass it to shared query helpers. CambioIva rewrites the VAT code of every supplier holding
''' the old code. The two checks count linked rows to tell whether a supplier is referenced.
''' </summary>
Public Class clsProveedor

    Public Shared Function CambioIva(ByVal IvaAnterior As String, ByVal NuevoIva As String) As Integer
        Dim strTexto As String
        Dim hayerro As Boolean
        strTexto = "UPDATE Proveedores SET NIVA='" & Replace(NuevoIva, "'", "''") & "' WHERE NIVA='" & Replace(IvaAnterior, "'", "''") & "'"
        hayerro = True
        Return EjecutaSQL(strTexto, hayerro, Nothing, Nothing)
    End Function

    Public Overloads Shared Function ProveedorArticulos(ByVal NProveedor As String) As Boolean
        Dim dtaux As New DataTable
        ConsultaSQL("SELECT COUNT(*) AS Total FROM ReferenciasProveedores WHERE NPRoveedor='" & Replace(NProveedor, "'", "''") & "'", dtaux, -1)
        If dtaux.Rows.Count > 0 Then
            ' The count is read through ExtraeCampo with 0 as the fallback. A count of 3 returns
            ' True and 0 returns False, while an empty result table falls through to False.
            If ExtraeCampo(dtaux.Rows(0).Item("Total"), 0, "dd/MM/yy") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function

    Public Overloads Shared Function ProveedorMateriasPrimas(ByVal NProveedor As String) As Boolean
        Dim dtaux As New DataTable
        ConsultaSQL("SELECT COUNT(*) AS Total FROM DatosProveedoresMateriasPrimas WHERE NPRoveedor='" & Replace(NProveedor, "'", "''") & "'", dtaux, -1)
        If dtaux.Rows.Count > 0 Then
            If ExtraeCampo(dtaux.Rows(0).Item("Total"), 0, "dd/MM/yy") > 0 Then
                Return True
            Else
                Return False
            End If
        End If
        Return False
    End Function

End Class
