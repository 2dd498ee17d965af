' Builds automatic article references and EAN-13 barcodes from the settings row in
' ConfiguracionCodigosArticulos, plus a few small article helpers.
' GenerarReferenciaArticuloAutomatica reads up to six level names and maps each one to a value
' through CodigoCombo. It joins the values with an optional separator. The article-number slot is
' filled either with the padded article number or with the next free number that
' ObtenerCodigoRelativoArticulo finds among existing references with the same prefix and suffix.
' GenerarCodigoEANAutomatico picks the next 12-digit base after a prefix and start code,
' optionally reusing the first gap, and then appends a check digit.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Partial Public Class clsDatosArticulo
    Public NArticulo As Integer = 0

    Public CantidadMedidaArticuloDefecto As Decimal = 1
    Public CantidadMedidaCompraDefecto As Decimal = 1
    Public CantidadMedidaVentaDefecto As Decimal = 1
    Public CantidadMedidaProduccionDefecto As Decimal = 1


    ''' <summary>
    ''' Each instance creates these tables empty, so callers can add columns and rows or bind to
    ''' them without first checking for Nothing.
    ''' </summary>
    Public dtTallas As New DataTable()
    Public dtColores As New DataTable()
    Public dtMedidas As New DataTable()
    Public dtUbicacionStock As New DataTable()
    Public dtLotes As New DataTable()

    ''' <summary>
    ''' Returns "" when there is no settings row or ReferenciaAuto is off. NArticulo comes in as
    ''' text because it is only ever padded and concatenated. The six Ref parameters are the codes
    ''' that the configured level names may select.
    ''' </summary>
    Public Shared Function GenerarReferenciaArticuloAutomatica(ByVal NArticulo As String, ByVal RefCategoria As String, ByVal RefFamilia As String, ByVal RefSubFamilia As String, ByVal RefMarca As String, ByVal RefTemporada As String, ByVal RefCalidad As String) As String
        Dim dt As New DataTable
        Dim PrimerNivel As String = ""
        Dim SegundoNivel As String = ""
        Dim TercerNivel As String = ""
        Dim CuartoNivel As String = ""
        Dim QuintoNivel As String = ""
        Dim SextoNivel As String = ""
        Dim UltimoNivel As String = ""
        Dim Ref1, Ref2, Ref3, Ref4, Ref5, Ref6 As String


        Dim Ref11 As String = ""
        Dim Ref22 As String = ""
        Dim Ref33 As String = ""
        Dim Ref44 As String = ""
        Dim Ref55 As String = ""
        Dim Ref66 As String = ""
        Dim LongitudNArticulo As Integer = 6
        Dim TipoNumeracion As Integer

        Dim Separador As Boolean = False
        Dim Texto As String = "."
        ConsultaSQL("SELECT * FROM ConfiguracionCodigosArticulos", dt, -1)
        If dt.Rows.Count > 0 Then
            If ExtraeCampo(dt.Rows(0)("ReferenciaAuto"), False, "dd/MM/yy") Then
                PrimerNivel = ExtraeCampo(dt.Rows(0)("Cod1Referencia"), "", "dd/MM/yy")
                SegundoNivel = ExtraeCampo(dt.Rows(0)("Cod2Referencia"), "", "dd/MM/yy")
                TercerNivel = ExtraeCampo(dt.Rows(0)("Cod3Referencia"), "", "dd/MM/yy")
                CuartoNivel = ExtraeCampo(dt.Rows(0)("Cod4Referencia"), "", "dd/MM/yy")
                QuintoNivel = ExtraeCampo(dt.Rows(0)("Cod5Referencia"), "", "dd/MM/yy")
                SextoNivel = ExtraeCampo(dt.Rows(0)("Cod6Referencia"), "", "dd/MM/yy")
                LongitudNArticulo = ExtraeCampo(dt.Rows(0)("LongitudNArticuloReferencia"), 6, "dd/MM/yy")
                TipoNumeracion = ExtraeCampo(dt.Rows(0)("TipoNumeracionArticulo"), 0, "dd/MM/yy")
                Separador = ExtraeCampo(dt.Rows(0)("UsarSeparadorReferencia"), False, "dd/MM/yy")
                Texto = ExtraeCampo(dt.Rows(0)("TextoSeparadorReferencia"), ".", "dd/MM/yy")

                ' Each level name becomes its value through CodigoCombo. The article-number level
                ' yields the literal marker "Nº Artículo", which the steps below replace. Blank or
                ' unknown level names yield "", so they add nothing to the reference.
                Ref1 = CodigoCombo(PrimerNivel, LongitudNArticulo, NArticulo, RefCategoria, RefFamilia, RefSubFamilia, RefMarca, RefTemporada, RefCalidad)
                Ref2 = CodigoCombo(SegundoNivel, LongitudNArticulo, NArticulo, RefCategoria, RefFamilia, RefSubFamilia, RefMarca, RefTemporada, RefCalidad)
                Ref3 = CodigoCombo(TercerNivel, LongitudNArticulo, NArticulo, RefCategoria, RefFamilia, RefSubFamilia, RefMarca, RefTemporada, RefCalidad)
                Ref4 = CodigoCombo(CuartoNivel, LongitudNArticulo, NArticulo, RefCategoria, RefFamilia, RefSubFamilia, RefMarca, RefTemporada, RefCalidad)
                Ref5 = CodigoCombo(QuintoNivel, LongitudNArticulo, NArticulo, RefCategoria, RefFamilia, RefSubFamilia, RefMarca, RefTemporada, RefCalidad)
                Ref6 = CodigoCombo(SextoNivel, LongitudNArticulo, NArticulo, RefCategoria, RefFamilia, RefSubFamilia, RefMarca, RefTemporada, RefCalidad)

                ' Only non-empty parts get a trailing separator. For example, with Categoría
                ' "CAT", Familia "FAM" and "." enabled, the parts become "CAT." and "FAM.", and
                ' unused levels stay "".
                Ref11 = Ref1 & IIf(Not Ref1 = "" And Separador, Texto, "")
                Ref22 = Ref2 & IIf(Not Ref2 = "" And Separador, Texto, "")
                Ref33 = Ref3 & IIf(Not Ref3 = "" And Separador, Texto, "")
                Ref44 = Ref4 & IIf(Not Ref4 = "" And Separador, Texto, "")
                Ref55 = Ref5 & IIf(Not Ref5 = "" And Separador, Texto, "")
                Ref66 = Ref6 & IIf(Not Ref6 = "" And Separador, Texto, "")
                ' When TipoNumeracion is 1, the number counts up within each prefix/suffix
                ' combination instead of using the article's own number. The checks test the raw
                ' Ref values, but each call passes the already-built Ref11..Ref66 text. So the
                ' earlier segments are final by the time the number is looked up.
                If TipoNumeracion = 1 Then
                    If Ref1 = "Nº Artículo" Then
                        Dim ParteAnterior As String = ""
                        ' The number is the first segment here, so there is no prefix to match;
                        ' only the following segments form the suffix.
                        Ref11 = ObtenerCodigoRelativoArticulo(ParteAnterior, Ref22 & Ref33 & Ref44 & Ref55 & Ref66, LongitudNArticulo, Separador, Texto) & IIf(Not Ref1 = "" And Separador, Texto, "")
                    End If
                    If Ref2 = "Nº Artículo" Then Ref22 = ObtenerCodigoRelativoArticulo(Ref11, Ref33 & Ref44 & Ref55 & Ref66, LongitudNArticulo, Separador, Texto) & IIf(Not Ref2 = "" And Separador, Texto, "")
                    If Ref3 = "Nº Artículo" Then Ref33 = ObtenerCodigoRelativoArticulo(Ref11 & Ref22, Ref44 & Ref55 & Ref66, LongitudNArticulo, Separador, Texto) & IIf(Not Ref3 = "" And Separador, Texto, "")
                    If Ref4 = "Nº Artículo" Then Ref44 = ObtenerCodigoRelativoArticulo(Ref11 & Ref22 & Ref33, Ref55 & Ref66, LongitudNArticulo, Separador, Texto) & IIf(Not Ref4 = "" And Separador, Texto, "")
                    If Ref5 = "Nº Artículo" Then Ref55 = ObtenerCodigoRelativoArticulo(Ref11 & Ref22 & Ref33 & Ref44, Ref66, LongitudNArticulo, Separador, Texto) & IIf(Not Ref5 = "" And Separador, Texto, "")
                    ' Worked case: CAT, FAM, then the number, with length 4. The call passes
                    ' "CAT.FAM." with an empty suffix. If the highest match is "CAT.FAM.0007", the
                    ' result is "0008", and the reference ends up as "CAT.FAM.0008".
                    If Ref6 = "Nº Artículo" Then Ref66 = ObtenerCodigoRelativoArticulo(Ref11 & Ref22 & Ref33 & Ref44 & Ref55, "", LongitudNArticulo, Separador, Texto) & IIf(Not Ref6 = "" And Separador, Texto, "")
                Else
                    ' The article number is zero-padded to LongitudNArticulo, so "42" with length
                    ' 6 becomes "000042". PadLeft never shortens a number that is already longer.
                    If Ref1 = "Nº Artículo" Then Ref11 = NArticulo.PadLeft(LongitudNArticulo, "0"c) & IIf(Not Ref1 = "" And Separador, Texto, "")
                    If Ref2 = "Nº Artículo" Then Ref22 = NArticulo.PadLeft(LongitudNArticulo, "0"c) & IIf(Not Ref2 = "" And Separador, Texto, "")
                    If Ref3 = "Nº Artículo" Then Ref33 = NArticulo.PadLeft(LongitudNArticulo, "0"c) & IIf(Not Ref3 = "" And Separador, Texto, "")
                    If Ref4 = "Nº Artículo" Then Ref44 = NArticulo.PadLeft(LongitudNArticulo, "0"c) & IIf(Not Ref4 = "" And Separador, Texto, "")
                    If Ref5 = "Nº Artículo" Then Ref55 = NArticulo.PadLeft(LongitudNArticulo, "0"c) & IIf(Not Ref5 = "" And Separador, Texto, "")
                    If Ref6 = "Nº Artículo" Then Ref66 = NArticulo.PadLeft(LongitudNArticulo, "0"c) & IIf(Not Ref6 = "" And Separador, Texto, "")
                End If
                UltimoNivel = Ref11 & Ref22 & Ref33 & Ref44 & Ref55 & Ref66
                ' Every non-empty segment ended with the separator, so removing Texto.Length
                ' characters drops only the final one. For example, "CAT.FAM.0008." becomes
                ' "CAT.FAM.0008".
                If Separador And UltimoNivel.Length > 0 Then
                    UltimoNivel = Mid(UltimoNivel, 1, UltimoNivel.Length - Texto.Length)
                End If
                Return UltimoNivel
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Finds the highest existing reference that starts with Anterior and ends with Posterior, and
    ''' returns its middle number plus one, zero-padded to LongitudNArticulo.
    ''' </summary>
    Private Shared Function ObtenerCodigoRelativoArticulo(ByVal Anterior As String, ByVal Posterior As String, ByVal LongitudNArticulo As Integer, ByVal UsarSeparador As Boolean, ByVal TextoSeparador As String)
        Dim ds As DataSet = Nothing
        Dim UltimoNArticulo, NumeroArticulo As String
        Dim NumeroActual As Integer
        Dim NuevoNumero As Integer
        ' Posterior arrives with its trailing separator, but the stored reference has its final
        ' separator removed, so that separator is dropped here before matching.
        If UsarSeparador And Posterior.Length > 0 Then
            Posterior = Mid(Posterior, 1, Posterior.Length - TextoSeparador.Length)
        End If
        ' The ordering is textual and descending, so the first row is the highest number only
        ' while the numbers share the same zero-padded width.
        ConsultaSQL("SELECT Referencia FROM Articulos WHERE Referencia LIKE '" & SqlStr(Anterior) & "%" & SqlStr(Posterior) & "' ORDER BY Referencia DESC", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            UltimoNArticulo = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
            ' The number is whatever lies between the prefix and the suffix. For example,
            ' "CAT.FAM.0007" with prefix "CAT.FAM." and no suffix gives "0007".
            NumeroArticulo = Mid(UltimoNArticulo, Anterior.Length + 1, UltimoNArticulo.Length - Anterior.Length - Posterior.Length)
            ' A non-numeric middle counts as 0, so numbering restarts at 1.
            NumeroActual = IIf(IsNumeric(NumeroArticulo), NumeroArticulo, 0)
            NuevoNumero = NumeroActual + 1
            Return NuevoNumero.ToString.PadLeft(LongitudNArticulo, "0"c)
        Else
            ' When no reference has this prefix and suffix, numbering starts at 1, for example
            ' "0001" for length 4.
            Return "1".PadLeft(LongitudNArticulo, "0"c)
        End If
    End Function
    ''' <summary>
    ''' Maps a configured level name to its code. The article-number name is returned unchanged as a
    ''' marker for the caller to replace, and any other name yields "".
    ''' </summary>
    Private Shared Function CodigoCombo(ByVal Campo As String, ByVal LongitudNArticulo As Integer, ByVal NArticulo As String, ByVal RefCategoria As String, ByVal RefFamilia As String, ByVal RefSubFamilia As String, ByVal RefMarca As String, ByVal RefTemporada As String, ByVal RefCalidad As String) As String
        Select Case Campo
            Case "Nº Artículo"
                Return Campo

            Case "Categoría"
                Return RefCategoria

            Case "Familia"
                Return RefFamilia

            Case "Subfamilia"
                Return RefSubFamilia

            Case "Marca"
                Return RefMarca

            Case "Temporada"
                Return RefTemporada

            Case "Calidad"
                Return RefCalidad

            Case Else
                Return ""

        End Select
    End Function
    ''' <summary>
    ''' CodigoInicialEAN is ByRef and is overwritten with the configured start code whenever EANAuto
    ''' is on. The result is "" when there are no settings, EANAuto is off, the prefix is empty, or
    ''' the next code would not be 12 digits before its check digit.
    ''' </summary>
    Public Shared Function GenerarCodigoEANAutomatico(ByRef CodigoInicialEAN As String) As String
        Dim dt As New DataTable
        Dim UltimoCodigoEAN As String
        Dim Prefijo As String
        Dim Huecos As Boolean = False
        Dim Encontrado As Boolean
        Dim EANBase As String
        ConsultaSQL("SELECT * FROM ConfiguracionCodigosArticulos", dt, -1)
        If dt.Rows.Count > 0 Then
            If ExtraeCampo(dt.Rows(0)("EANAuto"), False, "dd/MM/yy") = True Then
                Prefijo = ExtraeCampo(dt.Rows(0)("PrefijoEAN"), "", "dd/MM/yy")
                CodigoInicialEAN = ExtraeCampo(dt.Rows(0)("CodigoInicialEAN"), "", "dd/MM/yy")
                Huecos = ExtraeCampo(dt.Rows(0)("AprovecharHuecosEAN"), False, "dd/MM/yy")
                If Len(Prefijo) > 0 Then
                    ' Lists the distinct 13-character codes with this prefix whose numeric part,
                    ' taken at the start code's width, exceeds the start code, in ascending order.
                    ' dt is reused, so the settings row is gone after this query.
                    ConsultaSQL("SELECT DISTINCT CodBarras FROM StockArticulos WHERE  LEFT(CodBarras," & Len(Prefijo) & ") = '" & SqlStr(Prefijo) & "' and Cast(Substring(CodBarras," & Len(Prefijo) + 1 & "," & Len(CodigoInicialEAN) & ") As Int)>" & CInt(CodigoInicialEAN) & "  AND LEN(CodBarras) = 13 ORDER BY CodBarras", dt, -1)
                    EANBase = Prefijo & CodigoInicialEAN
                    Encontrado = False
                    For Each Fila As DataRow In dt.Rows
                        ' Each pass advances the candidate by one and compares it with the first
                        ' 12 characters of the next existing code; the first mismatch is a free
                        ' number. For example, with prefix "84123", start "0000100" and codes 101,
                        ' 102 and 104, the loop stops at candidate "841230000103".
                        EANBase = Prefijo & Format(CInt(Mid(EANBase, Prefijo.Length + 1, CodigoInicialEAN.Length)) + 1, "0".PadLeft(Len(CodigoInicialEAN), "0"c))
                        If EANBase <> Mid(ExtraeCampo(Fila("CodBarras"), "", "dd/MM/yy"), 1, 12) Then
                            Encontrado = True
                            Exit For
                        End If
                    Next
                    ' A gap is used only when AprovecharHuecosEAN is set and the loop found a
                    ' mismatch. Otherwise the code continues after the highest existing one.
                    If Huecos And Encontrado Then
                        Return EANBase & CalculaDigitoEAN13(EANBase)
                    Else
                        ' All these codes have 13 characters, so the textual MAX equals the
                        ' numeric maximum.
                        ConsultaSQL("SELECT MAX(CodBarras) as CodBarras FROM StockArticulos WHERE LEFT(CodBarras," & Len(Prefijo) & ") = '" & SqlStr(Prefijo) & "' AND LEN(CodBarras) = 13", dt, -1)
                        If dt.Rows.Count > 0 Then
                            UltimoCodigoEAN = ExtraeCampo(dt.Rows(0)("CodBarras"), "", "dd/MM/yy")
                            ' An empty value means no code with this prefix exists yet, so the
                            ' start code itself is issued.
                            If UltimoCodigoEAN = "" Then
                                Return Prefijo & CodigoInicialEAN & CalculaDigitoEAN13(Prefijo & CodigoInicialEAN)
                            ElseIf Mid(UltimoCodigoEAN, 1, 12) >= Prefijo & CodigoInicialEAN Then
                                Dim UltimoCodigoNumericoFinal As String
                                ' Increments the numeric part at the start code's width. For
                                ' example, "8412300001057" gives "0000105", then 106, then
                                ' "0000106".
                                UltimoCodigoNumericoFinal = CStr(CLng(TextoNumerico(Mid(UltimoCodigoEAN, Len(Prefijo) + 1, Len(CodigoInicialEAN)), "0", -1, False)) + 1).PadLeft(Len(CodigoInicialEAN), "0"c)

                                ' The result is rejected when the increment overflows the width,
                                ' for example "9999999" becoming "10000000". It is also rejected
                                ' when the prefix and start code do not total 12 characters.
                                If Len(Prefijo & UltimoCodigoNumericoFinal) = 12 Then
                                    Return Prefijo & UltimoCodigoNumericoFinal & CalculaDigitoEAN13(Prefijo & UltimoCodigoNumericoFinal)
                                Else
                                    Return ""
                                End If
                            Else
                                Return Prefijo & CodigoInicialEAN & CalculaDigitoEAN13(Prefijo & CodigoInicialEAN)
                            End If
                        Else
                            Return Prefijo & CodigoInicialEAN & CalculaDigitoEAN13(Prefijo & CodigoInicialEAN)
                        End If
                    End If
                Else
                    Return ""
                End If
            Else
                Prefijo = ""
                Return ""
            End If

        Else
            Prefijo = ""
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns True when any stock row other than this article/size/colour combination already has
    ''' the barcode. The variant's own row is excluded, so saving it again does not flag itself.
    ''' </summary>
    Public Shared Function CompruebaEANDuplicado(ByVal EAN As String, ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As Boolean
        Dim DTRepetidos As New DataTable
        ConsultaSQL("Select CodBarras From StockArticulos Where not (NArticulo='" & SqlStr(NArticulo) & "' and Talla='" & SqlStr(Talla) & "' and Color='" & SqlStr(Color) & "') and CodBarras='" & SqlStr(EAN) & "'", DTRepetidos, -1)
        If DTRepetidos.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Builds a fixed lookup of royalty types, with NTipo 0 to 3 paired with their labels.
    ''' </summary>
    Public Shared Function CargarTablaTiposRoyaltiesArticulos() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("NTipo", GetType(Integer))
        dt.Columns.Add("Tipo", GetType(String))
        dt.Rows.Add(0, "Valor Fijo Venta")
        dt.Rows.Add(1, "Valor Fijo Compra")
        dt.Rows.Add(2, "Porcentaje Venta")
        dt.Rows.Add(3, "Porcentaje Compra")
        Return dt
    End Function
    Public Shared Sub GenerarStockArticulosCompuestos(nArticulo As Integer, Talla As String, Color As String, Cantidad As Double)
        Dim dtComps As New DataTable
        ' Reads each component article and its quantity for the given article, joined to the
        ' measure rows that match on article, size, colour and measure.
        ConsultaSQL("Select NArticuloC,Cantidad from CompArticulo left outer join MedidasArticulos on MedidasArticulos.Narticulo=CompArticulo.NArticulo and  MedidasArticulos.Talla=CompArticulo.Talla and MedidasArticulos.Color=CompArticulo.Color and MedidasArticulos.NMedida=CompArticulo.NMedida  where nArticulo='" & nArticulo & "'", dtComps, -1)
        For Each Fila As DataRow In dtComps.Rows
        Next
    End Sub

    ''' <summary>
    ''' Moves every article from one VAT code to another in a single UPDATE and returns what
    ''' EjecutaSQL reports for it.
    ''' </summary>
    Public Shared Function CambioIva(ByVal IvaAnterior As String, ByVal NuevoIva As String) As Integer
        Dim SQL As String = "UPDATE Articulos SET NIVA='" & SqlStr(NuevoIva) & "' WHERE NIVA='" & SqlStr(IvaAnterior) & "'"
        Return EjecutaSQL(SQL, True, Nothing, Nothing)
    End Function
End Class
