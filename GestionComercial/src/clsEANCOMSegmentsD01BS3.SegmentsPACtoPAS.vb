Partial Public Class clsEANCOMSegmentsD01BS3
    ''' <summary>
    ''' Builds one PAC segment from the given values and hands it to EscribeSegmento. The values are
    ''' only read and are not changed, even though they are passed ByRef.
    ''' </summary>
    Public Sub SegmentPACWrite(ByRef DE7224 As String, ByRef DE7075 As String, ByRef DE7233 As String, ByRef DE7073 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7077 As String, ByRef DE7064_1 As String, ByRef DE7143 As String, ByRef DE7064_2 As String, ByRef DE7143_1 As String, ByRef DE8395 As String, ByRef DE8393 As String)
        ' DE7224 goes to DESimp as it is, while every other value passes through TratarTexto
        ' first, with 3, 17 or 35 as its second argument. Each DEComp call takes ten slots, so
        ' unused slots are filled with empty strings. The text is closed with an apostrophe.
        Dim Segment As String = "PAC+" & DESimp(DE7224) & DEComp(TratarTexto(DE7075, 3), TratarTexto(DE7233, 3), TratarTexto(DE7073, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7065, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7064, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE7077, 3), TratarTexto(DE7064_1, 35), TratarTexto(DE7143, 3), TratarTexto(DE7064_2, 35), TratarTexto(DE7143_1, 3), "", "", "", "", "") & DEComp(TratarTexto(DE8395, 3), TratarTexto(DE8393, 3), "", "", "", "", "", "", "", "") & "'"
        EscribeSegmento(Segment)
    End Sub
    ''' <summary>
    ''' Reverses the PAC layout. Each piece found in Segment is copied into the matching ByRef
    ''' parameter, in the same order the write method uses.
    ''' </summary>
    Public Sub SegmentPACRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7224 As String, ByRef DE7075 As String, ByRef DE7233 As String, ByRef DE7073 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7077 As String, ByRef DE7064_1 As String, ByRef DE7143 As String, ByRef DE7064_2 As String, ByRef DE7143_1 As String, ByRef DE8395 As String, ByRef DE8393 As String)
        ' Split Segment into its DataElements and DataComponents.
        Dim Elements1 As Object
        ' Drops the first four characters (the tag and the character after it) and splits the rest
        ' on Delimiter alone. Elements and components therefore land in one flat list. With
        ' Delimiter "+", "PAC+2+CT" gives DE7224 "2" and DE7075 "CT". Segment must be at least
        ' four characters long, or Right gets a negative length. Nothing here removes the
        ' apostrophe, so if it is still present it stays on the last piece.
        Elements1 = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        ' Each guard checks the upper bound before reading. A short segment leaves the later
        ' parameters with whatever value the caller passed in.
        If UBound(Elements1) >= 0 Then DE7224 = Elements1(0)
        If UBound(Elements1) >= 1 Then DE7075 = Elements1(1)
        If UBound(Elements1) >= 2 Then DE7233 = Elements1(2)
        If UBound(Elements1) >= 3 Then DE7073 = Elements1(3)
        If UBound(Elements1) >= 4 Then DE7065 = Elements1(4)
        If UBound(Elements1) >= 5 Then DE1131 = Elements1(5)
        If UBound(Elements1) >= 6 Then DE3055 = Elements1(6)
        If UBound(Elements1) >= 7 Then DE7064 = Elements1(7)
        If UBound(Elements1) >= 8 Then DE7077 = Elements1(8)
        If UBound(Elements1) >= 9 Then DE7064_1 = Elements1(9)
        If UBound(Elements1) >= 10 Then DE7143 = Elements1(10)
        If UBound(Elements1) >= 11 Then DE7064_2 = Elements1(11)
        If UBound(Elements1) >= 12 Then DE7143_1 = Elements1(12)
        If UBound(Elements1) >= 13 Then DE8395 = Elements1(13)
        ' Positions are fixed. A field that is absent in the middle must still appear as an empty
        ' piece between delimiters, or every later field shifts by one place.
        If UBound(Elements1) >= 14 Then DE8393 = Elements1(14)
    End Sub


    Public Sub SegmentPAIWrite(ByRef DE4439 As String, ByRef DE4431 As String, ByRef DE4461 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4435 As String)
        ' PAI has no simple element, so its six values form one DEComp group, padded to ten slots
        ' with empty strings.
        Dim Segment As String = "PAI+" & DEComp(TratarTexto(DE4439, 3), TratarTexto(DE4431, 3), TratarTexto(DE4461, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4435, 3), "", "", "", "") & "'"
        EscribeSegmento(Segment)
    End Sub
    Public Sub SegmentPAIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4439 As String, ByRef DE4431 As String, ByRef DE4461 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4435 As String)
        ' Split Segment into its DataElements and DataComponents.
        Dim Elements1 As Object
        ' Uses the same split as the other read methods, so the first piece after the tag is
        ' DE4439.
        Elements1 = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(Elements1) >= 0 Then DE4439 = Elements1(0)
        If UBound(Elements1) >= 1 Then DE4431 = Elements1(1)
        If UBound(Elements1) >= 2 Then DE4461 = Elements1(2)
        If UBound(Elements1) >= 3 Then DE1131 = Elements1(3)
        If UBound(Elements1) >= 4 Then DE3055 = Elements1(4)
        ' A segment with more than six pieces ignores the extras.
        If UBound(Elements1) >= 5 Then DE4435 = Elements1(5)
    End Sub


    ''' <summary>
    ''' Writes a PAS segment with one simple element followed by three composites of four values
    ''' each.
    ''' </summary>
    Public Sub SegmentPASWrite(ByRef DE9443 As String, ByRef DE7459 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7458 As String, ByRef DE9445 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9444 As String, ByRef DE9447 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9446 As String)
        ' When DE9443 is empty, nothing is written at all, so the caller gets no segment and no
        ' error.
        If DE9443 <> "" Then
            ' Unlike PAC, the simple element here also goes through TratarTexto before DESimp.
            ' Each of the three DEComp groups uses the same 3, 17, 3, 35 pattern and six empty
            ' padding slots.
            Dim Segment As String = "PAS+" & DESimp(TratarTexto(DE9443, 3)) & DEComp(TratarTexto(DE7459, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7458, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE9445, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE9444, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE9447, 3), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE9446, 35), "", "", "", "", "", "") & "'"
            EscribeSegmento(Segment)
        End If
    End Sub
    Public Sub SegmentPASRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9443 As String, ByRef DE7459 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7458 As String, ByRef DE9445 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9444 As String, ByRef DE9447 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE9446 As String)
        ' Split Segment into its DataElements and DataComponents.
        Dim Elements1 As Object
        ' The four characters dropped are the tag and the character after it. DE9443 is read from
        ' the first piece that remains.
        Elements1 = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(Elements1) >= 0 Then DE9443 = Elements1(0)
        If UBound(Elements1) >= 1 Then DE7459 = Elements1(1)
        If UBound(Elements1) >= 2 Then DE1131 = Elements1(2)
        If UBound(Elements1) >= 3 Then DE3055 = Elements1(3)
        If UBound(Elements1) >= 4 Then DE7458 = Elements1(4)
        If UBound(Elements1) >= 5 Then DE9445 = Elements1(5)
        If UBound(Elements1) >= 6 Then DE1131_1 = Elements1(6)
        If UBound(Elements1) >= 7 Then DE3055_1 = Elements1(7)
        If UBound(Elements1) >= 8 Then DE9444 = Elements1(8)
        If UBound(Elements1) >= 9 Then DE9447 = Elements1(9)
        If UBound(Elements1) >= 10 Then DE1131_2 = Elements1(10)
        If UBound(Elements1) >= 11 Then DE3055_2 = Elements1(11)
        ' DE9446 is the thirteenth piece, at index 12. A segment that ends early leaves it
        ' unchanged.
        If UBound(Elements1) >= 12 Then DE9446 = Elements1(12)
    End Sub


End Class
