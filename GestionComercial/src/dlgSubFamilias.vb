''' <summary>
''' Keeps the subfamilies, each of a family: from the menu those of every family, opened with a
''' family in NFamilia those of that family. As its callers read it, after Ok the chosen
''' subfamily's code is returned in NFamilia, with Referencia and Nombre.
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
        If CStr(NFamilia) = "" Then Return ""
        Return "NFamilia='" & CStr(NFamilia).Replace("'", "''") & "'"
    End Function

    Protected Overrides Function TablaCatalogo() As String
        Return "Subfamilias"
    End Function

    Protected Overrides Function CampoCodigo() As String
        Return "NSubfamilia"
    End Function

    Protected Overrides Function Elemento() As String
        Return "subfamilia"
    End Function

    Protected Overrides Function FamiliaFija() As String
        Return CStr(NFamilia)
    End Function

    Protected Overrides Sub Seleccionado()
        NFamilia = CodigoSeleccionado
        Referencia = ReferenciaSeleccionada
        Nombre = NombreSeleccionado
    End Sub
End Class
