''' <summary>
''' Keeps the families; opened to pick one, after Ok NFamilia, Referencia and Nombre hold it.
''' </summary>
Public Class dlgFamilias
    Inherits dlgSeleccionCatalogo
    ''' <summary>
    ''' These three fields start empty and stay empty until Seleccionado copies the chosen family
    ''' into them.
    ''' </summary>
    Public NFamilia As String = ""
    Public Referencia As String = ""
    Public Nombre As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "Familias"
    End Sub

    ''' <summary>
    ''' The family number is returned under the alias Codigo, and the rows are ordered by that
    ''' number.
    ''' </summary>
    Protected Overrides Function Consulta() As String
        Return "SELECT NFamilia AS Codigo, Referencia, Nombre FROM Familias ORDER BY NFamilia"
    End Function

    Protected Overrides Function TablaCatalogo() As String
        Return "Familias"
    End Function

    Protected Overrides Function CampoCodigo() As String
        Return "NFamilia"
    End Function

    Protected Overrides Function Elemento() As String
        Return "familia"
    End Function

    ''' <summary>
    ''' Copies the base class's selected code, reference and name into the public fields the caller
    ''' reads.
    ''' </summary>
    Protected Overrides Sub Seleccionado()
        NFamilia = CodigoSeleccionado
        Referencia = ReferenciaSeleccionada
        Nombre = NombreSeleccionado
    End Sub
End Class
