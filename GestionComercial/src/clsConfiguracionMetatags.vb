' Holds a per-slot mapping from article fields to a product's meta description, meta keywords,
' meta title and friendly URL, and builds those texts from one article's values. The constructor
' loads the mapping from the single row of the ConfiguracionMetatags table, or uses built-in
' defaults when the table is empty; guardar writes the current mapping back. Each Generar method
' takes the same nine article values, resolves its group's eight slots through ValorCampo, and
' joins the non-empty results with single spaces. Keywords and URL then post-process the joined
' text, while description and title return it unchanged.
Imports System.Data.SqlClient
Public Class clsConfiguracionMetatags
#Region "Declaraciones"
    ''' <summary>
    ''' Selects which article value fills a slot. The numeric values are what guardar writes to the
    ''' table and what the constructor reads back, so renumbering members would change the meaning
    ''' of rows already saved.
    ''' </summary>
    Enum CamposMetatags
        ''' <summary>
        ''' A slot holding Ninguno contributes nothing, because ValorCampo falls to its Case Else
        ''' and returns an empty string.
        ''' </summary>
        Ninguno = 0
        Referencia = 1
        Nombre = 2
        NombreOriginal = 3
        NArticulo = 4
        Familia = 5
        Subfamilia = 6
        Marca = 7
        CodigoBarras = 8
        ''' <summary>
        ''' Of all the members, only Precio is decorated: ValorCampo appends a euro sign to it.
        ''' </summary>
        Precio = 9

    End Enum

    ''' <summary>
    ''' There are eight slots per group, read in order from 1 to 8, so slot order is word order in
    ''' the generated text. Each slot has its own column in ConfiguracionMetatags.
    ''' </summary>
    Public MetaDescripcion1 As CamposMetatags
    Public MetaDescripcion2 As CamposMetatags
    Public MetaDescripcion3 As CamposMetatags
    Public MetaDescripcion4 As CamposMetatags
    Public MetaDescripcion5 As CamposMetatags
    Public MetaDescripcion6 As CamposMetatags
    Public MetaDescripcion7 As CamposMetatags
    Public MetaDescripcion8 As CamposMetatags

    ''' <summary>
    ''' Keyword slots, joined like the description and then split into comma-separated lowercase
    ''' words by GenerarMetaKeywords.
    ''' </summary>
    Public MetaKeywords1 As CamposMetatags
    Public MetaKeywords2 As CamposMetatags
    Public MetaKeywords3 As CamposMetatags
    Public MetaKeywords4 As CamposMetatags
    Public MetaKeywords5 As CamposMetatags
    Public MetaKeywords6 As CamposMetatags
    Public MetaKeywords7 As CamposMetatags
    Public MetaKeywords8 As CamposMetatags

    ''' <summary>
    ''' Title slots. GenerarMetaTitulo keeps their text as it is, apart from the space joining.
    ''' </summary>
    Public MetaTitulo1 As CamposMetatags
    Public MetaTitulo2 As CamposMetatags
    Public MetaTitulo3 As CamposMetatags
    Public MetaTitulo4 As CamposMetatags
    Public MetaTitulo5 As CamposMetatags
    Public MetaTitulo6 As CamposMetatags
    Public MetaTitulo7 As CamposMetatags
    Public MetaTitulo8 As CamposMetatags

    ''' <summary>
    ''' URL slots. Their joined text goes through CadenaFormatoUrl and is then lowercased.
    ''' </summary>
    Public URLAmigable1 As CamposMetatags
    Public URLAmigable2 As CamposMetatags
    Public URLAmigable3 As CamposMetatags
    Public URLAmigable4 As CamposMetatags
    Public URLAmigable5 As CamposMetatags
    Public URLAmigable6 As CamposMetatags
    Public URLAmigable7 As CamposMetatags
    Public URLAmigable8 As CamposMetatags
#End Region

