''' <summary>
''' Codes of the definition of a production order that the order classes store in the database:
''' the kind of label of an article (TipoEtiqueta column: 0 the unit label, 1 to 3 the labels of
''' the three packing levels, as in UnidadesProduccion.Envase1..3) and the balance level of a
''' label (0 when the label is for no level).
''' </summary>
Public Class clsDefinicionOrden
    Public Enum TipoEtiqueta
        Unidad = 0
        Envase1 = 1
        Envase2 = 2
        Envase3 = 3
    End Enum

    Public Enum TipoNivelSaldo
        SinNivel = 0
    End Enum
End Class
