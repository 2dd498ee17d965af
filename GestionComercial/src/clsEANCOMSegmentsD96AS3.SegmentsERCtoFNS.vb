' Builds and parses the ERC, ERP, FCA, FII and FNS segments of this EANCOM class. Each Write
' method takes the element values in segment order and passes each value, except the third ERP
' element, through TratarTexto with a per-element number. It joins them with DESimp and DEComp
' after a four-character tag such as "ERC+", closes the text with an apostrophe and hands it to
' EscribeSegmento. Each Read method does the reverse: it drops the first four characters, splits
' the rest on the caller's delimiter and copies the pieces into its ByRef arguments by position.
Imports Microsoft.VisualBasic
Imports System

Partial Public Class clsEANCOMSegmentsD96AS3

#Region "SEGMENTOS WRITE Y READ"
#Region "Segmento ERC : Application Error Information"
    ''' <summary>
    ''' ERC is written as one composite, so the ten-argument DEComp call gets three values and seven
    ''' empty strings.
    ''' </summary>
    Public Sub SegmentERCWrite(ByRef DE9321 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim Segment As String

        ' If the first element is empty, nothing is written at all, even when the other arguments
        ' have values.
        If DE9321 <> "" Then	'Obligatorio si es obligatorio
            Segment = "ERC+" & _
                DEComp(TratarTexto(DE9321, 8), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'"
            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' Only fields that are present are assigned, so a short segment leaves the trailing ByRef
    ''' arguments with whatever the caller passed in.
    ''' </summary>
    Public Sub SegmentERCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9321 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim CompSegment As String

        ' The segment must be at least four characters long: for a shorter one, Len minus 4 is
        ' negative and Right raises an error. For "ERC+ABC:Z01:9", Len is 13, so the nine
        ' rightmost characters "ABC:Z01:9" are kept.
        CompSegment = Right(Segment, Len(Segment) - 4)
        Dim Array As Object
        ' Splitting on one delimiter gives a flat list of pieces. With ":" the example gives three
        ' pieces and UBound 2, so DE9321 = "ABC", DE1131 = "Z01" and DE3055 = "9".
        Array = Split(CompSegment, Delimiter)
        ' Each index is checked against UBound before reading, so fewer pieces than arguments
        ' never indexes past the end of the array.
        If UBound(Array) >= 0 Then DE9321 = Array(0)
        If UBound(Array) >= 1 Then DE1131 = Array(1)
        If UBound(Array) >= 2 Then DE3055 = Array(2)
    End Sub
#End Region

#Region "Segmento ERP : Application Error Position"
    Public Sub SegmentERPWrite(ByRef DE1049 As String, ByRef DE1052 As String, ByRef DE1054 As String)
        Dim Segment As String

        If DE1049 <> "" Then	'Obligatorio si es obligatorio
            ' DE1054 goes into DEComp exactly as given, while the other two elements pass through
            ' TratarTexto first.
            Segment = "ERP+" & DEComp(TratarTexto(DE1049, 3), TratarTexto(DE1052, 35), DE1054, "", "", "", "", "", "", "") & "'"
            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' The read order DE1049, DE1052, DE1054 matches the write order, so a segment written with ":"
    ''' between elements reads back position by position.
    ''' </summary>
    Public Sub SegmentERPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1049 As String, ByRef DE1052 As String, ByRef DE1054 As String)
        Dim CompSegment As String

        CompSegment = Right(Segment, Len(Segment) - 4)
        Dim Array As Object
        Array = Split(CompSegment, Delimiter)
        If UBound(Array) >= 0 Then DE1049 = Array(0)
        If UBound(Array) >= 1 Then DE1052 = Array(1)
        If UBound(Array) >= 2 Then DE1054 = Array(2)
    End Sub
#End Region

#Region "Segmento FCA : Financial Charge Allocation"
    Public Sub SegmentFCAWrite(ByRef DE4471 As String, ByRef DE3434 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3194 As String, ByRef DE6345 As String)
        Dim Segment As String

        If DE4471 <> "" Then	'Obligatorio si es obligatorio
            ' FCA puts a simple element before a five-value composite. Both the simple element and
            ' the composite are read from one flat split.
            Segment = "FCA+" & _
                DESimp(TratarTexto(DE4471, 3)) & _
                DEComp(TratarTexto(DE3434, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3194, 35), TratarTexto(DE6345, 3), "", "", "", "", "") & _
                "'"
            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' The six positions are counted across the simple element and the composite together: DE4471
    ''' is piece 0 and DE6345 is piece 5.
    ''' </summary>
    Public Sub SegmentFCARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4471 As String, ByRef DE3434 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3194 As String, ByRef DE6345 As String)
        Dim CompSegment As String

        CompSegment = Right(Segment, Len(Segment) - 4)
        Dim Array As Object
        Array = Split(CompSegment, Delimiter)
        If UBound(Array) >= 0 Then DE4471 = Array(0)
        If UBound(Array) >= 1 Then DE3434 = Array(1)
        If UBound(Array) >= 2 Then DE1131 = Array(2)
        If UBound(Array) >= 3 Then DE3055 = Array(3)
        If UBound(Array) >= 4 Then DE3194 = Array(4)
        If UBound(Array) >= 5 Then DE6345 = Array(5)
    End Sub
