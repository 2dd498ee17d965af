Imports System.Drawing.Bitmap
Imports CalcDigito

Partial Public Class clsEANCOMSegmentsD96AS3

#Region " CDV Segment "

#Region " Read CDV Segment "

    ''' <summary>
    ''' Strips the first four characters (tag and separator, e.g. "CDV+") before splitting. A
    ''' segment shorter than four characters gives Right a negative length, and it throws. Any
    ''' output whose element is missing keeps the value it had on entry, so callers should clear the
    ''' outputs before reuse.
    ''' </summary>
    Sub SegmentCDVRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9426 As String, ByRef DE9434 As String, ByRef DE4513 As String)
        Dim Elements As Object
        Dim SegmentRead As String

        ' Obtenemos el string sin el nombre del segmento
        SegmentRead = Right(Segment, Len(Segment) - 4)

        ' Obtenemos los elementos que forman el segmento
        Elements = Split(SegmentRead, Delimiter)

        ' Split always returns at least one element, even for an empty remainder, so DE9426 is
        ' always assigned.
        If UBound(Elements) >= 0 Then
            DE9426 = Elements(0)
        End If

        If UBound(Elements) >= 1 Then
            DE9434 = Elements(1)
        End If

        If UBound(Elements) >= 2 Then
            DE4513 = Elements(2)
        End If

    End Sub

#End Region

#End Region

#Region " CED Segment - Product characteristic -1 "

    'Accepts the following parameteres:
    ' DE1501 Configuration 3 ans Required
    ' DE1511 Product characteristic code 3 ans Required
    ' DE1131 Code list qualifier 3 ans CodeList
    ' DE3055 Code list responsible agency, coded 3 ans CodeListAgency
    ' DE1510 Product characteristic value 35 ans Required
    ' DE1056 Version 9 ans
    ' DE1058 Subversion 9 ans
    ' DE7402 Product characteristic value description 35 ans

#Region " Write CED Segment "
    ''' <summary>
    ''' Nothing is written when DE1501 is empty, even if other values are filled. The other seven
    ''' values go as components of one composite, and DEComp always takes ten arguments, so the
    ''' unused slots are padded with "".
    ''' </summary>
    Sub SegmentCEDWrite(ByRef DE1501 As String, ByRef DE1511 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1510 As String, ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE7402 As String)

        Dim SegmentWrite As String

        ' Construimos el segmento
        If DE1501 <> "" Then
            ' Each TratarTexto length matches the size in the list above, e.g. 35 for DE1510 and
            ' DE7402. Component order here must match the index order used by SegmentCEDRead.
            SegmentWrite = "CED+" & _
                DESimp(TratarTexto(DE1501, 3)) & _
                DEComp(TratarTexto(DE1511, 3), _
                       TratarTexto(DE1131, 3), _
                       TratarTexto(DE3055, 3), _
                       TratarTexto(DE1510, 35), _
                       TratarTexto(DE1056, 9), _
                       TratarTexto(DE1058, 9), _
                       TratarTexto(DE7402, 35), _
                       "", "", "") & _
                "'"

            EscribeSegmento(SegmentWrite)
        End If

    End Sub

#End Region

#Region " Read CED Segment "

    ''' <summary>
    ''' Values are taken by position in one flat split on Delimiter: index 0 is DE1501 and indices 1
    ''' to 7 are the composite's components. They line up only if Delimiter separates both the data
    ''' elements and the components. Missing elements leave their outputs unchanged.
    ''' </summary>
    Sub SegmentCEDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1501 As String, ByRef DE1511 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1510 As String, ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE7402 As String)

        Dim Elements As Object
        Dim SegmentRead As String

        ' Obtenemos el string sin el nombre del segmento
        SegmentRead = Right(Segment, Len(Segment) - 4)

        ' Obtenemos los elementos que forman el segmento
        Elements = Split(SegmentRead, Delimiter)

        'DE1501 (data element 1501) Arma 3 Configuration (alpha, an..3)
        If UBound(Elements) >= 0 Then
            DE1501 = Elements(0)
        End If

        'DE1511 (data element 1511) Arma 3 Product characteristic code (alpha, an..3)
        If UBound(Elements) >= 1 Then
            DE1511 = Elements(1)
        End If

        'DE1131 (data element 1131) Carr 3 Code list qualifier (alpha, an..3)
        If UBound(Elements) >= 2 Then
            DE1131 = Elements(2)
        End If

        'DE3055 (data element 3055) Carr 3 Code list responsible agency, coded (alpha, an..3)
        If UBound(Elements) >= 3 Then
            DE3055 = Elements(3)
        End If

        'DE1510 (data element 1510) Arma 35 Product characteristic value (alpha, an..35)
        If UBound(Elements) >= 4 Then
            DE1510 = Elements(4)
        End If

        'DE1056 (data element 1056) Arma 9 Version (alpha, an..9)
        If UBound(Elements) >= 5 Then
            DE1056 = Elements(5)
        End If

        'DE1058 (data element 1058) Arma 9 Subversion (alpha, an..9)
        If UBound(Elements) >= 6 Then
            DE1058 = Elements(6)
        End If

        'DE7402 (data element 7402) Arma 35 Product characteristic value description (alpha, an..35)
        If UBound(Elements) >= 7 Then
            DE7402 = Elements(7)
        End If

    End Sub

