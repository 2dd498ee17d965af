' Converts EANCOM STS and TAX segments between segment text and separate element values passed by
' reference. The read methods drop the first four characters of the segment, split the rest on the
' given delimiter, and copy each piece by position into the matching ByRef argument. The write
' method builds TAX text from its arguments through TratarTexto, DESimp and DEComp, then passes it
' to EscribeSegmento. A read only overwrites arguments that have a matching piece, so callers must
' clear the outputs beforehand if old values would matter.
Partial Public Class clsEANCOMSegmentsD96AS3
    ''' <summary>
    ''' Fills up to 27 outputs, pieces 0 to 26, in argument order. A segment with fewer pieces sets
    ''' only the leading outputs and leaves the rest as the caller passed them.
    ''' </summary>
    Public Sub SegmentSTSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9015 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9011 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9010 As String, ByRef DE9013 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9012 As String, ByRef DE9013_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE9012_1 As String, ByRef DE9013_2 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE9012_2 As String, ByRef DE9013_3 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE9012_3 As String, ByRef DE9013_4 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE9012_4 As String)
        Dim TextoSegmento As String
        Dim vSegE As Object

        ' Segment must be at least four characters long, or Right gets a negative length and
        ' raises an error. The four dropped characters are the tag and the character after it,
        ' such as "STS+".
        TextoSegmento = Right(Segment, Len(Segment) - 4)

        vSegE = Split(TextoSegmento, Delimiter)

        ' Each guard keeps the index inside the split array. Split of an empty remainder gives one
        ' empty piece, so DE9015 becomes "" and nothing else changes.
        If UBound(vSegE) >= 0 Then
            DE9015 = vSegE(0)
        End If
        If UBound(vSegE) >= 1 Then
            DE1131 = vSegE(1)
        End If
        If UBound(vSegE) >= 2 Then
            DE3055 = vSegE(2)
        End If
        If UBound(vSegE) >= 3 Then
            DE9011 = vSegE(3)
        End If
        If UBound(vSegE) >= 4 Then
            DE1131_1 = vSegE(4)
        End If
        If UBound(vSegE) >= 5 Then
            DE3055_1 = vSegE(5)
        End If
        If UBound(vSegE) >= 6 Then
            DE9010 = vSegE(6)
        End If
        If UBound(vSegE) >= 7 Then
            DE9013 = vSegE(7)
        End If
        If UBound(vSegE) >= 8 Then
            DE1131_2 = vSegE(8)
        End If
        If UBound(vSegE) >= 9 Then
            DE3055_2 = vSegE(9)
        End If
        If UBound(vSegE) >= 10 Then
            DE9012 = vSegE(10)
        End If
        If UBound(vSegE) >= 11 Then
            DE9013_1 = vSegE(11)
        End If
        If UBound(vSegE) >= 12 Then
            DE1131_3 = vSegE(12)
        End If
        If UBound(vSegE) >= 13 Then
            DE3055_3 = vSegE(13)
        End If
        If UBound(vSegE) >= 14 Then
            DE9012_1 = vSegE(14)
        End If
        If UBound(vSegE) >= 15 Then
            DE9013_2 = vSegE(15)
        End If
        If UBound(vSegE) >= 16 Then
            DE1131_4 = vSegE(16)
        End If
        If UBound(vSegE) >= 17 Then
            DE3055_4 = vSegE(17)
        End If
        If UBound(vSegE) >= 18 Then
            DE9012_2 = vSegE(18)
        End If
        If UBound(vSegE) >= 19 Then
            DE9013_3 = vSegE(19)
        End If
        If UBound(vSegE) >= 20 Then
            DE1131_5 = vSegE(20)
        End If
        If UBound(vSegE) >= 21 Then
            DE3055_5 = vSegE(21)
        End If
        If UBound(vSegE) >= 22 Then
            DE9012_3 = vSegE(22)
        End If
        If UBound(vSegE) >= 23 Then
            DE9013_4 = vSegE(23)
        End If
        If UBound(vSegE) >= 24 Then
            DE1131_6 = vSegE(24)
        End If
        If UBound(vSegE) >= 25 Then
            DE3055_6 = vSegE(25)
        End If
        If UBound(vSegE) >= 26 Then
            DE9012_4 = vSegE(26)
        End If
    End Sub
    ''' <summary>
    ''' Arguments follow the element layout below. Each DEComp call takes ten component slots, and
    ''' any slot not used is filled with "".
    ''' </summary>
    Public Sub SegmentTAXWrite(ByRef DE5283 As String, ByRef DE5153 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5152 As String, ByRef DE5289 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5286 As String, ByRef DE5279 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5278 As String, ByRef DE5273 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5305 As String, ByRef DE3446 As String)
        Dim Cadena As String

        ' An empty first element means no TAX segment is written at all. Nothing compares equal to
        ' "" here, so it also skips the write.
        If DE5283 = "" Then
            Exit Sub
        End If

        ' Each value goes through TratarTexto with its own number before it is joined after
        ' "TAX+". The closing apostrophe ends the segment.
        Cadena = "TAX" & "+" & DESimp(TratarTexto(DE5283, 3)) & _
            DEComp(TratarTexto(DE5153, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE5152, 35), "", "", "", "", "", "") & _
            DEComp(TratarTexto(DE5289, 6), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & _
            DESimp(TratarTexto(DE5286, 15)) & _
            DEComp(TratarTexto(DE5279, 7), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE5278, 17), TratarTexto(DE5273, 12), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), "", "", "") & _
            DESimp(TratarTexto(DE5305, 3)) & _
            DESimp(TratarTexto(DE3446, 20)) & "'"

        ' The result goes only to EscribeSegmento; nothing is returned to the caller.
        EscribeSegmento(Cadena)
    End Sub
    ''' <summary>
    ''' Reads the same 18 values, in the order SegmentTAXWrite takes them. Example: Segment
    ''' "TAX+7+VAT+++:::21" with Delimiter "+" leaves "7+VAT+++:::21", which splits into five
    ''' pieces. So DE5283 = "7", DE5153 = "VAT", DE1131 and DE3055 = "", and DE5152 = ":::21", while
    ''' the other thirteen outputs keep their earlier values.
    ''' </summary>
    Public Sub SegmentTAXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5283 As String, ByRef DE5153 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5152 As String, ByRef DE5289 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5286 As String, ByRef DE5279 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5278 As String, ByRef DE5273 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5305 As String, ByRef DE3446 As String)
        Dim TextoSegmento As String
        Dim vSegE As Object

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        vSegE = Split(TextoSegmento, Delimiter)

        If UBound(vSegE) >= 0 Then DE5283 = vSegE(0)
        If UBound(vSegE) >= 1 Then DE5153 = vSegE(1)
        If UBound(vSegE) >= 2 Then DE1131 = vSegE(2)
        If UBound(vSegE) >= 3 Then DE3055 = vSegE(3)
        If UBound(vSegE) >= 4 Then DE5152 = vSegE(4)
        If UBound(vSegE) >= 5 Then DE5289 = vSegE(5)
        If UBound(vSegE) >= 6 Then DE1131_1 = vSegE(6)
        If UBound(vSegE) >= 7 Then DE3055_1 = vSegE(7)
        If UBound(vSegE) >= 8 Then DE5286 = vSegE(8)
        If UBound(vSegE) >= 9 Then DE5279 = vSegE(9)
        If UBound(vSegE) >= 10 Then DE1131_2 = vSegE(10)
        If UBound(vSegE) >= 11 Then DE3055_2 = vSegE(11)
        If UBound(vSegE) >= 12 Then DE5278 = vSegE(12)
        If UBound(vSegE) >= 13 Then DE5273 = vSegE(13)
        If UBound(vSegE) >= 14 Then DE1131_3 = vSegE(14)
        If UBound(vSegE) >= 15 Then DE3055_3 = vSegE(15)
        If UBound(vSegE) >= 16 Then DE5305 = vSegE(16)
        ' Pieces past index 17 are ignored here, as pieces past index 26 are in SegmentSTSRead.
        If UBound(vSegE) >= 17 Then DE3446 = vSegE(17)
    End Sub

End Class
