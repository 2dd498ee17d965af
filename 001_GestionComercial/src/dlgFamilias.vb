''' <summary>
''' Picks a family; after Ok, NFamilia, Referencia and Nombre hold it.
''' </summary>
Public Class dlgFamilias
    Inherits dlgSeleccionCatalogo
    Public NFamilia As String = ""
    Public Referencia As String = ""
    Public Nombre As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "Familias"
    End Sub

    Protected Overrides Function Consulta() As String
        Return "SELECT NFamilia AS Codigo, Referencia, Nombre FROM Familias ORDER BY NFamilia"
    End Function

    Protected Overrides Sub Seleccionado()
        NFamilia = CodigoSeleccionado
        Referencia = ReferenciaSeleccionada
        Nombre = NombreSeleccionado
    End Sub
End Class