#End Region

#Region "Segmento FII : Financial Institution Information"
    Public Sub SegmentFIIWrite(ByRef DE3035 As String, ByRef DE3194 As String, ByRef DE3192 As String, ByRef DE3192_1 As String, ByRef DE6345 As String, ByRef DE3433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3434 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3432 As String, ByRef DE3436 As String, ByRef DE3207 As String)
        Dim Segment As String

        If DE3035 <> "" Then	'Obligatorio si es obligatorio
            ' FII joins one simple element, a four-value composite, an eight-value composite and a
            ' final simple element, so it carries fourteen values in all.
            Segment = "FII+" & _
                DESimp(TratarTexto(DE3035, 3)) & _
                DEComp(TratarTexto(DE3194, 35), TratarTexto(DE3192, 35), TratarTexto(DE3192_1, 35), TratarTexto(DE6345, 3), "", "", "", "", "", "") & _
                DEComp(TratarTexto(DE3433, 11), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3434, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE3432, 70), TratarTexto(DE3436, 70), "", "") & _
                DESimp(TratarTexto(DE3207, 3)) & _
                "'"
            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' When a segment is split on a single delimiter, a group boundary counts as one more piece.
    ''' The indexes below assume exactly that, in the same order as the Write method.
    ''' </summary>
    Public Sub SegmentFIIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3035 As String, ByRef DE3194 As String, ByRef DE3192 As String, ByRef DE3192_1 As String, ByRef DE6345 As String, ByRef DE3433 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3434 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3432 As String, ByRef DE3436 As String, ByRef DE3207 As String)
        Dim CompSegment As String

        CompSegment = Right(Segment, Len(Segment) - 4)
        Dim Array As Object
        Array = Split(CompSegment, Delimiter)
        If UBound(Array) >= 0 Then DE3035 = Array(0)
        If UBound(Array) >= 1 Then DE3194 = Array(1)
        If UBound(Array) >= 2 Then DE3192 = Array(2)
        If UBound(Array) >= 3 Then DE3192_1 = Array(3)
        If UBound(Array) >= 4 Then DE6345 = Array(4)
        If UBound(Array) >= 5 Then DE3433 = Array(5)
        If UBound(Array) >= 6 Then DE1131 = Array(6)
        If UBound(Array) >= 7 Then DE3055 = Array(7)
        If UBound(Array) >= 8 Then DE3434 = Array(8)
        If UBound(Array) >= 9 Then DE1131_1 = Array(9)
        If UBound(Array) >= 10 Then DE3055_1 = Array(10)
        If UBound(Array) >= 11 Then DE3432 = Array(11)
        If UBound(Array) >= 12 Then DE3436 = Array(12)
        ' DE3207 is taken only when there are at least fourteen pieces, that is when UBound is 13
        ' or more.
        If UBound(Array) >= 13 Then DE3207 = Array(13)
    End Sub
#End Region

#Region "Segmento FNS : Financial Narrative"
    Public Sub SegmentFNSWrite(ByRef DE9430 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        Dim Segment As String

        If DE9430 <> "" Then	'Obligatorio si es obligatorio
            ' FNS is written as a two-value composite, then a three-value composite, then two
            ' simple elements.
            Segment = "FNS+" & _
                DEComp(TratarTexto(DE9430, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") & _
                DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
                DESimp(TratarTexto(DE4405, 3)) & _
                DESimp(TratarTexto(DE4513, 3)) & _
                "'"
            EscribeSegmento(Segment)
        End If
    End Sub
    ''' <summary>
    ''' The seven ByRef outputs follow the Write argument order, from DE9430 at piece 0 to DE4513 at
    ''' piece 6.
    ''' </summary>
    Public Sub SegmentFNSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9430 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        Dim CompSegment As String

        CompSegment = Right(Segment, Len(Segment) - 4)
        Dim Array As Object
        Array = Split(CompSegment, Delimiter)
        ' Splitting an empty remainder, as for a segment of exactly "FNS+", gives one empty piece,
        ' so DE9430 is set to an empty string.
        If UBound(Array) >= 0 Then DE9430 = Array(0)
        If UBound(Array) >= 1 Then DE7405 = Array(1)
        If UBound(Array) >= 2 Then DE3039 = Array(2)
        If UBound(Array) >= 3 Then DE1131 = Array(3)
        If UBound(Array) >= 4 Then DE3055 = Array(4)
        If UBound(Array) >= 5 Then DE4405 = Array(5)
        If UBound(Array) >= 6 Then DE4513 = Array(6)
    End Sub
#End Region
#End Region

End Class