#Region "Metodos Publicos"
    ''' <summary>
    ''' Persists all 32 slots by replacing the whole table content. The table ends with one row, and
    ''' that is the only row the constructor reads.
    ''' </summary>
    Public Sub guardar()
        ' The delete must come first. Inserting without it would add rows, and the constructor
        ' keeps reading Rows(0), which could be an older configuration.
        EjecutaSQL("DELETE FROM ConfiguracionMetatags", True, Nothing, Nothing)

        ' Concatenating an enum with & in Visual Basic gives its underlying number, so each column
        ' receives a quoted digit such as '5' for Familia. The column list here must stay in the
        ' same order as the values.
        EjecutaSQL("INSERT INTO ConfiguracionMetatags(MetaDescripcion1,MetaDescripcion2,MetaDescripcion3,MetaDescripcion4,MetaDescripcion5,MetaDescripcion6,MetaDescripcion7,MetaDescripcion8,MetaKeywords1,MetaKeywords2,MetaKeywords3,MetaKeywords4,MetaKeywords5,MetaKeywords6,MetaKeywords7,MetaKeywords8,MetaTitulo1,MetaTitulo2,MetaTitulo3,MetaTitulo4,MetaTitulo5,MetaTitulo6,MetaTitulo7,MetaTitulo8,URLAmigable1,URLAmigable2,URLAmigable3,URLAmigable4,URLAmigable5,URLAmigable6,URLAmigable7,URLAmigable8) VALUES(" _
                   & "'" & MetaDescripcion1 & "','" & MetaDescripcion2 & "','" & MetaDescripcion3 & "','" & MetaDescripcion4 & "','" & MetaDescripcion5 & "','" & MetaDescripcion6 & "','" & MetaDescripcion7 & "','" & MetaDescripcion8 & "','" _
                   & MetaKeywords1 & "','" & MetaKeywords2 & "','" & MetaKeywords3 & "','" & MetaKeywords4 & "','" & MetaKeywords5 & "','" & MetaKeywords6 & "','" & MetaKeywords7 & "','" & MetaKeywords8 & "','" _
                   & MetaTitulo1 & "','" & MetaTitulo2 & "','" & MetaTitulo3 & "','" & MetaTitulo4 & "','" & MetaTitulo5 & "','" & MetaTitulo6 & "','" & MetaTitulo7 & "','" & MetaTitulo8 & "','" _
                   & URLAmigable1 & "','" & URLAmigable2 & "','" & URLAmigable3 & "','" & URLAmigable4 & "','" & URLAmigable5 & "','" & URLAmigable6 & "','" & URLAmigable7 & "','" & URLAmigable8 & "')", True, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Builds the description by mapping MetaDescripcion1 to 8 to article values and joining them.
    ''' Take the default slots Familia, Subfamilia, Nombre, Referencia, Marca with values "Ropa",
    ''' "", "Camisa", "R12", "XZ": the result is "Ropa Camisa R12 XZ".
    ''' </summary>
    Public Function GenerarMetaDescripcion(Referencia As String, Nombre As String, NombreOriginal As String, NArticulo As String, Familia As String, Subfamilia As String, Marca As String, CodigoBarras As String, Precio As String) As String
        Dim strDescripcion As String = ""
        ' Every slot is resolved before joining. A slot set to Ninguno yields "" and is then
        ' skipped by the join below.
        Dim Campo1 As String = ValorCampo(MetaDescripcion1, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo2 As String = ValorCampo(MetaDescripcion2, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo3 As String = ValorCampo(MetaDescripcion3, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo4 As String = ValorCampo(MetaDescripcion4, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo5 As String = ValorCampo(MetaDescripcion5, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo6 As String = ValorCampo(MetaDescripcion6, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo7 As String = ValorCampo(MetaDescripcion7, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo8 As String = ValorCampo(MetaDescripcion8, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        ' A space is added only when text is already present and the new field is not empty, so
        ' leading or interior empty fields leave no stray spaces. Tracing "Ropa", "", "Camisa":
        ' after slot 1 the text is "Ropa", slot 2 adds nothing, and slot 3 adds " Camisa". A
        ' Nothing value compares equal to "" in Visual Basic, so it is treated as empty too.
        strDescripcion &= IIf(strDescripcion = "" Or Campo1 = "", "", " ") & Campo1
        strDescripcion &= IIf(strDescripcion = "" Or Campo2 = "", "", " ") & Campo2
        strDescripcion &= IIf(strDescripcion = "" Or Campo3 = "", "", " ") & Campo3
        strDescripcion &= IIf(strDescripcion = "" Or Campo4 = "", "", " ") & Campo4
        strDescripcion &= IIf(strDescripcion = "" Or Campo5 = "", "", " ") & Campo5
        strDescripcion &= IIf(strDescripcion = "" Or Campo6 = "", "", " ") & Campo6
        strDescripcion &= IIf(strDescripcion = "" Or Campo7 = "", "", " ") & Campo7
        strDescripcion &= IIf(strDescripcion = "" Or Campo8 = "", "", " ") & Campo8

        Return strDescripcion
    End Function
    ''' <summary>
    ''' Uses the same resolution and joining as the description, with the MetaKeywords slots.
    ''' </summary>
    Public Function GenerarMetaKeywords(Referencia As String, Nombre As String, NombreOriginal As String, NArticulo As String, Familia As String, Subfamilia As String, Marca As String, CodigoBarras As String, Precio As String) As String
        Dim strKeywords As String = ""
        Dim Campo1 As String = ValorCampo(MetaKeywords1, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo2 As String = ValorCampo(MetaKeywords2, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo3 As String = ValorCampo(MetaKeywords3, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo4 As String = ValorCampo(MetaKeywords4, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo5 As String = ValorCampo(MetaKeywords5, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo6 As String = ValorCampo(MetaKeywords6, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo7 As String = ValorCampo(MetaKeywords7, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo8 As String = ValorCampo(MetaKeywords8, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        strKeywords &= IIf(strKeywords = "" Or Campo1 = "", "", " ") & Campo1
        strKeywords &= IIf(strKeywords = "" Or Campo2 = "", "", " ") & Campo2
        strKeywords &= IIf(strKeywords = "" Or Campo3 = "", "", " ") & Campo3
        strKeywords &= IIf(strKeywords = "" Or Campo4 = "", "", " ") & Campo4
        strKeywords &= IIf(strKeywords = "" Or Campo5 = "", "", " ") & Campo5
        strKeywords &= IIf(strKeywords = "" Or Campo6 = "", "", " ") & Campo6
        strKeywords &= IIf(strKeywords = "" Or Campo7 = "", "", " ") & Campo7
        strKeywords &= IIf(strKeywords = "" Or Campo8 = "", "", " ") & Campo8

        ' Every space becomes a comma, including spaces inside one field's value. A Nombre of
        ' "Camisa Azul" with Familia "Ropa" gives "ropa,camisa,azul", so the name is not kept as
        ' one keyword.
        strKeywords = strKeywords.Replace(" ", ",").ToLower
        Return strKeywords
    End Function

    ''' <summary>
    ''' Uses the same resolution and joining as the description, with the MetaTitulo slots, and
    ''' keeps the letter case of the values. With the default slots Nombre then Referencia, "Camisa"
    ''' and "R12" give "Camisa R12".
    ''' </summary>
    Public Function GenerarMetaTitulo(Referencia As String, Nombre As String, NombreOriginal As String, NArticulo As String, Familia As String, Subfamilia As String, Marca As String, CodigoBarras As String, Precio As String) As String
        Dim strTitulo As String = ""
        Dim Campo1 As String = ValorCampo(MetaTitulo1, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo2 As String = ValorCampo(MetaTitulo2, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo3 As String = ValorCampo(MetaTitulo3, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo4 As String = ValorCampo(MetaTitulo4, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo5 As String = ValorCampo(MetaTitulo5, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo6 As String = ValorCampo(MetaTitulo6, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo7 As String = ValorCampo(MetaTitulo7, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo8 As String = ValorCampo(MetaTitulo8, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        strTitulo &= IIf(strTitulo = "" Or Campo1 = "", "", " ") & Campo1
        strTitulo &= IIf(strTitulo = "" Or Campo2 = "", "", " ") & Campo2
        strTitulo &= IIf(strTitulo = "" Or Campo3 = "", "", " ") & Campo3
        strTitulo &= IIf(strTitulo = "" Or Campo4 = "", "", " ") & Campo4
        strTitulo &= IIf(strTitulo = "" Or Campo5 = "", "", " ") & Campo5
        strTitulo &= IIf(strTitulo = "" Or Campo6 = "", "", " ") & Campo6
        strTitulo &= IIf(strTitulo = "" Or Campo7 = "", "", " ") & Campo7
        strTitulo &= IIf(strTitulo = "" Or Campo8 = "", "", " ") & Campo8

        Return strTitulo
    End Function
    ''' <summary>
    ''' Uses the same resolution and joining, with the URLAmigable slots, and then applies URL
    ''' formatting to the result.
    ''' </summary>
    Public Function GenerarURLAmigable(Referencia As String, Nombre As String, NombreOriginal As String, NArticulo As String, Familia As String, Subfamilia As String, Marca As String, CodigoBarras As String, Precio As String) As String
        Dim strURL As String = ""
        Dim Campo1 As String = ValorCampo(URLAmigable1, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo2 As String = ValorCampo(URLAmigable2, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo3 As String = ValorCampo(URLAmigable3, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo4 As String = ValorCampo(URLAmigable4, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo5 As String = ValorCampo(URLAmigable5, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo6 As String = ValorCampo(URLAmigable6, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo7 As String = ValorCampo(URLAmigable7, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        Dim Campo8 As String = ValorCampo(URLAmigable8, Referencia, Nombre, NombreOriginal, NArticulo, Familia, Subfamilia, Marca, CodigoBarras, Precio)
        strURL &= IIf(strURL = "" Or Campo1 = "", "", " ") & Campo1
        strURL &= IIf(strURL = "" Or Campo2 = "", "", " ") & Campo2
        strURL &= IIf(strURL = "" Or Campo3 = "", "", " ") & Campo3
        strURL &= IIf(strURL = "" Or Campo4 = "", "", " ") & Campo4
        strURL &= IIf(strURL = "" Or Campo5 = "", "", " ") & Campo5
        strURL &= IIf(strURL = "" Or Campo6 = "", "", " ") & Campo6
        strURL &= IIf(strURL = "" Or Campo7 = "", "", " ") & Campo7
        strURL &= IIf(strURL = "" Or Campo8 = "", "", " ") & Campo8

        ' The space-joined text, spaces included, is handed to CadenaFormatoUrl and its result is
        ' lowercased. Two articles whose values differ only in letter case therefore produce the
        ' same URL.
        strURL = CadenaFormatoUrl(strURL).ToLower

        Return strURL
    End Function

#End Region

#Region "Metodos Privados"
    ''' <summary>
    ''' Maps one slot value to the matching argument. It is declared without a return type, so it
    ''' returns Object, which the callers convert to String on assignment.
    ''' </summary>
    Private Function ValorCampo(NCampo As CamposMetatags, Referencia As String, Nombre As String, NombreOriginal As String, NArticulo As String, Familia As String, Subfamilia As String, Marca As String, CodigoBarras As String, Precio As String)
        Select Case NCampo
            Case CamposMetatags.Referencia
                Return Referencia
            Case CamposMetatags.Nombre
                Return Nombre
            Case CamposMetatags.NombreOriginal
                Return NombreOriginal
            Case CamposMetatags.NArticulo
                Return NArticulo
            Case CamposMetatags.Familia
                Return Familia
            Case CamposMetatags.Subfamilia
                Return Subfamilia
            Case CamposMetatags.Marca
                Return Marca
            Case CamposMetatags.CodigoBarras
                Return CodigoBarras
            Case CamposMetatags.Precio
                ' Even an empty Precio comes back as "€", so a Precio slot never counts as empty
                ' in the join. For example, Precio "12,50" yields "12,50€".
                Return Precio & "€"
            ' Covers Ninguno and any number outside 1 to 9 that may be read from the table.
            Case Else
                Return ""
        End Select
    End Function

#End Region

    ''' <summary>
    ''' Loads the mapping when the object is created, so each instance reflects the table at
    ''' construction time. Changes saved through another instance are not seen until a new instance
    ''' is built.
    ''' </summary>
    Public Sub New()
        Dim oRs As DataTable = New DataTable
        ConsultaSQL("Select * FROM ConfiguracionMetatags", oRs, -1)
        ' Only the first row is used. An empty table leads to the defaults branch below.
        If oRs.Rows.Count > 0 Then
            ' Each column is passed through ExtraeCampo with Ninguno as the second argument, and
            ' the result is stored in the matching enum field.
            MetaDescripcion1 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion1"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaDescripcion2 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion2"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaDescripcion3 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion3"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaDescripcion4 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion4"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaDescripcion5 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion5"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaDescripcion6 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion6"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaDescripcion7 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion7"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaDescripcion8 = ExtraeCampo(oRs.Rows(0)("MetaDescripcion8"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords1 = ExtraeCampo(oRs.Rows(0)("MetaKeywords1"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords2 = ExtraeCampo(oRs.Rows(0)("MetaKeywords2"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords3 = ExtraeCampo(oRs.Rows(0)("MetaKeywords3"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords4 = ExtraeCampo(oRs.Rows(0)("MetaKeywords4"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords5 = ExtraeCampo(oRs.Rows(0)("MetaKeywords5"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords6 = ExtraeCampo(oRs.Rows(0)("MetaKeywords6"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords7 = ExtraeCampo(oRs.Rows(0)("MetaKeywords7"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaKeywords8 = ExtraeCampo(oRs.Rows(0)("MetaKeywords8"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo1 = ExtraeCampo(oRs.Rows(0)("MetaTitulo1"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo2 = ExtraeCampo(oRs.Rows(0)("MetaTitulo2"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo3 = ExtraeCampo(oRs.Rows(0)("MetaTitulo3"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo4 = ExtraeCampo(oRs.Rows(0)("MetaTitulo4"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo5 = ExtraeCampo(oRs.Rows(0)("MetaTitulo5"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo6 = ExtraeCampo(oRs.Rows(0)("MetaTitulo6"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo7 = ExtraeCampo(oRs.Rows(0)("MetaTitulo7"), CamposMetatags.Ninguno, "dd/MM/yy")
            MetaTitulo8 = ExtraeCampo(oRs.Rows(0)("MetaTitulo8"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable1 = ExtraeCampo(oRs.Rows(0)("URLAmigable1"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable2 = ExtraeCampo(oRs.Rows(0)("URLAmigable2"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable3 = ExtraeCampo(oRs.Rows(0)("URLAmigable3"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable4 = ExtraeCampo(oRs.Rows(0)("URLAmigable4"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable5 = ExtraeCampo(oRs.Rows(0)("URLAmigable5"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable6 = ExtraeCampo(oRs.Rows(0)("URLAmigable6"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable7 = ExtraeCampo(oRs.Rows(0)("URLAmigable7"), CamposMetatags.Ninguno, "dd/MM/yy")
            URLAmigable8 = ExtraeCampo(oRs.Rows(0)("URLAmigable8"), CamposMetatags.Ninguno, "dd/MM/yy")
        Else
            ' These defaults apply when nothing has been saved yet, and they stay only in memory
            ' until guardar writes them. Description and keywords share the sequence Familia,
            ' Subfamilia, Nombre, Referencia, Marca, and slots 6 to 8 stay empty.
            MetaDescripcion1 = CamposMetatags.Familia
            MetaDescripcion2 = CamposMetatags.Subfamilia
            MetaDescripcion3 = CamposMetatags.Nombre
            MetaDescripcion4 = CamposMetatags.Referencia
            MetaDescripcion5 = CamposMetatags.Marca
            MetaDescripcion6 = CamposMetatags.Ninguno
            MetaDescripcion7 = CamposMetatags.Ninguno
            MetaDescripcion8 = CamposMetatags.Ninguno
            MetaKeywords1 = CamposMetatags.Familia
            MetaKeywords2 = CamposMetatags.Subfamilia
            MetaKeywords3 = CamposMetatags.Nombre
            MetaKeywords4 = CamposMetatags.Referencia
            MetaKeywords5 = CamposMetatags.Marca
            MetaKeywords6 = CamposMetatags.Ninguno
            MetaKeywords7 = CamposMetatags.Ninguno
            MetaKeywords8 = CamposMetatags.Ninguno
            ' Title and URL default to Nombre followed by Referencia, giving "Camisa R12" as the
            ' title in the earlier example.
            MetaTitulo1 = CamposMetatags.Nombre
            MetaTitulo2 = CamposMetatags.Referencia
            MetaTitulo3 = CamposMetatags.Ninguno
            MetaTitulo4 = CamposMetatags.Ninguno
            MetaTitulo5 = CamposMetatags.Ninguno
            MetaTitulo6 = CamposMetatags.Ninguno
            MetaTitulo7 = CamposMetatags.Ninguno
            MetaTitulo8 = CamposMetatags.Ninguno
            ' With these defaults, GenerarURLAmigable receives "Camisa R12" before formatting and
            ' lowercasing.
            URLAmigable1 = CamposMetatags.Nombre
            URLAmigable2 = CamposMetatags.Referencia
            URLAmigable3 = CamposMetatags.Ninguno
            URLAmigable4 = CamposMetatags.Ninguno
            URLAmigable5 = CamposMetatags.Ninguno
            URLAmigable6 = CamposMetatags.Ninguno
            URLAmigable7 = CamposMetatags.Ninguno
            URLAmigable8 = CamposMetatags.Ninguno
        End If
    End Sub
End Class
