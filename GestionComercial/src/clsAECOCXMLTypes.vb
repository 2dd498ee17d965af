''' <summary>
''' Builds fragments of an XML business message, with one Public Sub per XML type, writing each
''' element and its children in order through a single clsAECOCXMLBase writer created in the
''' constructor. Most methods write nothing when their key value is empty, so callers can pass blank
''' strings for absent data. Higher-level methods compose lower ones, and the tags nest by call
''' order: LineInvoiceType calls TextDesciptionType and MonetaryAmountType, which call
''' DescriptionType and AmountType. Each method closes every element it opens, so a call leaves the
''' writer at the same nesting depth it found it. FreeTextType writes its start tag with PrintLine
''' to file number 1 rather than through the writer, so that file must be open when it runs.
''' </summary>
<System.Runtime.InteropServices.ProgId("clsAECOCXMLTypes_NET.clsAECOCXMLTypes")> Public Class clsAECOCXMLTypes

    ''' <summary>
    ''' The one writer that every method appends to. It is assigned only in New, so the output order
    ''' is exactly the order of calls made on this instance.
    ''' </summary>
    Private oDatosXML As clsAECOCXMLBase
    
    Sub New()

        oDatosXML = New clsAECOCXMLBase()
        
    End Sub

    ''' <summary>
    ''' Writes a rol element whose start tag carries sequence, allowanceOrChargeType and type
    ''' attributes, followed by optional percentage, amount and base amount children. The element is
    ''' written only if at least one of Sequence, AllowanceOrChargeType, PercentagePerUnit,
    ''' AmountPerUnit or BaseAmount is non-empty; the type text or the currency alone does not
    ''' trigger it. When both a percentage and an amount are given, each gets its own
    ''' monetaryAmountOrPercentage wrapper, so two wrappers appear, in that order.
    ''' </summary>
    Public Sub AllowanceChargeType(ByVal rol As String, ByVal AllowanceOrChargeTypeDesCar As String, ByVal Sequence As String, ByVal AllowanceOrChargeType As String, ByVal PercentagePerUnit As String, ByVal AmountPerUnit As String, ByVal BaseAmount As String, ByVal CurrencyISOcode As String)

        If Sequence <> "" Or AllowanceOrChargeType <> "" Or PercentagePerUnit <> "" Or AmountPerUnit <> "" Or BaseAmount <> "" Then

            ' OpenElement with True is followed here by AddAttribute calls and then AddEndTag,
            ' which finishes the start tag before any child is written; the same sequence is used
            ' wherever attributes are added one by one.
            oDatosXML.OpenElement(rol, True)
            oDatosXML.AddAttribute("sequence", Sequence)
            oDatosXML.AddAttribute("allowanceOrChargeType", AllowanceOrChargeType)
            oDatosXML.AddAttribute("type", AllowanceOrChargeTypeDesCar)
            oDatosXML.AddEndTag()

            If PercentagePerUnit <> "" Then
                oDatosXML.OpenElement("monetaryAmountOrPercentage", False)
                oDatosXML.AddElement("percentagePerUnit", PercentagePerUnit)
                oDatosXML.CloseElement("monetaryAmountOrPercentage")
            End If

            If AmountPerUnit <> "" Then
                oDatosXML.OpenElement("monetaryAmountOrPercentage", False)
                oDatosXML.AddElementAndAttribute("amountPerUnit", AmountPerUnit, "currencyISOcode", CurrencyISOcode, True)
                oDatosXML.CloseElement("monetaryAmountOrPercentage")
            End If

            If BaseAmount <> "" Then
                ' The base amount reuses the CurrencyISOcode given for amountPerUnit.
                MonetaryAmountType("baseAmount", BaseAmount, CurrencyISOcode)
            End If
            oDatosXML.CloseElement(rol)

        End If

    End Sub

    ''' <summary>
    ''' Writes a single rol element with Valor as its content and a type attribute. Nothing is
    ''' written for an empty Valor, which lets ItemIdentificationType pass missing seller or buyer
    ''' codes without checking them.
    ''' </summary>
    Public Sub AlternateIdentificationType(ByRef rol As String, ByRef Valor As String, ByRef Tipo As String)

        If Valor <> "" Then
            ' Use type attribute of file alternateItemIdentification or additionalTemIdentification  
            oDatosXML.AddElementAndAttribute(rol, Valor, "type", Tipo, True)  
        End If

    End Sub

    ''' <summary>
    ''' Writes a single amount element with a currency attribute; it is skipped when Amount is
    ''' empty.
    ''' </summary>
    Public Sub AmountType(ByRef Amount As String, ByRef CurrencyISOcode As String)

        If Amount <> "" Then

            oDatosXML.AddElementAndAttribute("amount", Amount, "currencyISOcode", CurrencyISOcode, True)
        End If

    End Sub

    ''' <summary>
    ''' Chooses the child element by length: exactly 10 characters goes into date, and any other
    ''' non-empty length goes into dateTime. For example, a 10-character value gives rol/date, a
    ''' 19-character value gives rol/dateTime, and an empty string writes nothing.
    ''' </summary>
    Public Sub DateType(ByRef rol As String, ByRef DateTime As String)

        Dim oFecha As String
        Dim oFechaHora As String

        If Len(DateTime) = 10 Then
            oFecha = DateTime
        Else
            oFechaHora = DateTime
        End If

        ' The local that was not assigned stays Nothing, which VB compares as equal to "", so only
        ' the branch that received a non-empty value passes this test.
        If oFecha <> "" Or oFechaHora <> "" Then
            oDatosXML.OpenElement(rol, False)
            If oFecha <> "" Then
                oDatosXML.AddElement("date", oFecha)
            Else
                oDatosXML.AddElement("dateTime", oFechaHora)
            End If
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    ''' <summary>
    ''' Opens rol with a language attribute by calling AddElementAndAttribute with an empty value
    ''' and False, then adds text inside it and closes rol. Called this way, AddElementAndAttribute
    ''' acts as the start tag rather than as a complete element. An empty Texto writes nothing.
    ''' </summary>
    Public Sub DescriptionType(ByRef rol As String, ByRef Texto As String, ByRef Language As String)

        If Texto <> "" Then
            oDatosXML.AddElementAndAttribute(rol, "", "language", Language, False)
            oDatosXML.AddElement("text", Texto)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    ''' <summary>
    ''' Splits TextoLibre into chunks and writes one freeText element per chunk. Each chunk ends at
    ''' the first CR if that CR lies within the first 350 characters; otherwise the chunk is cut at
    ''' 350. For example, 800 characters without a CR give chunks of 350, 350 and 100, and "AB"
    ''' &amp; CR &amp; "CD" gives "AB" and "CD": the CR is sent with the first chunk and removed by
    ''' LimpiaTextoLibre. An empty text writes nothing.
    ''' </summary>
    Public Sub FreeTextType(ByRef Tipo As String, ByRef Language As String, ByRef TextoLibre As String)

        Dim oSaltoLinea As Short
        Dim TextoEnvio As String
        Dim lSaltoLinea As Boolean
        Dim oTextoLibre As String

        ' Works on a copy because the loop shortens it; the parameter is ByRef, so trimming it
        ' directly would also empty the caller's variable.
        oTextoLibre = TextoLibre

        Do While Len(oTextoLibre) > 0

            lSaltoLinea = False
            ' InStr returns an Integer, which is stored in a Short, so a first CR beyond position
            ' 32767 overflows the conversion and throws.
            oSaltoLinea = InStr(oTextoLibre, Chr(13))
            ' A CR exactly at position 350 still counts as a break. A CR at 351 or later is
            ' ignored for this chunk, and the text is cut at 350 instead.
            If oSaltoLinea = 0 Or oSaltoLinea > 350 Then
                TextoEnvio = Left(oTextoLibre, 350)
                oSaltoLinea = 350
            Else
                TextoEnvio = Left(oTextoLibre, oSaltoLinea)
                lSaltoLinea = True
            End If

            ' The start tag is printed straight to file number 1 with single-quoted attributes,
            ' not through oDatosXML, so that file must be open; Tipo and Language are inserted as
            ' given. The matching end tag then goes through the writer.
            PrintLine(1, "<freeText type='" & Tipo & "' language='" & Language & "'>")
            oDatosXML.AddElement("text", LimpiaTextoLibre(TextoEnvio))
            oDatosXML.CloseElement("freeText")
            ' The loop continues while text remains after the chunk; otherwise the copy is emptied
            ' so that Do While ends. A text of exactly 350 characters with no CR is sent whole in
            ' one pass.
            If Len(oTextoLibre) > 350 Or lSaltoLinea Then
                If lSaltoLinea Then
                    ' Drops the chunk, the CR and, when it follows, the LF of a CR+LF pair. For
                    ' "AB" & CR & LF & "CD" (length 6, CR at 3) the rest is Right(text, 2) = "CD".
                    If Mid(oTextoLibre, oSaltoLinea + 1, 1) = Chr(10) Then oSaltoLinea = oSaltoLinea + 1S
                    oTextoLibre = Right(oTextoLibre, Len(oTextoLibre) - oSaltoLinea)
                Else
                    ' With no break, this drops the 350 characters just sent; for example, an
                    ' 800-character text leaves Right(text, 450).
                    oTextoLibre = Right(oTextoLibre, Len(oTextoLibre) - oSaltoLinea)
                End If

            Else
                oTextoLibre = ""
            End If

        Loop


    End Sub

    ''' <summary>
    ''' Writes rol with the party's gln followed by optional name, register, VAT, address and
    ''' contact children. Nothing is written when the GLN is blank or numerically zero.
    ''' </summary>
    Public Sub IdentificationPartyType(ByRef rol As String, ByRef GLN As String, Optional ByRef PartyName As String = "", Optional ByRef VATRegistrationNumber As String = "", Optional ByRef MercantileRegisterData As String = "", Optional ByRef Department As String = "", Optional ByRef StreetAndNumber As String = "", Optional ByRef CityName As String = "", Optional ByRef PostCode As String = "", Optional ByRef Employee As String = "", Optional ByRef Telephone As String = "")

        ' Val reads only the leading number, so "0", "0000" and text with no leading digits all
        ' give 0 and suppress the party. Because GLN is ByRef, the caller's variable is also set
        ' to "".
        If Val(GLN) = 0 Then GLN = ""
        If GLN <> "" Then
            oDatosXML.OpenElement(rol, False)
            oDatosXML.AddElement("gln", GLN)
            oDatosXML.AddElement("PartyName", PartyName)
            oDatosXML.AddElement("MercantileRegisterData", MercantileRegisterData)
            oDatosXML.AddElement("VATregistrationNumber", VATRegistrationNumber) 
            oDatosXML.AddElement("Department", Department)
            oDatosXML.AddElement("StreetAndNumber", StreetAndNumber)
            oDatosXML.AddElement("CityName", CityName)
            oDatosXML.AddElement("Postcode", PostCode)
            oDatosXML.AddElement("Employee", Employee)
            oDatosXML.AddElement("Telephone", Telephone)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    ''' <summary>
    ''' Writes itemID containing a gtin left-padded with zeros to 14 characters, then the seller and
    ''' buyer codes as identifications typed SELLER_NUMBER and BUYER_NUMBER. The codes use the
    ''' element name alternateItemIdentification when gtin is empty and additionalItemIdentification
    ''' otherwise. itemID is written even when every argument is empty.
    ''' </summary>
    Public Sub ItemIdentificationType(ByRef rol As String, ByRef gtin As String, ByRef CodigoProveedor As String, ByRef CodigoCliente As String)

        Dim oRol As String

        If gtin = "" Then
            oRol = "alternateItemIdentification"
        Else
            oRol = "additionalItemIdentification"
        End If

        oDatosXML.OpenElement("itemID", False)
        ' The padding adds 14 - Len(gtin) zeros: one for a 13-character gtin, six for an
        ' 8-character one and fourteen for an empty one. A gtin longer than 14 characters makes
        ' the count negative, which Left rejects with an exception.
        oDatosXML.AddElement("gtin", Left("000000000000000", 14 - Len(gtin)) & gtin)
        AlternateIdentificationType(oRol, CodigoProveedor, "SELLER_NUMBER")
        AlternateIdentificationType(oRol, CodigoCliente, "BUYER_NUMBER")
        oDatosXML.CloseElement("itemID")

    End Sub

    ''' <summary>
    ''' Wraps the chunked freeText output of FreeTextType in lineDocument, and only when the text is
    ''' non-empty. The copy serves only the length test; the original is what gets passed on.
    ''' </summary>
    Public Sub LineDocumentType(ByRef Tipo As String, ByRef Language As String, ByRef TextoLibre As String)

        Dim oTextoLibre As String

        oTextoLibre = TextoLibre

        If Len(oTextoLibre) > 0 Then
            oDatosXML.OpenElement("lineDocument", False)
            FreeTextType(Tipo, Language, TextoLibre)
            oDatosXML.CloseElement("lineDocument")
        End If

    End Sub

    ''' <summary>
    ''' Writes rol with ItemStatus as its content, with no emptiness test.
    ''' </summary>
    Public Sub ItemStatusType(ByRef rol As String, ByRef ItemStatus As String)

        oDatosXML.AddElement(rol, ItemStatus)

    End Sub

    ''' <summary>
    ''' Writes one lineItem with a number attribute, then an itemID holding the gtin as given,
    ''' without the padding ItemIdentificationType applies, then a description and three prices that
    ''' share one currency. lineItem and itemID are always written, while the description and each
    ''' price are skipped when empty.
    ''' </summary>
    Public Sub LineInvoiceType(ByRef Numero As String, ByRef gtin As String, ByRef Description As String, ByRef Language As String, ByRef Cantidad As String, ByRef NetPrice As String, ByRef GrossPrice As String, ByRef LineItemAmount As String, ByRef CurrencyISOcode As String)

        oDatosXML.AddElementAndAttribute("lineItem", "", "number", Numero, False)
        oDatosXML.OpenElement("itemID", False)
        oDatosXML.AddElement("gtin", gtin)
        oDatosXML.CloseElement("itemID")

        ' TextDesciptionType nests the text as description/description/text, with the language
        ' attribute on the inner description.
        TextDesciptionType("description", Description, Language)
        MonetaryAmountType("netPrice", NetPrice, CurrencyISOcode)
        MonetaryAmountType("grossPrice", GrossPrice, CurrencyISOcode)
        MonetaryAmountType("lineItemAmount", LineItemAmount, CurrencyISOcode)

        oDatosXML.CloseElement("lineItem")

    End Sub

    ''' <summary>
    ''' Writes rol containing measurementValue with its unit attribute, or nothing when the value is
    ''' empty; a unit on its own never produces output.
    ''' </summary>
    Public Sub MeasurementType(ByRef rol As String, ByRef MeasurementValue As String, ByRef UnitOfMeasure As String)

        If MeasurementValue <> "" Then
            oDatosXML.OpenElement(rol, False)
            MeasurementValueType(MeasurementValue, UnitOfMeasure)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    Public Sub MeasurementValueType(ByRef MeasurementValue As String, ByRef UnitOfMeasure As String)

        oDatosXML.AddElementAndAttribute("measurementValue", MeasurementValue, "unitOfMeasure", UnitOfMeasure, True)

    End Sub

    ''' <summary>
    ''' Shared by AllowanceChargeType, LineInvoiceType and TaxType. Writes rol around an amount with
    ''' its currency attribute and skips both when Amount is empty, so callers may pass blank
    ''' amounts freely.
    ''' </summary>
    Public Sub MonetaryAmountType(ByRef rol As String, ByRef Amount As String, ByRef CurrencyISOcode As String)

        If Amount <> "" Then
            oDatosXML.OpenElement(rol, False)
            AmountType(Amount, CurrencyISOcode)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    Public Sub PackagingTypeType(ByRef rol As String, ByRef PackagingType As String)

        oDatosXML.AddElement(rol, PackagingType)

    End Sub

    ''' <summary>
    ''' Writes rol with unitOfMeasure and name attributes and four value children, but only when
    ''' both the unit and the name are non-empty; a name without a unit writes nothing.
    ''' </summary>
    Public Sub ParametreType(ByRef rol As String, ByRef UnitOfMeasure As String, ByRef Name As String, ByRef MaximumValue As String, ByRef MinimumValue As String, ByRef TypicalValue As String, ByRef Tolerance As String)

        If UnitOfMeasure <> "" And Name <> "" Then
            oDatosXML.OpenElement(rol, True)
            oDatosXML.AddAttribute("unitOfMeasure", UnitOfMeasure)
            oDatosXML.AddAttribute("name", Name)
            oDatosXML.AddEndTag()
            oDatosXML.AddElement("maximumValue", MaximumValue)
            oDatosXML.AddElement("minimunValue", MinimumValue)
            oDatosXML.AddElement("typicalValue", TypicalValue)
            oDatosXML.AddElement("tolerance", Tolerance)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    ''' <summary>
    ''' Writes rol with type, eventType and paymentInstrumentType attributes, then up to six
    ''' discountPayment blocks, an installmentDue block and a netPayment block, in that order. Each
    ''' discount block appears when any of its type, description, percentage or amount is non-empty,
    ''' so unused numbered groups can stay at their empty defaults. The rol element itself is
    ''' written even when every optional argument is empty.
    ''' </summary>
    Public Sub PaymentTermsType(ByRef rol As String, ByRef Tipo As String, ByRef EventType As String, ByRef PaymentInstrumentType As String, Optional ByRef NetPaymentTimePeriodDue As String = "", Optional ByRef NetPaymentPeriodDueType As String = "", Optional ByRef NetPaymentDayOfMonthDue As String = "", Optional ByRef NetPaymentDate As String = "", Optional ByRef InstallmentDuePercentageOfPaymentDue As String = "", Optional ByRef InstallmentDueTimePeriodDue As String = "", Optional ByRef InstallmentDuePeriodDueType As String = "", Optional ByRef InstallmentDueDayOfMonthDue As String = "", Optional ByRef InstallmentDueDate As String = "", Optional ByRef DiscountPaymentDiscountType As String = "", Optional ByRef DiscountPaymentDiscountDescription As String = "", Optional ByRef DiscountPaymentDiscountPercentage As String = "", Optional ByRef DiscountPaymentDiscountAmount As String = "", Optional ByRef DiscountPaymentDiscountType1 As String = "", Optional ByRef DiscountPaymentDiscountDescription1 As String = "", Optional ByRef DiscountPaymentDiscountPercentage1 As String = "", Optional ByRef DiscountPaymentDiscountAmount1 As String = "", Optional ByRef DiscountPaymentDiscountType2 As String = "", Optional ByRef DiscountPaymentDiscountDescription2 As String = "", Optional ByRef DiscountPaymentDiscountPercentage2 As String = "", Optional ByRef DiscountPaymentDiscountAmount2 As String = "", Optional ByRef DiscountPaymentDiscountType3 As String = "", Optional ByRef DiscountPaymentDiscountDescription3 As String = "", Optional ByRef DiscountPaymentDiscountPercentage3 As String = "", Optional ByRef DiscountPaymentDiscountAmount3 As String = "", Optional ByRef DiscountPaymentDiscountType4 As String = "", Optional ByRef DiscountPaymentDiscountDescription4 As String = "", Optional ByRef DiscountPaymentDiscountPercentage4 As String = "", Optional ByRef DiscountPaymentDiscountAmount4 As String = "", Optional ByRef DiscountPaymentDiscountType5 As String = "", Optional ByRef DiscountPaymentDiscountDescription5 As String = "", Optional ByRef DiscountPaymentDiscountPercentage5 As String = "", Optional ByRef DiscountPaymentDiscountAmount5 As String = "") 

        oDatosXML.OpenElement(rol, True)
        oDatosXML.AddAttribute("type", Tipo)
        oDatosXML.AddAttribute("eventType", EventType)
        oDatosXML.AddAttribute("paymentInstrumentType", PaymentInstrumentType)
        oDatosXML.AddEndTag()

        If DiscountPaymentDiscountType <> "" Or DiscountPaymentDiscountDescription <> "" Or DiscountPaymentDiscountPercentage <> "" Or DiscountPaymentDiscountAmount <> "" Then
            oDatosXML.OpenElement("discountPayment", False)
            oDatosXML.AddElement("discountType", DiscountPaymentDiscountType)
            oDatosXML.AddElement("discountDescription", DiscountPaymentDiscountDescription)
            oDatosXML.AddElement("discountPercentage", DiscountPaymentDiscountPercentage)
            oDatosXML.AddElement("disocuntAmount", DiscountPaymentDiscountAmount)
            oDatosXML.CloseElement("discountPayment")
        End If

        If DiscountPaymentDiscountType1 <> "" Or DiscountPaymentDiscountDescription1 <> "" Or DiscountPaymentDiscountPercentage1 <> "" Or DiscountPaymentDiscountAmount1 <> "" Then
            oDatosXML.OpenElement("discountPayment", False)
            oDatosXML.AddElement("discountType", DiscountPaymentDiscountType1)
            oDatosXML.AddElement("discountDescription", DiscountPaymentDiscountDescription1)
            oDatosXML.AddElement("discountPercentage", DiscountPaymentDiscountPercentage1)
            oDatosXML.AddElement("disocuntAmount", DiscountPaymentDiscountAmount1)
            oDatosXML.CloseElement("discountPayment")
        End If

        If DiscountPaymentDiscountType2 <> "" Or DiscountPaymentDiscountDescription2 <> "" Or DiscountPaymentDiscountPercentage2 <> "" Or DiscountPaymentDiscountAmount2 <> "" Then
            oDatosXML.OpenElement("discountPayment", False)
            oDatosXML.AddElement("discountType", DiscountPaymentDiscountType2)
            oDatosXML.AddElement("discountDescription", DiscountPaymentDiscountDescription2)
            oDatosXML.AddElement("discountPercentage", DiscountPaymentDiscountPercentage2)
            oDatosXML.AddElement("disocuntAmount", DiscountPaymentDiscountAmount2)
            oDatosXML.CloseElement("discountPayment")
        End If

        If DiscountPaymentDiscountType3 <> "" Or DiscountPaymentDiscountDescription3 <> "" Or DiscountPaymentDiscountPercentage3 <> "" Or DiscountPaymentDiscountAmount3 <> "" Then
            oDatosXML.OpenElement("discountPayment", False)
            oDatosXML.AddElement("discountType", DiscountPaymentDiscountType3)
            oDatosXML.AddElement("discountDescription", DiscountPaymentDiscountDescription3)
            oDatosXML.AddElement("discountPercentage", DiscountPaymentDiscountPercentage3)
            oDatosXML.AddElement("disocuntAmount", DiscountPaymentDiscountAmount3)
            oDatosXML.CloseElement("discountPayment")
        End If

        If DiscountPaymentDiscountType4 <> "" Or DiscountPaymentDiscountDescription4 <> "" Or DiscountPaymentDiscountPercentage4 <> "" Or DiscountPaymentDiscountAmount4 <> "" Then
            oDatosXML.OpenElement("discountPayment", False)
            oDatosXML.AddElement("discountType", DiscountPaymentDiscountType4)
            oDatosXML.AddElement("discountDescription", DiscountPaymentDiscountDescription4)
            oDatosXML.AddElement("discountPercentage", DiscountPaymentDiscountPercentage4)
            oDatosXML.AddElement("disocuntAmount", DiscountPaymentDiscountAmount4)
            oDatosXML.CloseElement("discountPayment")
        End If

        If DiscountPaymentDiscountType5 <> "" Or DiscountPaymentDiscountDescription5 <> "" Or DiscountPaymentDiscountPercentage5 <> "" Or DiscountPaymentDiscountAmount5 <> "" Then
            oDatosXML.OpenElement("discountPayment", False)
            oDatosXML.AddElement("discountType", DiscountPaymentDiscountType5)
            oDatosXML.AddElement("discountDescription", DiscountPaymentDiscountDescription5)
            oDatosXML.AddElement("discountPercentage", DiscountPaymentDiscountPercentage5)
            oDatosXML.AddElement("disocuntAmount", DiscountPaymentDiscountAmount5)
            oDatosXML.CloseElement("discountPayment")
        End If

        ' This test checks only the date, day of month, period type and period. A percentage on
        ' its own does not produce installmentDue, although it is written whenever the block is.
        If InstallmentDueDate <> "" Or InstallmentDueDayOfMonthDue <> "" Or InstallmentDuePeriodDueType <> "" Or InstallmentDueTimePeriodDue <> "" Then
            oDatosXML.OpenElement("installmentDue", False)
            oDatosXML.AddElement("percentageOfPaymentDue", InstallmentDuePercentageOfPaymentDue)
            ' The period and its type share one element: timePeriodDue holds the period as content
            ' and the type as an attribute.
            oDatosXML.AddElementAndAttribute("timePeriodDue", InstallmentDueTimePeriodDue, "type", InstallmentDuePeriodDueType, True)
            oDatosXML.AddElement("dayOfMonthDue", InstallmentDueDayOfMonthDue)
            oDatosXML.AddElement("date", InstallmentDueDate)
            oDatosXML.CloseElement("installmentDue")
        End If

        If NetPaymentDate <> "" Or NetPaymentDayOfMonthDue <> "" Or NetPaymentPeriodDueType <> "" Or NetPaymentTimePeriodDue <> "" Then
            oDatosXML.OpenElement("netPayment", False)
            oDatosXML.AddElementAndAttribute("timePeriodDue", NetPaymentTimePeriodDue, "type", NetPaymentPeriodDueType, True)
            oDatosXML.AddElement("dayOfMonthDue", NetPaymentDayOfMonthDue)
            oDatosXML.AddElement("date", NetPaymentDate)
            oDatosXML.CloseElement("netPayment")
        End If

        oDatosXML.CloseElement(rol)

    End Sub

    ''' <summary>
    ''' Writes rol and each period child without any emptiness test, in the order shown, so the
    ''' caller decides whether a period is written at all.
    ''' </summary>
    Public Sub PeriodType(ByRef rol As String, ByRef FirstDate As String, ByRef LastDate As String, ByRef PeriodDate As String, ByRef PeriodDateTime As String, ByRef MonthInAYear As String, ByRef WeekInAYear As String, ByRef DayInAYear As String, ByRef Years As String, ByRef Weeks As String, ByRef Days As String, ByRef Hours As String, ByRef Minutes As String, ByRef Time As String)

        oDatosXML.OpenElement(rol, False)
        oDatosXML.AddElement("firstDate", FirstDate)
        oDatosXML.AddElement("lastDate", LastDate)
        oDatosXML.AddElement("date", PeriodDate)
        oDatosXML.AddElement("dateTime", PeriodDateTime)
        oDatosXML.AddElement("monthInAYear", MonthInAYear)
        oDatosXML.AddElement("weekInAYear", WeekInAYear)
        oDatosXML.AddElement("dayInAYear", DayInAYear)
        oDatosXML.AddElement("years", Years)
        oDatosXML.AddElement("hours", Hours)
        oDatosXML.AddElement("minutes", Minutes)
        oDatosXML.AddElement("time", Time)

        oDatosXML.CloseElement(rol)

    End Sub

    ''' <summary>
    ''' Follows the same pattern as MeasurementType, with a quantity child carrying the unit
    ''' attribute.
    ''' </summary>
    Public Sub QuantityType(ByRef rol As String, ByRef Quantity As String, ByRef UnitOfMeasure As String)

        If Quantity <> "" Then
            oDatosXML.OpenElement(rol, False)
            QuantityAmountType(Quantity, UnitOfMeasure)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    Public Sub QuantityAmountType(ByRef Quantity As String, ByRef UnitOfMeasure As String)

        oDatosXML.AddElementAndAttribute("quantity", Quantity, "unitOfMeasure", UnitOfMeasure, True)

    End Sub

    ''' <summary>
    ''' Writes rol with a number attribute and date children, or nothing when Number is empty.
    ''' ReferenceDate goes into date whatever its length. When it is longer than 10 characters it is
    ''' also copied into dateTime, so a 19-character value appears in both; a value of 10 characters
    ''' or fewer leaves dateTime with the unassigned local.
    ''' </summary>
    Public Sub ReferenceType(ByRef rol As String, ByRef Number As String, Optional ByRef ReferenceDate As String = "")

        Dim lReferenceDateTime As String

        If Len(ReferenceDate) > 10 Then
            lReferenceDateTime = ReferenceDate
        End If

        If Number <> "" Then
            oDatosXML.AddElementAndAttribute(rol, "", "number", Number, False)
            oDatosXML.AddElement("date", ReferenceDate)
            oDatosXML.AddElement("dateTime", lReferenceDateTime)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    ''' <summary>
    ''' Works like IdentificationPartyType, except that rol carries an identificationType attribute
    ''' taken from ShipToFrom and StreetAndNumber is written before Department.
    ''' </summary>
    Public Sub ShipPartyType(ByRef rol As String, ByRef GLN As String, ByRef ShipToFrom As String, Optional ByRef PartyName As String = "", Optional ByRef VATRegistrationNumber As String = "", Optional ByRef MercantileRegisterData As String = "", Optional ByRef Department As String = "", Optional ByRef StreetAndNumber As String = "", Optional ByRef CityName As String = "", Optional ByRef PostCode As String = "", Optional ByRef Employee As String = "", Optional ByRef Telephone As String = "")

        ' As in IdentificationPartyType, a zero or non-numeric GLN suppresses the party and blanks
        ' the caller's ByRef variable.
        If Val(GLN) = 0 Then GLN = ""
        If GLN <> "" Then
            oDatosXML.AddElementAndAttribute(rol, "", "identificationType", ShipToFrom, False)
            oDatosXML.AddElement("gln", GLN)
            oDatosXML.AddElement("PartyName", PartyName)
            oDatosXML.AddElement("MercantileRegisterData", MercantileRegisterData)
            oDatosXML.AddElement("VATregistrationNumber", VATRegistrationNumber)
            oDatosXML.AddElement("StreetAndNumber", StreetAndNumber)
            oDatosXML.AddElement("Department", Department)
            oDatosXML.AddElement("CityName", CityName)
            oDatosXML.AddElement("Postcode", PostCode)
            oDatosXML.AddElement("Employee", Employee)
            oDatosXML.AddElement("Telephone", Telephone)
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    ''' <summary>
    ''' Writes an element named TaxType followed by "Tax" (for example, "x" gives xTax) when a
    ''' percentage or a tax amount is present. A percentage becomes an attribute on the start tag;
    ''' without one, the element opens bare. baseAmount and taxAmount are each skipped when empty,
    ''' so a call with only a percentage gives an element with no children.
    ''' </summary>
    Public Sub TaxType(ByRef TaxType As String, ByRef percentage As String, Optional ByRef taxAmount As String = "", Optional ByRef BaseAmount As String = "", Optional ByRef CurrencyISOcode As String = "")

        If percentage <> "" Or taxAmount <> "" Then
            If percentage <> "" Then
                oDatosXML.AddElementAndAttribute(TaxType & "Tax", "", "percentage", percentage, False)
            Else
                oDatosXML.OpenElement(TaxType & "Tax", False)
            End If
            MonetaryAmountType("baseAmount", BaseAmount, CurrencyISOcode)
            MonetaryAmountType("taxAmount", taxAmount, CurrencyISOcode)
            oDatosXML.CloseElement(TaxType & "Tax")
        End If

    End Sub

    ''' <summary>
    ''' Wraps the DescriptionType output in TipoTextoLibre, giving TipoTextoLibre/description/text,
    ''' or writes nothing for empty text.
    ''' </summary>
    Public Sub TextDesciptionType(ByRef TipoTextoLibre As String, ByRef TextoLibre As String, ByRef Language As String)

        If TextoLibre <> "" Then
            oDatosXML.OpenElement(TipoTextoLibre, False)
            DescriptionType("description", TextoLibre, Language)
            oDatosXML.CloseElement(TipoTextoLibre)
        End If

    End Sub

    ''' <summary>
    ''' Writes lotNumber and up to five date groups straight into whatever element the caller has
    ''' open, with no wrapper of its own. Each date group goes through DateType, so its child is
    ''' date or dateTime according to the length of the value. itemExpirationDate is written before
    ''' lotNumber.
    ''' </summary>
    Public Sub TransactionalItemDataType(ByRef rol As String, ByRef LotNumber As String, ByRef ItemExpirationDate As String, ByRef ItemExpirationDateTime As String, ByRef SellByDate As String, ByRef SellByDateTime As String, ByRef BestBeforeDate As String, ByRef BestBeforeDateTime As String, ByRef ProductionDate As String, ByRef ProductionDateTime As String, ByRef PackingDate As String, ByRef PackingDateTime As String)

        DateType("itemExpirationDate", ItemExpirationDate)
        oDatosXML.AddElement("lotNumber", LotNumber)
        DateType("sellByDate", SellByDate)
        DateType("bestBeforeDate", BestBeforeDate)
        DateType("productionDate", ProductionDate)
        DateType("packingDate", PackingDate)

    End Sub

    ''' <summary>
    ''' Writes rol only when at least one of the two texts is present, and within it writes only the
    ''' non-empty ones.
    ''' </summary>
    Public Sub TransportType(ByRef rol As String, ByRef TransportDetails As String, ByRef DeliveryConditions As String)

        If TransportDetails <> "" Or DeliveryConditions <> "" Then
            oDatosXML.OpenElement(rol, False)
            If TransportDetails <> "" Then
                oDatosXML.AddElement("transportDetails", TransportDetails)
            End If
            If DeliveryConditions <> "" Then
                oDatosXML.AddElement("deliveryConditions", DeliveryConditions)
            End If
            oDatosXML.CloseElement(rol)
        End If

    End Sub

    ''' <summary>
    ''' Always writes the nested typedEntityIdentification, entityIdentification and contentOwner
    ''' structure, with four attributes on the outer tag and the creator identification and
    ''' content-owner gln inside; no input is tested for emptiness.
    ''' </summary>
    Public Sub TypedEntityIdentificationType(ByRef EntityType As String, ByRef TypedEntityType As String, ByRef AdditionalInformation As String, ByRef Remarks As String, ByRef UniqueCreatorIdentification As String, ByRef GLNContentOwner As String)

        oDatosXML.OpenElement("typedEntityIdentification", True)
        oDatosXML.AddAttribute("entityType", EntityType)
        oDatosXML.AddAttribute("type", TypedEntityType)
        oDatosXML.AddAttribute("additionalInformation", AdditionalInformation)
        oDatosXML.AddAttribute("remarks", Remarks)
        oDatosXML.AddEndTag()
        oDatosXML.OpenElement("entityIdentification", False)
        oDatosXML.AddElement("uniqueCreatorIdentification", UniqueCreatorIdentification)
        oDatosXML.OpenElement("contentOwner", False)
        oDatosXML.AddElement("gln", GLNContentOwner)
        oDatosXML.CloseElement("contentOwner")
        oDatosXML.CloseElement("entityIdentification")
        oDatosXML.CloseElement("typedEntityIdentification")

    End Sub

    ''' <summary>
    ''' Writes up to five measurement elements into the caller's open element. Each goes through
    ''' MeasurementType, so a group with an empty value is skipped entirely.
    ''' </summary>
    Public Sub UnitOfMeasureType(ByRef rol As String, ByRef NetContentMeasurementValue As String, ByRef NetContentUnitOfMeasure As String, ByRef GrossWeightMeasurementValue As String, ByRef GrossWeightUnitOfMeasure As String, ByRef NetWeightMeasurementValue As String, ByRef NetWeightUnitOfMeasure As String, ByRef LengthMeasurementValue As String, ByRef LengthUnitOfMeasure As String, ByRef SurfaceMeasurementValue As String, ByRef SurfaceUnitOfMeasure As String)

        MeasurementType("netContent", NetContentMeasurementValue, NetContentUnitOfMeasure)
        MeasurementType("grossWeight", GrossWeightMeasurementValue, GrossWeightUnitOfMeasure)
        MeasurementType("netWeight", NetWeightMeasurementValue, NetWeightUnitOfMeasure)
        MeasurementType("length", LengthMeasurementValue, LengthUnitOfMeasure)
        MeasurementType("surgace", SurfaceMeasurementValue, SurfaceUnitOfMeasure)

    End Sub

    ''' <summary>
    ''' Replaces grave, acute, diaeresis and circumflex vowels and ñ, ç with plain letters, and
    ''' removes CR and LF; AddElement escapes the markup characters. Replace compares
    ''' case-sensitively here, so upper and lower case need separate lines. Other accented letters
    ''' pass unchanged.
    ''' </summary>
    Function LimpiaTextoLibre(ByRef TextoATratar As String) As String

        Dim oTextoLibreTratado As String

        ' Copies first because the parameter is ByRef; working on a local copy leaves the caller's
        ' string unchanged.
        oTextoLibreTratado = TextoATratar
        oTextoLibreTratado = Replace(oTextoLibreTratado, "à", "a")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "è", "e")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ì", "i")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ò", "o")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ù", "u")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "á", "a")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "é", "e")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "í", "i")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ó", "o")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ú", "u")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ä", "a")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ë", "e")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ï", "i")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ö", "o")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ü", "u")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "â", "a")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ê", "e")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "î", "i")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ô", "o")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "û", "u")

        oTextoLibreTratado = Replace(oTextoLibreTratado, "À", "A")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "È", "E")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ì", "I")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ò", "O")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ù", "U")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Á", "A")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "É", "E")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Í", "I")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ó", "O")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ú", "U")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ä", "A")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ë", "E")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ï", "I")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ö", "O")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ü", "U")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Â", "A")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ê", "E")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Î", "I")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ô", "O")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Û", "U")

        oTextoLibreTratado = Replace(oTextoLibreTratado, "ñ", "n")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ñ", "N")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "ç", "c")
        oTextoLibreTratado = Replace(oTextoLibreTratado, "Ç", "C")

        ' Removing CR and LF here strips the line break that FreeTextType leaves at the end of a
        ' chunk it cut at a CR.
        oTextoLibreTratado = Replace(oTextoLibreTratado, Chr(10), "")
        oTextoLibreTratado = Replace(oTextoLibreTratado, Chr(13), "")

        Return oTextoLibreTratado

    End Function


End Class
