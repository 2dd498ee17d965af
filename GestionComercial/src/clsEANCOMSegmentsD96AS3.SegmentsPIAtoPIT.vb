' Builds and parses the PIA and PIT segments as text. When a Write method writes, it formats its
' arguments through TratarTexto, DESimp and DEComp and passes one string to EscribeSegmento; that
' string starts with the tag and ends in an apostrophe. Each Read method drops the four-character
' tag, splits the rest on a single Delimiter and copies the pieces by position into its ByRef
' arguments. The Read methods do not call the Write methods, and the Write methods do not call the
' Read methods.
Partial Public Class clsEANCOMSegmentsD96AS3
    'NOMBRE          : PIA+
    'DESCRIPCION     : Producto en lista/Lista articulos adicional
    'FUNCION         : Para identificar productos en listas.
    'USO EN DSTREE   : Cuando se identifican productos adicionales para formar un nuevo producto a partir de listas.

    Public Sub SegmentPIAWrite(ByRef DE4347 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7140_1 As String, ByRef DE7143_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7140_2 As String, ByRef DE7143_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7140_3 As String, ByRef DE7143_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7140_4 As String, ByRef DE7143_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        ' An empty DE4347 makes this method write nothing at all, even when the other fields hold
        ' values.
        If DE4347 <> "" Then
            ' The first value is limited with 3 and the product values with 35. After that come
            ' five groups of four values, the plain group and the _1 to _4 groups, in that order.
            ' Each DEComp call gets its four values and then six empty strings.
            EscribeSegmento("PIA+" & DESimp(TratarTexto(DE4347, 3)) & _
                    DEComp(TratarTexto(DE7140, 35), TratarTexto(DE7143, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "") & _
                    DEComp(TratarTexto(DE7140_1, 35), TratarTexto(DE7143_1, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "") & _
                    DEComp(TratarTexto(DE7140_2, 35), TratarTexto(DE7143_2, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), "", "", "", "", "", "") & _
                    DEComp(TratarTexto(DE7140_3, 35), TratarTexto(DE7143_3, 3), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), "", "", "", "", "", "") & _
                    DEComp(TratarTexto(DE7140_4, 35), TratarTexto(DE7143_4, 3), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), "", "", "", "", "", "") & "'")
        End If
    End Sub

    ''' <summary>
    ''' The fields are flattened into one list of 21 positions: DE4347, then four values for each of
    ''' the five groups.
    ''' </summary>
    Public Sub SegmentPIARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4347 As String, ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7140_1 As String, ByRef DE7143_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7140_2 As String, ByRef DE7143_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7140_3 As String, ByRef DE7143_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7140_4 As String, ByRef DE7143_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        Dim Elements As Object
        Dim strSegment As String

        ' This drops the first four characters, the "PIA+" tag, so Segment must be at least four
        ' characters long or Right$ gets a negative length.
        strSegment = Right$(Segment, Len(Segment) - 4)

        ' The text is split only on Delimiter. Any segment terminator still on Segment therefore
        ' stays at the end of the last field read.
        Elements = Split(strSegment, Delimiter)

        ' Example with Delimiter "+": "PIA+1+ABC:IN" becomes "1+ABC:IN" and then {"1", "ABC:IN"}.
        ' That sets DE4347 to "1" and DE7140 to "ABC:IN" and leaves every later argument as the
        ' caller passed it.
        If UBound(Elements) >= 0 Then DE4347 = Elements(0)
        If UBound(Elements) >= 1 Then DE7140 = Elements(1)
        If UBound(Elements) >= 2 Then DE7143 = Elements(2)
        If UBound(Elements) >= 3 Then DE1131 = Elements(3)
        If UBound(Elements) >= 4 Then DE3055 = Elements(4)
        If UBound(Elements) >= 5 Then DE7140_1 = Elements(5)
        If UBound(Elements) >= 6 Then DE7143_1 = Elements(6)
        If UBound(Elements) >= 7 Then DE1131_1 = Elements(7)
        If UBound(Elements) >= 8 Then DE3055_1 = Elements(8)
        If UBound(Elements) >= 9 Then DE7140_2 = Elements(9)
        If UBound(Elements) >= 10 Then DE7143_2 = Elements(10)
        If UBound(Elements) >= 11 Then DE1131_2 = Elements(11)
        If UBound(Elements) >= 12 Then DE3055_2 = Elements(12)
        If UBound(Elements) >= 13 Then DE7140_3 = Elements(13)
        If UBound(Elements) >= 14 Then DE7143_3 = Elements(14)
        If UBound(Elements) >= 15 Then DE1131_3 = Elements(15)
        If UBound(Elements) >= 16 Then DE3055_3 = Elements(16)
        If UBound(Elements) >= 17 Then DE7140_4 = Elements(17)
        If UBound(Elements) >= 18 Then DE7143_4 = Elements(18)
        If UBound(Elements) >= 19 Then DE1131_4 = Elements(19)
        If UBound(Elements) >= 20 Then DE3055_4 = Elements(20)
    End Sub


    ''' <summary>
    ''' Unlike PIA, this segment is written whenever the method is called, even if every argument is
    ''' empty.
    ''' </summary>
    Public Sub SegmentPITWrite(ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE5377 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7011 As String, ByRef DE5495 As String, ByRef DE1222 As String, ByRef DE7083 As String)
        ' DE1082 and DE1222 go to DESimp without TratarTexto. Every other value is limited with 3,
        ' and the DE5377, DE1131 and DE3055 values are packed into one DEComp call.
        EscribeSegmento("PIT+" & _
                        DESimp(DE1082) & _
                        DESimp(TratarTexto(DE1229, 3)) & _
                        DEComp(TratarTexto(DE5377, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & _
                        DESimp(TratarTexto(DE7011, 3)) & _
                        DESimp(TratarTexto(DE5495, 3)) & _
                        DESimp(DE1222) & _
                        DESimp(TratarTexto(DE7083, 3)) & _
                        "'")
    End Sub

    ''' <summary>
    ''' The nine outputs follow the order of the Write method, with the three component values
    ''' taking positions 2 to 4.
    ''' </summary>
    Public Sub SegmentPITRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE5377 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7011 As String, ByRef DE5495 As String, ByRef DE1222 As String, ByRef DE7083 As String)
        Dim Elements As Object
        Dim strSegment As String

        ' This drops the "PIT+" tag in the same way as the PIA reader, so it has the same minimum
        ' length of four characters.
        strSegment = Right$(Segment, Len(Segment) - 4)

        Elements = Split(strSegment, Delimiter)

        ' Each assignment is guarded by UBound, so a short segment leaves the later ByRef
        ' arguments unchanged instead of clearing them.
        If UBound(Elements) >= 0 Then DE1082 = Elements(0)
        If UBound(Elements) >= 1 Then DE1229 = Elements(1)
        If UBound(Elements) >= 2 Then DE5377 = Elements(2)
        If UBound(Elements) >= 3 Then DE1131 = Elements(3)
        If UBound(Elements) >= 4 Then DE3055 = Elements(4)
        If UBound(Elements) >= 5 Then DE7011 = Elements(5)
        If UBound(Elements) >= 6 Then DE5495 = Elements(6)
        If UBound(Elements) >= 7 Then DE1222 = Elements(7)
        ' Pieces beyond position 8 are ignored.
        If UBound(Elements) >= 8 Then DE7083 = Elements(8)
    End Sub

End Class
