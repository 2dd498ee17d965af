' Builds and parses a family of segments as delimited text, each headed by a three-letter tag plus
' a separator and closed by an apostrophe. Each Write method assembles the string from
' TratarTexto, DESimp and DEComp and hands it to EscribeSegmento, but only when its first data
' element is non-empty. Each Read method strips the first four characters, splits the rest on a
' caller-supplied delimiter and assigns the pieces by position into ByRef variables.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class clsEANCOMSegmentsD01BS3

#Region "Segmentos generados"

    ''' <summary>
    ''' Emits nothing when DE9430 is empty, so callers can pass blank fields and skip the segment.
    ''' The output is "FNS+", two composites, two simple elements, then "'"; unused composite slots
    ''' are padded with "".
    ''' </summary>
    Sub SegmentFNSWrite(ByRef DE9430 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)

        If DE9430 <> "" Then
            Dim Segment As String
            ' Element order here fixes the positions that SegmentFNSRead reads back, so reordering
            ' arguments shifts every later value.
            Segment = "FNS+" & DEComp(TratarTexto(DE9430, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") _
                            & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                            & DESimp(TratarTexto(DE4405, 3)) _
                            & DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    ''' <summary>
    ''' Segment must have at least four characters, because Right raises an error when given a
    ''' negative length.
    ''' </summary>
    Sub SegmentFNSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9430 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        ' Drops the tag and the separator that follows it, so index 0 is the first data element.
        Dim SegmentCortado As String = Right(Segment, Len(Segment) - 4)
        ' Split returns a String array, but holding it in Object makes DEValues(i) late-bound,
        ' which relies on Option Strict Off above.
        Dim DEValues As Object = Split(SegmentCortado, Delimiter)

        ' Each guard assigns only pieces that exist, so a short segment leaves the remaining ByRef
        ' variables with whatever the caller passed in. Any terminator still on the input stays
        ' attached to the last piece.
        If UBound(DEValues, 1) >= 0 Then DE9430 = DEValues(0)
        If UBound(DEValues, 1) >= 1 Then DE7405 = DEValues(1)
        If UBound(DEValues, 1) >= 2 Then DE3039 = DEValues(2)
        If UBound(DEValues, 1) >= 3 Then DE1131 = DEValues(3)
        If UBound(DEValues, 1) >= 4 Then DE3055 = DEValues(4)
        If UBound(DEValues, 1) >= 5 Then DE4405 = DEValues(5)
        If UBound(DEValues, 1) >= 6 Then DE4513 = DEValues(6)

    End Sub

    ''' <summary>
    ''' Same layout as SegmentFNSWrite, with the "FNT+" tag and DE9432 as the gating first element.
    ''' </summary>
    Sub SegmentFNTWrite(ByRef DE9432 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)

        If DE9432 <> "" Then
            Dim Segment As String
            Segment = "FNT+" & DEComp(TratarTexto(DE9432, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") _
                            & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                            & DESimp(TratarTexto(DE4405, 3)) _
                            & DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors SegmentFNSRead, with DE9432 receiving the first piece.
    ''' </summary>
    Sub SegmentFNTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9432 As String, ByRef DE7405 As String, ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4405 As String, ByRef DE4513 As String)
        Dim SegmentCortado As String = Right(Segment, Len(Segment) - 4)
        Dim DEValues As Object = Split(SegmentCortado, Delimiter)

        If UBound(DEValues, 1) >= 0 Then DE9432 = DEValues(0)
        If UBound(DEValues, 1) >= 1 Then DE7405 = DEValues(1)
        If UBound(DEValues, 1) >= 2 Then DE3039 = DEValues(2)
        If UBound(DEValues, 1) >= 3 Then DE1131 = DEValues(3)
        If UBound(DEValues, 1) >= 4 Then DE3055 = DEValues(4)
        If UBound(DEValues, 1) >= 5 Then DE4405 = DEValues(5)
        If UBound(DEValues, 1) >= 6 Then DE4513 = DEValues(6)

    End Sub

    ''' <summary>
    ''' Writes four simple elements and then one composite last; an empty DE9501 suppresses the
    ''' whole segment.
    ''' </summary>
    Sub SegmentFORWrite(ByRef DE9501 As String, ByRef DE7402 As String, ByRef DE9502 As String, ByRef DE4440 As String, ByRef DE9505 As String, ByRef DE1131 As String, ByRef DE3055 As String)

        If DE9501 <> "" Then
            Dim Segment As String
            Segment = "FOR+" & DESimp(TratarTexto(DE9501, 3)) _
                            & DESimp(TratarTexto(DE7402, 35)) _
                            & DESimp(TratarTexto(DE9502, 35)) _
                            & DESimp(TratarTexto(DE4440, 512)) _
                            & DEComp(TratarTexto(DE9505, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    ''' <summary>
    ''' Maps pieces 0–6 in the order the writer emits them.
    ''' </summary>
    Sub SegmentFORRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9501 As String, ByRef DE7402 As String, ByRef DE9502 As String, ByRef DE4440 As String, ByRef DE9505 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim SegmentCortado As String = Right(Segment, Len(Segment) - 4)
        Dim DEValues As Object = Split(SegmentCortado, Delimiter)

        If UBound(DEValues, 1) >= 0 Then DE9501 = DEValues(0)
        If UBound(DEValues, 1) >= 1 Then DE7402 = DEValues(1)
        If UBound(DEValues, 1) >= 2 Then DE9502 = DEValues(2)
        If UBound(DEValues, 1) >= 3 Then DE4440 = DEValues(3)
        If UBound(DEValues, 1) >= 4 Then DE9505 = DEValues(4)
        If UBound(DEValues, 1) >= 5 Then DE1131 = DEValues(5)
        If UBound(DEValues, 1) >= 6 Then DE3055 = DEValues(6)

    End Sub

    ''' <summary>
    ''' All five elements are simple, so each value is its own position, gated on DE9507.
    ''' </summary>
    Sub SegmentFSQWrite(ByRef DE9507 As String, ByRef DE9509 As String, ByRef DE1050 As String, ByRef DE9510 As String, ByRef DE4440 As String)

        If DE9507 <> "" Then
            Dim Segment As String
            Segment = "FSQ+" & DESimp(TratarTexto(DE9507, 3)) _
                            & DESimp(TratarTexto(DE9509, 17)) _
                            & DESimp(TratarTexto(DE1050, 10)) _
                            & DESimp(TratarTexto(DE9510, 35)) _
                            & DESimp(TratarTexto(DE4440, 512)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    ''' <summary>
    ''' For example, Segment "FSQ+1+2+3" with Delimiter "+" leaves "1+2+3", which gives three pieces
    ''' (UBound 2). DE9507, DE9509 and DE1050 get "1", "2" and "3", while DE9510 and DE4440 keep
    ''' their incoming values.
    ''' </summary>
    Sub SegmentFSQRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9507 As String, ByRef DE9509 As String, ByRef DE1050 As String, ByRef DE9510 As String, ByRef DE4440 As String)
        Dim SegmentCortado As String = Right(Segment, Len(Segment) - 4)
        Dim DEValues As Object = Split(SegmentCortado, Delimiter)

        If UBound(DEValues, 1) >= 0 Then DE9507 = DEValues(0)
        If UBound(DEValues, 1) >= 1 Then DE9509 = DEValues(1)
        If UBound(DEValues, 1) >= 2 Then DE1050 = DEValues(2)
        If UBound(DEValues, 1) >= 3 Then DE9510 = DEValues(3)
        If UBound(DEValues, 1) >= 4 Then DE4440 = DEValues(4)

    End Sub

    ''' <summary>
    ''' Writes two simple elements, then two composites, then two simple elements. The second
    ''' composite carries DE4440 and its four continuation values as five components of one element.
    ''' </summary>
    Sub SegmentFTXWrite(ByRef DE4451 As String, ByRef DE4453 As String, ByRef DE4441 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4440 As String, ByRef DE4440_1 As String, ByRef DE4440_2 As String, ByRef DE4440_3 As String, ByRef DE4440_4 As String, ByRef DE3453 As String, ByRef DE4447 As String)

        ' DE4451 gates output; the other fields may be empty and still appear as positions in the
        ' segment.
        If DE4451 <> "" Then
            Dim Segment As String
            Segment = "FTX+" & DESimp(TratarTexto(DE4451, 3)) _
                            & DESimp(TratarTexto(DE4453, 3)) _
                            & DEComp(TratarTexto(DE4441, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                            & DEComp(TratarTexto(DE4440, 512), TratarTexto(DE4440_1, 512), TratarTexto(DE4440_2, 512), TratarTexto(DE4440_3, 512), TratarTexto(DE4440_4, 512), "", "", "", "", "") _
                            & DESimp(TratarTexto(DE3453, 3)) _
                            & DESimp(TratarTexto(DE4447, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

#End Region


End Class
