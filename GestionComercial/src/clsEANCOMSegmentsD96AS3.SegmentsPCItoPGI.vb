' Builds and parses the EANCOM segments PCI, PDI and PGI as Write/Read pairs. Each Write method
' starts from the tag, adds one simple element through DESimp and one or two composites through
' DEComp, passes every value through TratarTexto with 3 or 35, appends the apostrophe terminator
' and hands the text to EscribeSegmento. Each Read method drops the first four characters, splits
' the rest on one caller-supplied delimiter and assigns pieces by position, so its parameter order
' follows the order Write emits values.
Partial Public Class clsEANCOMSegmentsD96AS3


    ''' <summary>
    ''' The PCI segment is emitted even when every argument is empty; unlike SegmentPGIWrite there
    ''' is no early exit.
    ''' </summary>
    Public Sub SegmentPCIWrite(ByRef DE4233 As String, ByRef DE7102 As String, ByRef DE7102_1 As String, ByRef DE7102_2 As String, ByRef DE7102_3 As String, ByRef DE7102_4 As String, ByRef DE7102_5 As String, ByRef DE7102_6 As String, ByRef DE7102_7 As String, ByRef DE7102_8 As String, ByRef DE7102_9 As String, ByRef DE8275 As String, ByRef DE7511 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim Segment As String

        Segment = "PCI+"

        Segment += DESimp(TratarTexto(DE4233, 3))

        ' DEComp takes ten components, and DE7102 with its nine numbered companions fills all ten
        ' slots in order.
        Segment += DEComp(TratarTexto(DE7102, 35), TratarTexto(DE7102_1, 35), TratarTexto(DE7102_2, 35), TratarTexto(DE7102_3, 35), TratarTexto(DE7102_4, 35), TratarTexto(DE7102_5, 35), TratarTexto(DE7102_6, 35), TratarTexto(DE7102_7, 35), TratarTexto(DE7102_8, 35), TratarTexto(DE7102_9, 35))

        Segment += DESimp(TratarTexto(DE8275, 3))

        ' Only three of the ten composite slots carry data here; the other seven are passed as
        ' empty strings.
        Segment += DEComp(TratarTexto(DE7511, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "")

        ' The apostrophe closes the segment before it is handed to EscribeSegmento.
        Segment += "'"

        EscribeSegmento(Segment)
    End Sub

    ''' <summary>
    ''' Parameters are filled by position only, and any position missing from the split leaves its
    ''' variable with the value the caller passed in, so callers should clear them beforehand.
    ''' </summary>
    Public Sub SegmentPCIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4233 As String, ByRef DE7102 As String, ByRef DE7102_1 As String, ByRef DE7102_2 As String, ByRef DE7102_3 As String, ByRef DE7102_4 As String, ByRef DE7102_5 As String, ByRef DE7102_6 As String, ByRef DE7102_7 As String, ByRef DE7102_8 As String, ByRef DE7102_9 As String, ByRef DE8275 As String, ByRef DE7511 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim Temp As String
        Dim SegTemp

        ' Removes the three-letter tag and the separator after it, so Segment must start with text
        ' such as "PCI+" and be at least four characters long.
        Temp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' One delimiter splits simple and composite elements alike, so index 0 is DE4233, indexes
        ' 1 to 10 the DE7102 group and 11 to 14 the remaining elements.
        SegTemp = Split(Temp, Delimiter)

        ' Example: "PCI+X+Y" with delimiter "+" gives Temp "X+Y" and UBound 1, so only DE4233 =
        ' "X" and DE7102 = "Y" are set.
        If UBound(SegTemp) >= 0 Then
            DE4233 = SegTemp(0)
        End If
        If UBound(SegTemp) >= 1 Then
            DE7102 = SegTemp(1)
        End If
        If UBound(SegTemp) >= 2 Then
            DE7102_1 = SegTemp(2)
        End If
        If UBound(SegTemp) >= 3 Then
            DE7102_2 = SegTemp(3)
        End If
        If UBound(SegTemp) >= 4 Then
            DE7102_3 = SegTemp(4)
        End If
        If UBound(SegTemp) >= 5 Then
            DE7102_4 = SegTemp(5)
        End If
        If UBound(SegTemp) >= 6 Then
            DE7102_5 = SegTemp(6)
        End If
        If UBound(SegTemp) >= 7 Then
            DE7102_6 = SegTemp(7)
        End If
        If UBound(SegTemp) >= 8 Then
            DE7102_7 = SegTemp(8)
        End If
        If UBound(SegTemp) >= 9 Then
            DE7102_8 = SegTemp(9)
        End If
        If UBound(SegTemp) >= 10 Then
            DE7102_9 = SegTemp(10)
        End If
        If UBound(SegTemp) >= 11 Then
            DE8275 = SegTemp(11)
        End If
        If UBound(SegTemp) >= 12 Then
            DE7511 = SegTemp(12)
        End If
        If UBound(SegTemp) >= 13 Then
            DE1131 = SegTemp(13)
        End If
        If UBound(SegTemp) >= 14 Then
            DE3055 = SegTemp(14)
        End If
    End Sub

    Public Sub SegmentPDIWrite(ByRef DE3499 As String, ByRef DE3479 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3478 As String, ByRef DE3483 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3482 As String)
        Dim Segment As String

        Segment = "PDI+"

        Segment += DESimp(TratarTexto(DE3499, 3))

        ' Each of the two composites uses four slots, three codes passed with 3 and one text
        ' passed with 35; the other six slots stay empty.
        Segment += DEComp(TratarTexto(DE3479, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3478, 35), "", "", "", "", "", "")

        Segment += DEComp(TratarTexto(DE3483, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE3482, 35), "", "", "", "", "", "")

        Segment += "'"

        EscribeSegmento(Segment)
    End Sub

    Public Sub SegmentPDIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3499 As String, ByRef DE3479 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3478 As String, ByRef DE3483 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3482 As String)
        Dim Temp As String
        Dim SegTemp

        ' After the tag, index 0 is DE3499, indexes 1 to 4 the first composite and 5 to 8 the
        ' second.
        Temp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        SegTemp = Split(Temp, Delimiter)

        If UBound(SegTemp) >= 0 Then
            DE3499 = SegTemp(0)
        End If
        If UBound(SegTemp) >= 1 Then
            DE3479 = SegTemp(1)
        End If
        If UBound(SegTemp) >= 2 Then
            DE1131 = SegTemp(2)
        End If
        If UBound(SegTemp) >= 3 Then
            DE3055 = SegTemp(3)
        End If
        If UBound(SegTemp) >= 4 Then
            DE3478 = SegTemp(4)
        End If
        If UBound(SegTemp) >= 5 Then
            DE3483 = SegTemp(5)
        End If
        If UBound(SegTemp) >= 6 Then
            DE1131_1 = SegTemp(6)
        End If
        If UBound(SegTemp) >= 7 Then
            DE3055_1 = SegTemp(7)
        End If
        If UBound(SegTemp) >= 8 Then
            DE3482 = SegTemp(8)
        End If
    End Sub

    Public Sub SegmentPGIWrite(ByRef DE5379 As String, ByRef DE5389 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5388 As String)
        Dim Segment As String

        ' An empty DE5379 means no PGI segment at all: nothing is built and EscribeSegmento is not
        ' called.
        If DE5379 = "" Then
            Exit Sub
        End If

        Segment = "PGI+"

        Segment += DESimp(TratarTexto(DE5379, 3))

        Segment += DEComp(TratarTexto(DE5389, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE5388, 35), "", "", "", "", "", "")

        Segment += "'"

        EscribeSegmento(Segment)

    End Sub

    Public Sub SegmentPGIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5379 As String, ByRef DE5389 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5388 As String)
        Dim Temp As String
        Dim SegTemp

        Temp = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4)
        ' Index 0 is DE5379 and indexes 1 to 4 the composite, in the order SegmentPGIWrite emits
        ' them.
        SegTemp = Split(Temp, Delimiter)

        If UBound(SegTemp) >= 0 Then
            DE5379 = SegTemp(0)
        End If
        If UBound(SegTemp) >= 1 Then
            DE5389 = SegTemp(1)
        End If
        If UBound(SegTemp) >= 2 Then
            DE1131 = SegTemp(2)
        End If
        If UBound(SegTemp) >= 3 Then
            DE3055 = SegTemp(3)
        End If
        If UBound(SegTemp) >= 4 Then
            DE5388 = SegTemp(4)
        End If
    End Sub

End Class