#End Region

#End Region

#Region " CMP Segment - Composition Level Identification "

    'Accepts the following parameteres:
    ' DE9146 Component id 4 an Required
    ' DE1507 Component id qualifier 3 an Required
    ' DE4513 Component change identification 3 an

#Region " Write CMP Segment "
    ''' <summary>
    ''' The segment is skipped when DE9146 is empty. DE1507 and DE4513 are written even when empty.
    ''' </summary>
    Sub SegmentCMPWrite(ByRef DE9146 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        Dim SegmentWrite As String

        ' Construimos el segmento
        If DE9146 <> "" Then
            SegmentWrite = "CMP+" & _
                DESimp(TratarTexto(DE9146, 4)) & _
                DESimp(TratarTexto(DE1507, 3)) & _
                DESimp(TratarTexto(DE4513, 3)) & _
                "'"
            EscribeSegmento(SegmentWrite)
        End If
    End Sub

#End Region

#Region " Read CMP Segment "

    ''' <summary>
    ''' Same positional reading as the other readers. An output keeps its incoming value when the
    ''' segment has fewer elements.
    ''' </summary>
    Sub SegmentCMPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9146 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        Dim Elements As Object
        Dim SegmentRead As String

        ' Obtenemos el string sin el nombre del segmento
        SegmentRead = Right(Segment, Len(Segment) - 4)

        ' Obtenemos los elementos que forman el segmento
        Elements = Split(SegmentRead, Delimiter)

        'DE9146 (data element 9146) Arma 4 Component id (alpha, an..4)
        If UBound(Elements) >= 0 Then
            DE9146 = Elements(0)
        End If

        'DE1507 (data element 1507) Arma 3 Component id qualifier (alpha, an..3)
        If UBound(Elements) >= 1 Then
            DE1507 = Elements(1)
        End If

        'DE4513 (data element 4513) Carr 3 Component change identification (alpha, an..3)
        If UBound(Elements) >= 2 Then
            DE4513 = Elements(2)
        End If

    End Sub

#End Region

#End Region

#Region " CNI Segment - Component Item Identification -10 "

    'Accepts the following parameteres:
    ' DE1490 Position 2 an Required
    ' DE1004 Component/material part number 35 an
    ' DE1373 Component/material part number type 3 an
    ' DE1366 Component part classification number 35 an
    ' DE3453 Delivery note type 3 an
    ' DE1312 Delivery note item reference number 6 n

#Region " Write CNI Segment "
    ''' <summary>
    ''' This segment is always written, with no required-field check. DE1490 and DE1312 go in
    ''' without TratarTexto, so no length limit is applied to them here, unlike the four composite
    ''' components.
    ''' </summary>
    Sub SegmentCNIWrite(ByRef DE1490 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE1312 As String)

        Dim SegmentWrite As String

        ' Construimos el segmento
        SegmentWrite = "CNI+" & _
            DESimp(DE1490) & _
            DEComp(TratarTexto(DE1004, 35), _
                   TratarTexto(DE1373, 3), _
                   TratarTexto(DE1366, 35), _
                   TratarTexto(DE3453, 3), _
                   "", "", "", "", "", "") & _
            DESimp(DE1312) & "'"


        EscribeSegmento(SegmentWrite)
       
    End Sub

