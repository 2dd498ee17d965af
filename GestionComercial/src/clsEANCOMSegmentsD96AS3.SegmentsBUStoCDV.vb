' Builds and parses EANCOM segments from BUS to CDV. Each writer prefixes the segment tag and "+",
' joins the caller's values into elements with DESimp for single values and DEComp for grouped
' ones, runs each value through TratarTexto with a per-field number first, ends the text with an
' apostrophe and passes it to EscribeSegmento. Each reader drops the first four characters, which
' is the tag plus its separator, and splits the rest on the caller's delimiter. It then copies the
' pieces by position into its ByRef outputs. Option Strict Off is what lets the untyped split
' arrays be indexed late-bound.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD96AS3
    ''' <summary>
    ''' Segment must be at least four characters long, because Right with a negative length throws.
    ''' Positions are counted across the whole remainder with one delimiter, so fields 8 to 10 are
    ''' the second code, agency and text group. Outputs past the last piece keep whatever value the
    ''' caller passed in.
    ''' </summary>
    Public Sub SegmentBUSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4027 As String, ByRef DE4025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4022 As String, ByRef DE3279 As String, ByRef DE4487 As String, ByRef DE4383 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4463 As String)
        Dim ArraySplit
        Dim Data As String
        Data = Right(Segment, Len(Segment) - 4)
        ArraySplit = Split(Data, Delimiter)
        ' Each UBound guard stops a short segment from indexing past the array. For example,
        ' "BUS+1:2" split on ":" gives UBound 1, so only DE4027 and DE4025 are set.
        If UBound(ArraySplit) >= 0 Then DE4027 = ArraySplit(0)
        If UBound(ArraySplit) >= 1 Then DE4025 = ArraySplit(1)
        If UBound(ArraySplit) >= 2 Then DE1131 = ArraySplit(2)
        If UBound(ArraySplit) >= 3 Then DE3055 = ArraySplit(3)
        If UBound(ArraySplit) >= 4 Then DE4022 = ArraySplit(4)
        If UBound(ArraySplit) >= 5 Then DE3279 = ArraySplit(5)
        If UBound(ArraySplit) >= 6 Then DE4487 = ArraySplit(6)
        If UBound(ArraySplit) >= 7 Then DE4383 = ArraySplit(7)
        If UBound(ArraySplit) >= 8 Then DE1131_1 = ArraySplit(8)
        If UBound(ArraySplit) >= 9 Then DE3055_1 = ArraySplit(9)
        If UBound(ArraySplit) >= 10 Then DE4463 = ArraySplit(10)
    End Sub
    Public Sub SegmentCAVWrite(ByRef DE7111 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7110 As String, ByRef DE7110_1 As String)
        Dim Segment As String
        ' CAV is a single composite. The five values fill the first five of DEComp's ten component
        ' slots, and the rest are passed as empty strings.
        Segment = "CAV+" & DEComp(TratarTexto(DE7111, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7110, 35), TratarTexto(DE7110_1, 35), "", "", "", "", "") & "'"
        EscribeSegmento(Segment)
    End Sub
    Public Sub SegmentCAVRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7111 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7110 As String, ByRef DE7110_1 As String)
        Dim ArraySplit
        Dim Data As String
        ' With Segment "CAV+A:B" and Delimiter ":", Data becomes "A:B". The split sets DE7111 to
        ' "A" and DE1131 to "B", and DE3055, DE7110 and DE7110_1 are left unchanged.
        Data = Right(Segment, Len(Segment) - 4)
        ArraySplit = Split(Data, Delimiter)
        If UBound(ArraySplit) >= 0 Then DE7111 = ArraySplit(0)
        If UBound(ArraySplit) >= 1 Then DE1131 = ArraySplit(1)
        If UBound(ArraySplit) >= 2 Then DE3055 = ArraySplit(2)
        If UBound(ArraySplit) >= 3 Then DE7110 = ArraySplit(3)
        If UBound(ArraySplit) >= 4 Then DE7110_1 = ArraySplit(4)
    End Sub
    Public Sub SegmentCCDWrite(ByRef DE4505 As String, ByRef DE4507 As String, ByRef DE4509 As String)
        Dim Segment As String
        ' CCD is three separate simple elements, each built with DESimp and appended in DE4505,
        ' DE4507, DE4509 order.
        Segment = "CCD+" & DESimp(TratarTexto(DE4505, 3)) & DESimp(TratarTexto(DE4507, 3)) & DESimp(TratarTexto(DE4509, 3)) & "'"
        EscribeSegmento(Segment)
    End Sub
    Public Sub SegmentCCDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4505 As String, ByRef DE4507 As String, ByRef DE4509 As String)
        Dim ArraySplit
        Dim Data As String
        Data = Right(Segment, Len(Segment) - 4)
        ArraySplit = Split(Data, Delimiter)
        If UBound(ArraySplit) >= 0 Then DE4505 = ArraySplit(0)
        If UBound(ArraySplit) >= 1 Then DE4507 = ArraySplit(1)
        If UBound(ArraySplit) >= 2 Then DE4509 = ArraySplit(2)
    End Sub
    Public Sub SegmentCCIWrite(ByRef DE7059 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE7037 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)
        Dim Segment As String
        ' CCI is one simple element followed by two composites: a four-value characteristic group
        ' and a five-value value group. Within each group, field order matches the DEComp argument
        ' order.
        Segment = "CCI+" & DESimp(TratarTexto(DE7059, 3)) & DEComp(TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), TratarTexto(DE6155, 3), TratarTexto(DE6154, 70), "", "", "", "", "", "") & DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7036, 35), TratarTexto(DE7036_1, 35), "", "", "", "", "") & "'"
        EscribeSegmento(Segment)
    End Sub
    Public Sub SegmentCCIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7059 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE7037 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)
        Dim ArraySplit
        Dim Data As String
        ' Pieces 1 to 4 map to the first composite and 5 to 9 to the second. This only holds when
        ' the delimiter separates both elements and components in the incoming text.
        Data = Right(Segment, Len(Segment) - 4)
        ArraySplit = Split(Data, Delimiter)
        If UBound(ArraySplit) >= 0 Then DE7059 = ArraySplit(0)
        If UBound(ArraySplit) >= 1 Then DE6313 = ArraySplit(1)
        If UBound(ArraySplit) >= 2 Then DE6321 = ArraySplit(2)
        If UBound(ArraySplit) >= 3 Then DE6155 = ArraySplit(3)
        If UBound(ArraySplit) >= 4 Then DE6154 = ArraySplit(4)
        If UBound(ArraySplit) >= 5 Then DE7037 = ArraySplit(5)
        If UBound(ArraySplit) >= 6 Then DE1131 = ArraySplit(6)
        If UBound(ArraySplit) >= 7 Then DE3055 = ArraySplit(7)
        If UBound(ArraySplit) >= 8 Then DE7036 = ArraySplit(8)
        If UBound(ArraySplit) >= 9 Then DE7036_1 = ArraySplit(9)
    End Sub
    Public Sub SegmentCDIWrite(ByRef DE7001 As String, ByRef DE7007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7006 As String)
        Dim Segment As String
        ' No CDI segment is written when DE7001 is empty, so callers can pass blanks to mean the
        ' segment is absent. The other fields are ignored in that case.
        If DE7001 <> "" Then
            Segment = "CDI+" & DESimp(TratarTexto(DE7001, 3)) & DEComp(TratarTexto(DE7007, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7006, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento(Segment)
        End If
    End Sub
    Public Sub SegmentCDIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7001 As String, ByRef DE7007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7006 As String)
        Dim ArraySplit
        Dim Data As String
        Data = Right(Segment, Len(Segment) - 4)
        ArraySplit = Split(Data, Delimiter)
        If UBound(ArraySplit) >= 0 Then DE7001 = ArraySplit(0)
        If UBound(ArraySplit) >= 1 Then DE7007 = ArraySplit(1)
        If UBound(ArraySplit) >= 2 Then DE1131 = ArraySplit(2)
        If UBound(ArraySplit) >= 3 Then DE3055 = ArraySplit(3)
        If UBound(ArraySplit) >= 4 Then DE7006 = ArraySplit(4)
    End Sub
    Public Sub SegmentCDSWrite(ByRef DE9150 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        Dim Segment As String
        ' CDS is a composite of three values followed by two simple elements. Its first field gets
        ' 4 in TratarTexto where the others get 3.
        Segment = "CDS+" & DEComp(TratarTexto(DE9150, 4), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE1507, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'"
        EscribeSegmento(Segment)
    End Sub
    Public Sub SegmentCDSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9150 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        Dim ArraySplit
        Dim Data As String
        ' As with the other readers, the outputs fill in order DE9150, DE1131, DE3055, DE1507,
        ' DE4513, and only as far as the split reaches.
        Data = Right(Segment, Len(Segment) - 4)
        ArraySplit = Split(Data, Delimiter)
        If UBound(ArraySplit) >= 0 Then DE9150 = ArraySplit(0)
        If UBound(ArraySplit) >= 1 Then DE1131 = ArraySplit(1)
        If UBound(ArraySplit) >= 2 Then DE3055 = ArraySplit(2)
        If UBound(ArraySplit) >= 3 Then DE1507 = ArraySplit(3)
        If UBound(ArraySplit) >= 4 Then DE4513 = ArraySplit(4)
    End Sub
    Public Sub SegmentCDVWrite(ByRef DE9426 As String, ByRef DE9434 As String, ByRef DE4513 As String)
        Dim Segment As String
        ' As with CDI, an empty DE9426 suppresses the whole CDV segment, whatever DE9434 and
        ' DE4513 contain.
        If DE9426 <> "" Then
            Segment = "CDV+" & DESimp(TratarTexto(DE9426, 35)) & DESimp(TratarTexto(DE9434, 70)) & DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(Segment)
        End If
    End Sub

End Class
