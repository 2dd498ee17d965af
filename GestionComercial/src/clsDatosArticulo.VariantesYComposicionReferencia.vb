' Removes every stored record tied to one article or to one of its size/colour variants, and
' checks whether a given classification field takes part in the automatically built article
' reference. The deletion builds one DELETE per related table, each with the same optional size
' and colour filter appended to the article match, and sends each through EjecutaSQL. The
' reference check reads the single configuration row for article codes, copies its six reference
' component slots only when automatic referencing is enabled, and matches the requested
' classification name against them. The two methods share no state; each works directly against
' the database.
Partial Public Class clsDatosArticulo

#Region "Gestión de variantes"
    ''' <summary>
    ''' Talla and Color default to marker strings that mean "no filter". Passing only NArticulo
    ''' deletes the article's rows for every variant in all ten tables, while passing a size and
    ''' colour limits each delete to that one combination.
    ''' </summary>
    Public Shared Sub EliminarCombinacionArticulo(ByVal NArticulo As String, Optional ByVal Talla As String = "[NO FILTRAR TALLA]", Optional ByVal Color As String = "[NO FILTRAR COLOR]")
        ' A non-numeric article code makes the whole call do nothing, so no table is touched.
        If IsNumeric(NArticulo) Then
            ' Each filter wraps the column in ISNULL(...,''), so passing an empty Talla matches
            ' rows whose size is either NULL or empty. For example, NArticulo "120", Talla "", and
            ' Color left at its marker deletes the size-less rows of article 120 for all colours.
            EjecutaSQL("Delete StockArticulos Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            EjecutaSQL("Delete StockUbicacion Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            ' Customer and supplier references are removed with the same variant filter, so they
            ' go only for the combination being deleted.
            EjecutaSQL("Delete ReferenciasClientes  Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            EjecutaSQL("Delete ReferenciasProveedores  Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            EjecutaSQL("Delete PreciosCosteArticulos Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            EjecutaSQL("Delete TarifasArticulos Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            EjecutaSQL("Delete ComposicionArticulos Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            EjecutaSQL("Delete MedidasArticulos Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            EjecutaSQL("Delete MedidasArticulosPorDefecto Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)
            ' The ten deletes run one after another as separate statements, so if one fails, the
            ' tables handled before it have already been emptied for this variant.
            EjecutaSQL("Delete RoyaltiesArticulos Where NArticulo='" & NArticulo & "'" & IIf(Talla = "[NO FILTRAR TALLA]", "", " and ISNULL(Talla,'')='" & SqlStr(Talla) & "'") & _
                       IIf(Color = "[NO FILTRAR COLOR]", "", " and ISNULL(Color,'')='" & SqlStr(Color) & "'"), True, Nothing, Nothing)

        End If
    End Sub
#End Region


    ''' <summary>
    ''' Tipo selects which classification to look for: 0 Familia, 1 Subfamilia, 2 Categoría, 3
    ''' Marca, 4 Temporada, 5 Calidad. The function returns True when any of the six reference slots
    ''' holds that exact text.
    ''' </summary>
    Public Shared Function ComprobarComposicionReferenciaArticuloAutomatica(ByVal Tipo As Integer) As Boolean
        Dim Cod1 As String = ""
        Dim Cod2 As String = ""
        Dim Cod3 As String = ""
        Dim Cod4 As String = ""
        Dim Cod5 As String = ""
        Dim Cod6 As String = ""

        Dim Datos As New DataTable
        ' Only the first row of the configuration table is read; any further rows are ignored.
        ConsultaSQL("SELECT * FROM ConfiguracionCodigosArticulos", Datos, -1)
        If Datos.Rows.Count > 0 Then
            ' When automatic referencing is off, or the table has no rows, all six slots stay
            ' empty, so every Tipo ends up returning False.
            If ExtraeCampo(Datos.Rows(0)("ReferenciaAuto"), False, "dd/MM/yy") Then
                Cod1 = ExtraeCampo(Datos.Rows(0)("Cod1Referencia"), "", "dd/MM/yy")
                Cod2 = ExtraeCampo(Datos.Rows(0)("Cod2Referencia"), "", "dd/MM/yy")
                Cod3 = ExtraeCampo(Datos.Rows(0)("Cod3Referencia"), "", "dd/MM/yy")
                Cod4 = ExtraeCampo(Datos.Rows(0)("Cod4Referencia"), "", "dd/MM/yy")
                Cod5 = ExtraeCampo(Datos.Rows(0)("Cod5Referencia"), "", "dd/MM/yy")
                Cod6 = ExtraeCampo(Datos.Rows(0)("Cod6Referencia"), "", "dd/MM/yy")
            End If
        End If

        ' Slot position does not matter: with Cod4 = "Familia" and Tipo 0, the result is True just
        ' as it would be for Cod1.
        If Tipo = 0 Then
            If Cod1 = "Familia" Or Cod2 = "Familia" Or Cod3 = "Familia" Or Cod4 = "Familia" Or Cod5 = "Familia" Or Cod6 = "Familia" Then
                Return True
            End If
        End If
        If Tipo = 1 Then
            If Cod1 = "Subfamilia" Or Cod2 = "Subfamilia" Or Cod3 = "Subfamilia" Or Cod4 = "Subfamilia" Or Cod5 = "Subfamilia" Or Cod6 = "Subfamilia" Then
                Return True
            End If
        End If
        If Tipo = 2 Then
            If Cod1 = "Categoría" Or Cod2 = "Categoría" Or Cod3 = "Categoría" Or Cod4 = "Categoría" Or Cod5 = "Categoría" Or Cod6 = "Categoría" Then
                Return True
            End If
        End If
        If Tipo = 3 Then
            If Cod1 = "Marca" Or Cod2 = "Marca" Or Cod3 = "Marca" Or Cod4 = "Marca" Or Cod5 = "Marca" Or Cod6 = "Marca" Then
                Return True
            End If
        End If
        If Tipo = 4 Then
            If Cod1 = "Temporada" Or Cod2 = "Temporada" Or Cod3 = "Temporada" Or Cod4 = "Temporada" Or Cod5 = "Temporada" Or Cod6 = "Temporada" Then
                Return True
            End If
        End If
        If Tipo = 5 Then
            If Cod1 = "Calidad" Or Cod2 = "Calidad" Or Cod3 = "Calidad" Or Cod4 = "Calidad" Or Cod5 = "Calidad" Or Cod6 = "Calidad" Then Return True
        End If
        ' Reached when the named classification appears in no slot, or when Tipo is outside 0 to
        ' 5. For example, Tipo 7 always gives False.
        Return False
    End Function

End Class
