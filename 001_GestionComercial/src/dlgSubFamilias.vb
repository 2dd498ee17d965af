''' <summary>
''' Picks a subfamily of the family the caller passes in NFamilia. As its callers read it, after
''' Ok the chosen subfamily's code is returned in NFamilia, with Referencia and Nombre.
''' </summary>
Public Class dlgSubFamilias
    Inherits dlgSeleccionCatalogo
    Public NFamilia As String = ""
    Public Referencia As String = ""
    Public Nombre As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "Subfamilias"
    End Sub

    Protected Overrides Function Consulta() As String
        Return "SELECT NSubfamilia AS Codigo, Referencia, Nombre, CAST(NFamilia AS varchar) AS NFamilia FROM Subfamilias ORDER BY NSubfamilia"
    End Function

    Protected Overrides Function FiltroFijo() As String
        Return "NFamilia='" & CStr(NFamilia).Replace("'", "''") & "'"
    End Function

    Protected Overrides Sub Seleccionado()
        NFamilia = CodigoSeleccionado
        Referencia = ReferenciaSeleccionada
        Nombre = NombreSeleccionado
    End Sub
End Class