#End Region

#Region " Read CNI Segment "

    ''' <summary>
    ''' DE1490 is index 0, the four composite components are 1 to 4, and DE1312 is 5. This order
    ''' matches SegmentCNIWrite only if Delimiter splits the components too.
    ''' </summary>
    Sub SegmentCNIRead(ByRef Segment As String, ByRef Delimiter As String, _
       ByRef DE1490 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE1312 As String)

        Dim Elements As Object
        Dim SegmentRead As String

        ' Obtenemos el string sin el nombre del segmento
        SegmentRead = Right(Segment, Len(Segment) - 4)

        ' Obtenemos los elementos que forman el segmento
        Elements = Split(SegmentRead, Delimiter)

        'DE1490 (data element 1490) Arma 3 Position (alpha, an..3)
        If UBound(Elements) >= 0 Then
            DE1490 = Elements(0)
        End If

        'DE1004 (data element 1004) Arma 35 Component/material part number (alpha, an..35)
        If UBound(Elements) >= 1 Then
            DE1004 = Elements(1)
        End If

        'DE1373 (data element 1373) Carr 3 Component/material part number type (alpha, an..3)
        If UBound(Elements) >= 2 Then
            DE1373 = Elements(2)
        End If

        'DE1366 (data element 1366) Arma 35 Component part classification number (alpha, an..35)
        If UBound(Elements) >= 3 Then
            DE1366 = Elements(3)
        End If

        'DE3453 (data element 3453) Carr 3 Delivery note type (alpha, an..3)
        If UBound(Elements) >= 4 Then
            DE3453 = Elements(4)
        End If

        'DE1312 (data element 1312) Num 6 Delivery note item reference number (numeric, n..6)
        If UBound(Elements) >= 5 Then
            DE1312 = Elements(5)
        End If

    End Sub

#End Region

#End Region

#Region " CNT Segment "

