''' <summary>
''' Keeps the brands; opened to pick one, after Ok Codigo, Referencia and Descripcion hold it.
''' </summary>
Public Class dlgMarcas
    Inherits dlgSeleccionCatalogo
    ''' <summary>
    ''' These stay empty until Seleccionado copies the chosen row into them.
    ''' </summary>
    Public Codigo As String = ""
    Public Referencia As String = ""
    Public Descripcion As String = ""

    Public Sub New()
        MyBase.New()
        Me.Text = "Marcas"
    End Sub

    ''' <summary>
    ''' NMarca and Marca are renamed to Codigo and Nombre here, and rows come in brand-number order.
    ''' </summary>
    Protected Overrides Function Consulta() As String
        Return "SELECT NMarca AS Codigo, Referencia, Marca AS Nombre FROM Marcas ORDER BY NMarca"
    End Function

    Protected Overrides Function TablaCatalogo() As String
        Return "Marcas"
    End Function

    ''' <summary>
    ''' This returns the real column name, not the Codigo alias used in Consulta.
    ''' </summary>
    Protected Overrides Function CampoCodigo() As String
        Return "NMarca"
    End Function

    Protected Overrides Function CampoNombre() As String
        Return "Marca"
    End Function

    Protected Overrides Function Elemento() As String
        Return "marca"
    End Function

    ''' <summary>
    ''' Descripcion takes the brand name, since Marcas has no separate description column in the
    ''' query.
    ''' </summary>
    Protected Overrides Sub Seleccionado()
        Codigo = CodigoSeleccionado
        Referencia = ReferenciaSeleccionada
        Descripcion = NombreSeleccionado
    End Sub
End Class
