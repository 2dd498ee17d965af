' Builds and parses four segment types, FNT, FTX, GDS and GID, using helpers shared with the rest
' of the class. Each Write method puts the tag and "+" first and passes most values through
' TratarTexto with a number per element. It groups them with DESimp or DEComp, ends the string
' with the "'" segment terminator and hands it to EscribeSegmento. Each Read method works
' positionally the other way: it strips the first four characters, splits on the caller's
' delimiter and copies the tokens into its ByRef parameters in the order the matching Write method
' takes them. These methods keep no state of their own, so all results live in the caller's
' variables.
Partial Public Class clsEANCOMSegmentsD96AS3

#Region " SEGMENTOS "
    'SEGMENTOS
    'FNT/GDS/GID/FTX

#Region " SEGMENTO FNT "
    ''' <summary>
    ''' FNT writes nothing when DE9432 is empty, so callers may call it unconditionally; the other
    ''' values are not checked.
    ''' </summary>
    Public Sub SegmentFNTWrite(ByRef DE9432 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        Dim Segmento As String
        If DE9432 = "" Then
            Exit Sub
        End If
        ' DEComp always receives ten arguments, and the trailing "" fill the slots this segment
        ' leaves unused: eight in the first group and seven in the second.
        Segmento = "FNT+" & DEComp(TratarTexto(DE9432, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4405, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'"
        EscribeSegmento(Segmento)
    End Sub
    ''' <summary>
    ''' Each assignment is guarded by UBound, so any parameter past the last token keeps the value
    ''' the caller passed in. Example: "FNT+A:B" split on ":" gives UBound 1, so only DE9432="A" and
    ''' DE7405="B" change.
    ''' </summary>
    Public Sub SegmentFNTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9432 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        Dim Tokens As Object
        Dim DElement As String
        ' Drops the three-letter tag and the "+" after it. A segment shorter than four characters
        ' gives Right a negative length, which raises an exception. A trailing "'" is not removed
        ' here, so if the caller leaves it on, it ends up in the last token.
        DElement = Right(Segment, Len(Segment) - 4)
        Tokens = Split(DElement, Delimiter)
        If UBound(Tokens) >= 0 Then DE9432 = Tokens(0)
        If UBound(Tokens) >= 1 Then DE7405 = Tokens(1)
        If UBound(Tokens) >= 2 Then DE3039 = Tokens(2)
        If UBound(Tokens) >= 3 Then DE1131 = Tokens(3)
        If UBound(Tokens) >= 4 Then DE3055 = Tokens(4)
        If UBound(Tokens) >= 5 Then DE4405 = Tokens(5)
        If UBound(Tokens) >= 6 Then DE4513 = Tokens(6)
    End Sub
#End Region

#Region " SEGMENTO FTX "

    ''' <summary>
    ''' As with FNT, an empty DE4451 writes nothing.
    ''' </summary>
    Public Sub SegmentFTXWrite(ByRef DE4451 As String, ByRef DE4453 As String, ByRef DE4441 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4440 As String, ByRef DE4440_1 As String, ByRef DE4440_2 As String, ByRef DE4440_3 As String, ByRef DE4440_4 As String, ByRef DE3453 As String)
        Dim Segmento As String
        If DE4451 = "" Then
            Exit Sub
        End If
        ' The free-text group carries up to five values, each passed with 70, followed by five ""
        ' to make up DEComp's ten arguments.
        Segmento = "FTX+" & DESimp(TratarTexto(DE4451, 3)) & DESimp(TratarTexto(DE4453, 3)) & DEComp(TratarTexto(DE4441, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE4440, 70), TratarTexto(DE4440_1, 70), TratarTexto(DE4440_2, 70), TratarTexto(DE4440_3, 70), TratarTexto(DE4440_4, 70), "", "", "", "", "") & DESimp(TratarTexto(DE3453, 3)) & "'"
        EscribeSegmento(Segmento)
    End Sub

    ''' <summary>
    ''' Eleven tokens, indices 0 to 10, map one to one onto the parameters after Delimiter. With
    ''' UBound 2 only DE4451, DE4453 and DE4441 are set, and the other eight keep their incoming
    ''' values.
    ''' </summary>
    Public Sub SegmentFTXRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4451 As String, ByRef DE4453 As String, ByRef DE4441 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4440 As String, ByRef DE4440_1 As String, ByRef DE4440_2 As String, ByRef DE4440_3 As String, ByRef DE4440_4 As String, ByRef DE3453 As String)
        Dim Tokens As Object
        Dim DElement As String

        DElement = Right(Segment, Len(Segment) - 4)
        Tokens = Split(DElement, Delimiter)
        If UBound(Tokens) >= 0 Then DE4451 = Tokens(0)
        If UBound(Tokens) >= 1 Then DE4453 = Tokens(1)
        If UBound(Tokens) >= 2 Then DE4441 = Tokens(2)
        If UBound(Tokens) >= 3 Then DE1131 = Tokens(3)
        If UBound(Tokens) >= 4 Then DE3055 = Tokens(4)
        If UBound(Tokens) >= 5 Then DE4440 = Tokens(5)
        If UBound(Tokens) >= 6 Then DE4440_1 = Tokens(6)
        If UBound(Tokens) >= 7 Then DE4440_2 = Tokens(7)
        If UBound(Tokens) >= 8 Then DE4440_3 = Tokens(8)
        If UBound(Tokens) >= 9 Then DE4440_4 = Tokens(9)
        If UBound(Tokens) >= 10 Then DE3453 = Tokens(10)
    End Sub
#End Region

#Region " SEGMENTO GDS "

    ''' <summary>
    ''' Unlike FNT and FTX, there is no empty check, so the segment is written even when all three
    ''' values are empty.
    ''' </summary>
    Public Sub SegmentGDSWrite(ByRef DE7085 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim Segmento As String
        Segmento = "GDS+" & DEComp(TratarTexto(DE7085, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'"
        EscribeSegmento(Segmento)
    End Sub

    Public Sub SegmentGDSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7085 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim Tokens As Object
        Dim DElement As String
        DElement = Right(Segment, Len(Segment) - 4)
        Tokens = Split(DElement, Delimiter)
        If UBound(Tokens) >= 0 Then DE7085 = Tokens(0)
        If UBound(Tokens) >= 1 Then DE1131 = Tokens(1)
        If UBound(Tokens) >= 2 Then DE3055 = Tokens(2)
    End Sub

#End Region


#Region " SEGMENTO GID "
    ''' <summary>
    ''' Written unconditionally, like GDS.
    ''' </summary>
    Public Sub SegmentGIDWrite(ByRef DE1496 As String, ByRef DE7224 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7224_1 As String, ByRef DE7065_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7064_1 As String, ByRef DE7224_2 As String, ByRef DE7065_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7064_2 As String)
        Dim Segmento As String
        ' DE1496 and the three DE7224 values go in as they are, without TratarTexto. The three
        ' DEComp groups share one five-value layout and differ only in the _1 and _2 suffixes.
        Segmento = "GID+" & DESimp(DE1496) & DEComp(DE7224, TratarTexto(DE7065, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7064, 35), "", "", "", "", "") & DEComp(DE7224_1, TratarTexto(DE7065_1, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7064_1, 35), "", "", "", "", "") & DEComp(DE7224_2, TratarTexto(DE7065_2, 17), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE7064_2, 35), "", "", "", "", "") & "'"
        EscribeSegmento(Segmento)
    End Sub

    ''' <summary>
    ''' Sixteen tokens map positionally: index 0 is DE1496, then tokens 1 to 5, 6 to 10 and 11 to 15
    ''' each fill one DE7224, DE7065, DE1131, DE3055, DE7064 set in that order.
    ''' </summary>
    Public Sub SegmentGIDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1496 As String, ByRef DE7224 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7224_1 As String, ByRef DE7065_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7064_1 As String, ByRef DE7224_2 As String, ByRef DE7065_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7064_2 As String)
        Dim Tokens As Object
        Dim DElement As String
        DElement = Right(Segment, Len(Segment) - 4)
        Tokens = Split(DElement, Delimiter)
        If UBound(Tokens) >= 0 Then DE1496 = Tokens(0)
        If UBound(Tokens) >= 1 Then DE7224 = Tokens(1)
        If UBound(Tokens) >= 2 Then DE7065 = Tokens(2)
        If UBound(Tokens) >= 3 Then DE1131 = Tokens(3)
        If UBound(Tokens) >= 4 Then DE3055 = Tokens(4)
        If UBound(Tokens) >= 5 Then DE7064 = Tokens(5)
        If UBound(Tokens) >= 6 Then DE7224_1 = Tokens(6)
        If UBound(Tokens) >= 7 Then DE7065_1 = Tokens(7)
        If UBound(Tokens) >= 8 Then DE1131_1 = Tokens(8)
        If UBound(Tokens) >= 9 Then DE3055_1 = Tokens(9)
        If UBound(Tokens) >= 10 Then DE7064_1 = Tokens(10)
        If UBound(Tokens) >= 11 Then DE7224_2 = Tokens(11)
        If UBound(Tokens) >= 12 Then DE7065_2 = Tokens(12)
        If UBound(Tokens) >= 13 Then DE1131_2 = Tokens(13)
        If UBound(Tokens) >= 14 Then DE3055_2 = Tokens(14)
        If UBound(Tokens) >= 15 Then DE7064_2 = Tokens(15)
    End Sub
#End Region

#End Region

End Class