#Region " Write CNT Segment "
    ''' <summary>
    ''' Both DE6069 and DE6066 must be non-empty, or nothing is written. DE6411 is optional.
    ''' </summary>
    Sub SegmentCNTWrite(ByRef DE6069 As String, ByRef DE6066 As String, ByRef DE6411 As String)

        Dim SegmentWrite As String

        ' Construimos el segmento
        If DE6069 <> "" And DE6066 <> "" Then
            ' DE6066 is passed as given, with no TratarTexto, so no length limit is applied to it.
            SegmentWrite = "CNT+" & _
                DEComp(TratarTexto(DE6069, 3), _
                       DE6066, _
                       TratarTexto(DE6411, 3), _
                       "", "", "", "", "", "", "") & _
                "'"

            EscribeSegmento(SegmentWrite)
        End If

    End Sub

#End Region

#Region " Read CNT Segment "

    ''' <summary>
    ''' Index 0 is DE6069, 1 is DE6066 and 2 is DE6411, in the order SegmentCNTWrite places them in
    ''' its single composite.
    ''' </summary>
    Sub SegmentCNTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6069 As String, ByRef DE6066 As String, ByRef DE6411 As String)

        Dim Elements As Object
        Dim SegmentRead As String

        ' Obtenemos el string sin el nombre del segmento
        SegmentRead = Right(Segment, Len(Segment) - 4)

        ' Obtenemos los elementos que forman el segmento
        Elements = Split(SegmentRead, Delimiter)

        If UBound(Elements) >= 0 Then
            DE6069 = Elements(0)
        End If

        If UBound(Elements) >= 1 Then
            DE6066 = Elements(1)
        End If

        If UBound(Elements) >= 2 Then
            DE6411 = Elements(2)
        End If

    End Sub

#End Region

#End Region

#Region " COD Segment "

#Region " Write COD Segment "
    ''' <summary>
    ''' Always written, with two composites of four used components each. The _1 parameters belong
    ''' to the second composite.
    ''' </summary>
    Sub SegmentCODWrite(ByRef DE7505 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7504 As String, ByRef DE7507 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7506 As String)

        Dim SegmentWrite As String

        ' Construimos el segmento
        SegmentWrite = "COD+" & _
            DEComp(TratarTexto(DE7505, 3), _
                   TratarTexto(DE1131, 3), _
                   TratarTexto(DE3055, 3), _
                   TratarTexto(DE7504, 35), _
                   "", "", "", "", "", "") & _
            DEComp(TratarTexto(DE7507, 3), _
                   TratarTexto(DE1131_1, 3), _
                   TratarTexto(DE3055_1, 3), _
                   TratarTexto(DE7506, 35), _
                   "", "", "", "", "", "") & _
            "'"

        EscribeSegmento(SegmentWrite)

    End Sub

#End Region

#Region " Read COD Segment "

    ''' <summary>
    ''' Indices 0 to 3 fill the first composite's values and 4 to 7 the second's (the _1 names), in
    ''' the order SegmentCODWrite writes them.
    ''' </summary>
    Sub SegmentCODRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7505 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7504 As String, ByRef DE7507 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7506 As String)

        Dim Elements As Object
        Dim SegmentRead As String

        ' Obtenemos el string sin el nombre del segmento
        SegmentRead = Right(Segment, Len(Segment) - 4)

        ' Obtenemos los elementos que forman el segmento
        Elements = Split(SegmentRead, Delimiter)

        If UBound(Elements) >= 0 Then
            DE7505 = Elements(0)
        End If

        If UBound(Elements) >= 1 Then
            DE1131 = Elements(1)
        End If

        If UBound(Elements) >= 2 Then
            DE3055 = Elements(2)
        End If

        If UBound(Elements) >= 3 Then
            DE7504 = Elements(3)
        End If

        If UBound(Elements) >= 4 Then
            DE7507 = Elements(4)
        End If

        If UBound(Elements) >= 5 Then
            DE1131_1 = Elements(5)
        End If

        If UBound(Elements) >= 6 Then
            DE3055_1 = Elements(6)
        End If

        If UBound(Elements) >= 7 Then
            DE7506 = Elements(7)
        End If

    End Sub

#End Region

#End Region

#Region " COM Segment "

#Region " Write COM Segment "
    ''' <summary>
    ''' Written only when both DE3148 and DE3155 are non-empty. DE3148 allows up to 512 characters,
    ''' far more than the other fields here.
    ''' </summary>
    Sub SegmentCOMWrite(ByRef DE3148 As String, ByRef DE3155 As String)

        Dim SegmentWrite As String

        ' Construimos el segmento
        If DE3148 <> "" And DE3155 <> "" Then
            SegmentWrite = "COM+" & _
                DEComp(TratarTexto(DE3148, 512), _
                       TratarTexto(DE3155, 3), _
                       "", "", "", "", "", "", "", "") & _
                "'"

            EscribeSegmento(SegmentWrite)
        End If

    End Sub

#End Region

#Region " Read COM Segment "

    ''' <summary>
    ''' Index 0 is DE3148 and index 1 is DE3155. Either keeps its incoming value when the segment is
    ''' too short.
    ''' </summary>
    Sub SegmentCOMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3148 As String, ByRef DE3155 As String)

        Dim Elements As Object
        Dim SegmentRead As String

        ' Obtenemos el string sin el nombre del segmento
        SegmentRead = Right(Segment, Len(Segment) - 4)

        ' Obtenemos los elementos que forman el segmento
        Elements = Split(SegmentRead, Delimiter)

        If UBound(Elements) >= 0 Then
            DE3148 = Elements(0)
        End If

        If UBound(Elements) >= 1 Then
            DE3155 = Elements(1)
        End If

    End Sub

#End Region

#End Region

End Class
