' Builds up an order one line per call. Each call to AnadirLineaPedido appends one element to the
' private DatosLineaPedido array, which uses the line structure declared in clsGeneraFactura.
' Every field is stored as a string exactly as the caller passes it, with no parsing, rounding or
' validation, so numeric formatting has to be done before the call. Lines keep the order in which
' the calls were made. The array is the state this file shares with the rest of the partial class.
Option Strict Off
Option Explicit On
Partial Public Class clsGeneraPedido
	''' <summary>
	''' The order lines, held in the line structure of clsGeneraFactura.
	''' </summary>
	Private DatosLineaPedido() As clsGeneraFactura.TYPEDETALLEDOCUMENTO
	

	''' <summary>
	''' Takes the required identity, quantity and price fields, then up to four tax groups (type,
	''' rate, base, amount) and five discount groups of five fields each. Any optional argument left
	''' out is stored as an empty string. The arguments are declared ByRef, but none is assigned to,
	''' so the caller's variables are never changed.
	''' </summary>
	Public Sub AnadirLineaPedido(ByRef gtin As String, ByRef ReferenciaVendedor As String, ByRef ReferenciaComprador As String, ByRef Descripcion As String, ByRef CantidadPedida As String, ByRef CantidadGratis As String, ByRef PrecioBruto As String, ByRef PrecioNeto As String, ByRef ImporteNetoLinea As String, Optional ByRef ImportePuntoVerde As String = "", Optional ByRef ImpuestoAlcoholes As String = "", Optional ByRef ImporteHarinasCarnicas As String = "", Optional ByRef TipoImpuesto1 As String = "", Optional ByRef TasaImpuesto1 As String = "", Optional ByRef BIImpuesto1 As String = "", Optional ByRef ImporteImpuesto1 As String = "", Optional ByRef TipoImpuesto2 As String = "", Optional ByRef TasaImpuesto2 As String = "", Optional ByRef BIImpuesto2 As String = "", Optional ByRef ImporteImpuesto2 As String = "", Optional ByRef TipoImpuesto3 As String = "", Optional ByRef TasaImpuesto3 As String = "", Optional ByRef BIImpuesto3 As String = "", Optional ByRef ImporteImpuesto3 As String = "", Optional ByRef TipoImpuesto4 As String = "", Optional ByRef TasaImpuesto4 As String = "", Optional ByRef BIImpuesto4 As String = "", Optional ByRef ImporteImpuesto4 As String = "", Optional ByRef DtoCarLin1 As String = "", Optional ByRef SecDtoCarLin1 As String = "", Optional ByRef TipoDtoCarLin1 As String = "", Optional ByRef PorDtoCarLin1 As String = "", Optional ByRef ImpDtoCarLin1 As String = "", Optional ByRef DtoCarLin2 As String = "", Optional ByRef SecDtoCarLin2 As String = "", Optional ByRef TipoDtoCarLin2 As String = "", Optional ByRef PorDtoCarLin2 As String = "", Optional ByRef ImpDtoCarLin2 As String = "", Optional ByRef DtoCarLin3 As String = "", Optional ByRef SecDtoCarLin3 As String = "", Optional ByRef TipoDtoCarLin3 As String = "", Optional ByRef PorDtoCarLin3 As String = "", Optional ByRef ImpDtoCarLin3 As String = "", Optional ByRef DtoCarLin4 As String = "", Optional ByRef SecDtoCarLin4 As String = "", Optional ByRef TipoDtoCarLin4 As String = "", Optional ByRef PorDtoCarLin4 As String = "", Optional ByRef ImpDtoCarLin4 As String = "", Optional ByRef DtoCarLin5 As String = "", Optional ByRef SecDtoCarLin5 As String = "", Optional ByRef TipoDtoCarLin5 As String = "", Optional ByRef PorDtoCarLin5 As String = "", Optional ByRef ImpDtoCarLin5 As String = "")
        ' n is an Int16, so assigning an upper bound above 32767 raises an overflow error, which
        ' caps how many lines can be indexed.
        Dim n As Int16
        ' The array must already be allocated before the first call, because UBound on an
        ' unallocated array raises an error. Preserve keeps the existing lines. For example, with
        ' an upper bound of 3 the array grows to upper bound 4, and elements 0 to 3 are untouched.
        ' Each call copies the whole array, so the cost grows with the number of lines.
        ReDim Preserve DatosLineaPedido(UBound(DatosLineaPedido) + 1)
        ' After the ReDim, the new upper bound is exactly the slot just created, so all the
        ' assignments below fill only the new line.
        n = UBound(DatosLineaPedido)
        DatosLineaPedido(n).gtin = gtin
        DatosLineaPedido(n).ReferenciaVendedor = ReferenciaVendedor
        DatosLineaPedido(n).ReferenciaComprador = ReferenciaComprador
        DatosLineaPedido(n).Descripcion = Descripcion
        DatosLineaPedido(n).CantidadPedida = CantidadPedida
        DatosLineaPedido(n).CantidadGratis = CantidadGratis
        DatosLineaPedido(n).PrecioBruto = PrecioBruto
        DatosLineaPedido(n).PrecioNeto = PrecioNeto
        DatosLineaPedido(n).ImporteNetoLinea = ImporteNetoLinea
        DatosLineaPedido(n).ImportePuntoVerde = ImportePuntoVerde
        DatosLineaPedido(n).ImpuestoAlcoholes = ImpuestoAlcoholes
        DatosLineaPedido(n).ImporteHarinasCarnicas = ImporteHarinasCarnicas
        ' The four tax groups are copied field by field. Nothing checks that the base times the
        ' rate matches the amount, or that a group is filled in completely.
        DatosLineaPedido(n).TipoImpuesto1 = TipoImpuesto1
        DatosLineaPedido(n).TasaImpuesto1 = TasaImpuesto1
        DatosLineaPedido(n).BIImpuesto1 = BIImpuesto1
        DatosLineaPedido(n).ImporteImpuesto1 = ImporteImpuesto1
        DatosLineaPedido(n).TipoImpuesto2 = TipoImpuesto2
        DatosLineaPedido(n).TasaImpuesto2 = TasaImpuesto2
        DatosLineaPedido(n).BIImpuesto2 = BIImpuesto2
        DatosLineaPedido(n).ImporteImpuesto2 = ImporteImpuesto2
        DatosLineaPedido(n).TipoImpuesto3 = TipoImpuesto3
        DatosLineaPedido(n).TasaImpuesto3 = TasaImpuesto3
        DatosLineaPedido(n).BIImpuesto3 = BIImpuesto3
        DatosLineaPedido(n).ImporteImpuesto3 = ImporteImpuesto3
        DatosLineaPedido(n).TipoImpuesto4 = TipoImpuesto4
        DatosLineaPedido(n).TasaImpuesto4 = TasaImpuesto4
        DatosLineaPedido(n).BIImpuesto4 = BIImpuesto4
        DatosLineaPedido(n).ImporteImpuesto4 = ImporteImpuesto4
        'Datos del Descuento 1
        DatosLineaPedido(n).DtoCarLin1 = DtoCarLin1
        ' Each discount group is stored as independent strings. An unused group is kept as empty
        ' strings rather than skipped, so every line has the same shape.
        DatosLineaPedido(n).SecDtoCarLin1 = SecDtoCarLin1
        DatosLineaPedido(n).TipoDtoCarLin1 = TipoDtoCarLin1
        DatosLineaPedido(n).PorDtoCarLin1 = PorDtoCarLin1
        DatosLineaPedido(n).ImpDtoCarLin1 = ImpDtoCarLin1
        'Datos del Descuento 2
        DatosLineaPedido(n).DtoCarLin2 = DtoCarLin2
        DatosLineaPedido(n).SecDtoCarLin2 = SecDtoCarLin2
        DatosLineaPedido(n).TipoDtoCarLin2 = TipoDtoCarLin2
        DatosLineaPedido(n).PorDtoCarLin2 = PorDtoCarLin2
        DatosLineaPedido(n).ImpDtoCarLin2 = ImpDtoCarLin2
        'Datos del Descuento 3
        DatosLineaPedido(n).DtoCarLin3 = DtoCarLin3
        DatosLineaPedido(n).SecDtoCarLin3 = SecDtoCarLin3
        DatosLineaPedido(n).TipoDtoCarLin3 = TipoDtoCarLin3
        DatosLineaPedido(n).PorDtoCarLin3 = PorDtoCarLin3
        DatosLineaPedido(n).ImpDtoCarLin3 = ImpDtoCarLin3
        'Datos del Descuento 4
        DatosLineaPedido(n).DtoCarLin4 = DtoCarLin4
        DatosLineaPedido(n).SecDtoCarLin4 = SecDtoCarLin4
        DatosLineaPedido(n).TipoDtoCarLin4 = TipoDtoCarLin4
        DatosLineaPedido(n).PorDtoCarLin4 = PorDtoCarLin4
        DatosLineaPedido(n).ImpDtoCarLin4 = ImpDtoCarLin4
        'Datos del Descuento 5
        DatosLineaPedido(n).DtoCarLin5 = DtoCarLin5
        DatosLineaPedido(n).SecDtoCarLin5 = SecDtoCarLin5
        DatosLineaPedido(n).TipoDtoCarLin5 = TipoDtoCarLin5
        DatosLineaPedido(n).PorDtoCarLin5 = PorDtoCarLin5
        ' This is the last field copied. The method updates no totals and returns nothing; its
        ' only effect is the new element in DatosLineaPedido.
        DatosLineaPedido(n).ImpDtoCarLin5 = ImpDtoCarLin5
    End Sub

End Class
