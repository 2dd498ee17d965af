' Builds and parses the EANCOM LIN, LOC and MEA segments. Each Write method concatenates a tag,
' simple elements (DESimp) and composites (DEComp), cutting most values to a fixed length with
' TratarTexto. It closes the segment with an apostrophe and passes it to EscribeSegmento. Each
' Read method drops the four-character tag prefix, splits the rest on a single delimiter and
' copies the pieces, by position, into its ByRef arguments.
Partial Public Class clsEANCOMSegmentsD96AS3

    Public Sub SegmentLINWrite(ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5495 As String, ByRef DE1082_1 As String, ByRef DE1222 As String, ByRef DE7083 As String)
        Dim strSegment As String

        ' Each DEComp call gets exactly ten parts, and unused slots are passed as empty strings.
        ' TratarTexto limits apply to most values, such as 35 for DE7140 and 3 for code values.
        ' DE1082, DE1082_1 and DE1222 go through untrimmed. Unlike LOC and MEA, no empty-value
        ' check stops the segment, so a LIN line is always written.
        strSegment = "LIN+" & DESimp(DE1082) & DESimp(TratarTexto(DE1229, 3)) & DEComp(TratarTexto(DE7140, 35), TratarTexto(DE7143, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE5495, 3), DE1082_1, "", "", "", "", "", "", "", "") & DESimp(DE1222) & DESimp(TratarTexto(DE7083, 3)) & "'"

        EscribeSegmento(strSegment)

    End Sub
    ''' <summary>
    ''' Results come back only through the ByRef arguments. Any argument whose position is beyond
    ''' the split result keeps whatever value the caller passed in, so callers should clear the
    ''' arguments before reading.
    ''' </summary>
    Public Sub SegmentLINRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5495 As String, ByRef DE1082_1 As String, ByRef DE1222 As String, ByRef DE7083 As String)
        Dim strSegment As String
        Dim Campos As Object

        ' Removes the first four characters, the tag and its separator, such as "LIN+". Segment
        ' must be at least four characters long, or Right gets a negative length and throws.
        strSegment = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)
        ' Splits on one delimiter only, so every simple element and every composite component
        ' takes one consecutive slot. Example: with "+" as the delimiter,
        ' "LIN+1++5412345678908:EN" gives "1", "", "5412345678908:EN". That sets DE1082, DE1229
        ' and DE7140, and leaves the other arguments unchanged.
        Campos = Split(strSegment, Delimiter, , CompareMethod.Binary)
        ' Each UBound check keeps a short segment from reading past the end of the array.
        If UBound(Campos) >= 0 Then
            DE1082 = Campos(0)

        End If
        If UBound(Campos) >= 1 Then
            DE1229 = Campos(1)

        End If
        If UBound(Campos) >= 2 Then
            DE7140 = Campos(2)

        End If
        If UBound(Campos) >= 3 Then
            DE7143 = Campos(3)

        End If
        If UBound(Campos) >= 4 Then
            DE1131 = Campos(4)

        End If
        If UBound(Campos) >= 5 Then
            DE3055 = Campos(5)

        End If
        If UBound(Campos) >= 6 Then
            DE5495 = Campos(6)

        End If
        If UBound(Campos) >= 7 Then
            DE1082_1 = Campos(7)

        End If
        If UBound(Campos) >= 8 Then
            DE1222 = Campos(8)

        End If
        If UBound(Campos) >= 9 Then
            DE7083 = Campos(9)

        End If
    End Sub

    Public Sub SegmentLOCWrite(ByRef DE3227 As String, ByRef DE3225 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3224 As String, ByRef DE3223 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3222 As String, ByRef DE3233 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE3232 As String, ByRef DE5479 As String)
        Dim strSegment As String

        ' An empty location qualifier means no LOC segment is written at all.
        If DE3227 = "" Then
            Exit Sub
        End If

        ' Three composites of four parts each follow the qualifier: identifier (25), code list
        ' (3), agency (3) and name (70). The _1 and _2 argument sets feed the second and third
        ' composites.
        strSegment = "LOC+" & DESimp(TratarTexto(DE3227, 3)) & DEComp(TratarTexto(DE3225, 25), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3224, 70), "", "", "", "", "", "") & DEComp(TratarTexto(DE3223, 25), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE3222, 70), "", "", "", "", "", "") & DEComp(TratarTexto(DE3233, 25), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE3232, 70), "", "", "", "", "", "") & DESimp(TratarTexto(DE5479, 3)) & "'"


        EscribeSegmento(strSegment)
    End Sub
    ''' <summary>
    ''' The positions follow the Write layout: qualifier at 0, then three groups of four parts at
    ''' 1–4, 5–8 and 9–12, then DE5479 at 13.
    ''' </summary>
    Public Sub SegmentLOCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3227 As String, ByRef DE3225 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3224 As String, ByRef DE3223 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3222 As String, ByRef DE3233 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE3232 As String, ByRef DE5479 As String)
        Dim strSegment As String
        Dim Campos As Object

        strSegment = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)
        Campos = Split(strSegment, Delimiter, , CompareMethod.Binary)
        If UBound(Campos) >= 0 Then
            DE3227 = Campos(0)

        End If
        If UBound(Campos) >= 1 Then
            DE3225 = Campos(1)

        End If
        If UBound(Campos) >= 2 Then
            DE1131 = Campos(2)

        End If
        If UBound(Campos) >= 3 Then
            DE3055 = Campos(3)

        End If
        If UBound(Campos) >= 4 Then
            DE3224 = Campos(4)

        End If
        If UBound(Campos) >= 5 Then
            DE3223 = Campos(5)

        End If
        If UBound(Campos) >= 6 Then
            DE1131_1 = Campos(6)

        End If
        If UBound(Campos) >= 7 Then
            DE3055_1 = Campos(7)

        End If
        If UBound(Campos) >= 8 Then
            DE3222 = Campos(8)

        End If
        If UBound(Campos) >= 9 Then
            DE3233 = Campos(9)

        End If
        If UBound(Campos) >= 10 Then
            DE1131_2 = Campos(10)

        End If
        If UBound(Campos) >= 11 Then
            DE3055_2 = Campos(11)

        End If
        If UBound(Campos) >= 12 Then
            DE3232 = Campos(12)

        End If
        If UBound(Campos) >= 13 Then
            DE5479 = Campos(13)

        End If
    End Sub

    Public Sub SegmentMEAWrite(ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE6432 As String, ByRef DE7383 As String)
        Dim strSegment As String

        ' An empty measurement qualifier means no MEA segment is written at all.
        If DE6311 = "" Then
            Exit Sub
        End If
        ' In the second composite, only DE6411 is cut to 3 characters. DE6314, DE6162, DE6152 and
        ' DE6432 are passed through as given.
        strSegment = "MEA+" & DESimp(TratarTexto(DE6311, 3)) & DEComp(TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), TratarTexto(DE6155, 3), TratarTexto(DE6154, 70), "", "", "", "", "", "") & DEComp(TratarTexto(DE6411, 3), DE6314, DE6162, DE6152, DE6432, "", "", "", "", "") & DESimp(TratarTexto(DE7383, 3)) & "'"

        EscribeSegmento(strSegment)
    End Sub
    ''' <summary>
    ''' Slots 0–10 follow the Write order: qualifier, four parts of the first composite, five parts
    ''' of the second, then DE7383.
    ''' </summary>
    Public Sub SegmentMEARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6311 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, ByRef DE6411 As String, ByRef DE6314 As String, ByRef DE6162 As String, ByRef DE6152 As String, ByRef DE6432 As String, ByRef DE7383 As String)
        Dim strSegment As String
        Dim Campos As Object

        strSegment = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)
        Campos = Split(strSegment, Delimiter, , CompareMethod.Binary)
        If UBound(Campos) >= 0 Then
            DE6311 = Campos(0)

        End If
        If UBound(Campos) >= 1 Then
            DE6313 = Campos(1)

        End If
        If UBound(Campos) >= 2 Then
            DE6321 = Campos(2)

        End If
        If UBound(Campos) >= 3 Then
            DE6155 = Campos(3)

        End If
        If UBound(Campos) >= 4 Then
            DE6154 = Campos(4)

        End If
        If UBound(Campos) >= 5 Then
            DE6411 = Campos(5)

        End If
        If UBound(Campos) >= 6 Then
            DE6314 = Campos(6)

        End If
        If UBound(Campos) >= 7 Then
            DE6162 = Campos(7)

        End If
        If UBound(Campos) >= 8 Then
            DE6152 = Campos(8)

        End If
        If UBound(Campos) >= 9 Then
            DE6432 = Campos(9)

        End If
        If UBound(Campos) >= 10 Then
            DE7383 = Campos(10)

        End If
    End Sub

End Class
