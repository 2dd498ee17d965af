' Builds and parses the GIN, GIR and GIS segments, each as a Write/Read pair for one segment type.
' Write methods first check that the leading required values are non-empty. They then join the
' tag, the fields passed through TratarTexto, DESimp and DEComp, and a closing apostrophe, and
' hand the text to EscribeSegmento. Read methods drop the four-character tag from one segment
' string, split the rest on the caller's delimiter and copy the elements by flat position into the
' ByRef outputs.
Imports System.Runtime.InteropServices
Partial Public Class clsEANCOMSegmentsD96AS3

#Region "Grupo GIN"

    ''' <summary>
    ''' Only DE7405 and DE7402 are checked. The other nine values may be empty and are still passed
    ''' to DEComp in pairs, with a size of 3 for DE7405 and 35 for each DE7402 value.
    ''' </summary>
    Public Sub SegmentGINWrite(ByRef DE7405 As String, ByRef DE7402 As String, ByRef DE7402_1 As String, ByRef DE7402_2 As String, ByRef DE7402_3 As String, _
                                ByRef DE7402_4 As String, ByRef DE7402_5 As String, ByRef DE7402_6 As String, ByRef DE7402_7 As String, ByRef DE7402_8 As String, ByRef DE7402_9 As String)
        Dim Segment As String

        ' A Nothing argument compares equal to "" in Visual Basic, so it also stops the segment
        ' from being written.
        If Not (DE7405 = "") And Not (DE7402 = "") Then
            'Montar Segmento
            Segment = "GIN+" & _
                      DESimp(TratarTexto(DE7405, 3)) & _
                      DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7402_1, 35)) & _
                      DEComp(TratarTexto(DE7402_2, 35), TratarTexto(DE7402_3, 35)) & _
                      DEComp(TratarTexto(DE7402_4, 35), TratarTexto(DE7402_5, 35)) & _
                      DEComp(TratarTexto(DE7402_6, 35), TratarTexto(DE7402_7, 35)) & _
                      DEComp(TratarTexto(DE7402_8, 35), TratarTexto(DE7402_9, 35)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub
    ''' <summary>
    ''' Segment must start with its four-character tag; with fewer than four characters,
    ''' Len(Segment) - 4 is negative and Right raises an error. One Delimiter splits every position,
    ''' so composites are mapped by flat index: with "+", "GIN+BJ+A:B" gives DE7405 = "BJ" and
    ''' DE7402 = "A:B".
    ''' </summary>
    Public Sub SegmentGINRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7405 As String, ByRef DE7402 As String, ByRef DE7402_1 As String, ByRef DE7402_2 As String, ByRef DE7402_3 As String, _
                                ByRef DE7402_4 As String, ByRef DE7402_5 As String, ByRef DE7402_6 As String, ByRef DE7402_7 As String, ByRef DE7402_8 As String, ByRef DE7402_9 As String)
        Dim Elements

        'Eliminamos el tag
        Elements = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' An output is assigned only when its index exists, so outputs past the last element keep
        ' the caller's values. Text after the last delimiter, including an apostrophe the caller
        ' left on, goes into the last assigned field.
        If UBound(Elements) >= 0 Then DE7405 = Elements(0)
        If UBound(Elements) >= 1 Then DE7402 = Elements(1)
        If UBound(Elements) >= 2 Then DE7402_1 = Elements(2)
        If UBound(Elements) >= 3 Then DE7402_2 = Elements(3)
        If UBound(Elements) >= 4 Then DE7402_3 = Elements(4)
        If UBound(Elements) >= 5 Then DE7402_4 = Elements(5)
        If UBound(Elements) >= 6 Then DE7402_5 = Elements(6)
        If UBound(Elements) >= 7 Then DE7402_6 = Elements(7)
        If UBound(Elements) >= 8 Then DE7402_7 = Elements(8)
        If UBound(Elements) >= 9 Then DE7402_8 = Elements(9)
        If UBound(Elements) >= 10 Then DE7402_9 = Elements(10)

    End Sub


#End Region


#Region "Grupo GIR"

    Public Sub SegmentGIRWrite(ByRef DE7297 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE7402_1 As String, ByRef DE7405_1 As String, _
                            ByRef DE4405_1 As String, ByRef DE7402_2 As String, ByRef DE7405_2 As String, ByRef DE4405_2 As String, ByRef DE7402_3 As String, ByRef DE7405_3 As String, _
                            ByRef DE4405_3 As String, ByRef DE7402_4 As String, ByRef DE7405_4 As String, ByRef DE4405_4 As String)

        Dim Segment As String

        ' Requires DE7297 and the first DE7402. Each of the five composites groups one DE7402
        ' (size 35) with its DE7405 and DE4405 (size 3).
        If Not (DE7297 = "") And Not (DE7402 = "") Then

            'Montar Segmento
            Segment = "GIR+" & _
                      DESimp(TratarTexto(DE7297, 3)) & _
                      DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7405, 3), TratarTexto(DE4405, 3)) & _
                      DEComp(TratarTexto(DE7402_1, 35), TratarTexto(DE7405_1, 3), TratarTexto(DE4405_1, 3)) & _
                      DEComp(TratarTexto(DE7402_2, 35), TratarTexto(DE7405_2, 3), TratarTexto(DE4405_2, 3)) & _
                      DEComp(TratarTexto(DE7402_3, 35), TratarTexto(DE7405_3, 3), TratarTexto(DE4405_3, 3)) & _
                      DEComp(TratarTexto(DE7402_4, 35), TratarTexto(DE7405_4, 3), TratarTexto(DE4405_4, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub
    Public Sub SegmentGIRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7297 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE4405 As String, ByRef DE7402_1 As String, ByRef DE7405_1 As String, _
                            ByRef DE4405_1 As String, ByRef DE7402_2 As String, ByRef DE7405_2 As String, ByRef DE4405_2 As String, ByRef DE7402_3 As String, ByRef DE7405_3 As String, _
                            ByRef DE4405_3 As String, ByRef DE7402_4 As String, ByRef DE7405_4 As String, ByRef DE4405_4 As String)

        Dim Elements

        'Eliminamos el tag
        Elements = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' After index 0, elements come in triples: group k (0 to 4) reads indices 3k+1, 3k+2 and
        ' 3k+3, so the group with suffix _3 uses 10, 11 and 12.
        If UBound(Elements) >= 0 Then DE7297 = Elements(0)
        If UBound(Elements) >= 1 Then DE7402 = Elements(1)
        If UBound(Elements) >= 2 Then DE7405 = Elements(2)
        If UBound(Elements) >= 3 Then DE4405 = Elements(3)
        If UBound(Elements) >= 4 Then DE7402_1 = Elements(4)
        If UBound(Elements) >= 5 Then DE7405_1 = Elements(5)
        If UBound(Elements) >= 6 Then DE4405_1 = Elements(6)
        If UBound(Elements) >= 7 Then DE7402_2 = Elements(7)
        If UBound(Elements) >= 8 Then DE7405_2 = Elements(8)
        If UBound(Elements) >= 9 Then DE4405_2 = Elements(9)
        If UBound(Elements) >= 10 Then DE7402_3 = Elements(10)
        If UBound(Elements) >= 11 Then DE7405_3 = Elements(11)
        If UBound(Elements) >= 12 Then DE4405_3 = Elements(12)
        If UBound(Elements) >= 13 Then DE7402_4 = Elements(13)
        If UBound(Elements) >= 14 Then DE7405_4 = Elements(14)
        If UBound(Elements) >= 15 Then DE4405_4 = Elements(15)

    End Sub

#End Region

#Region "Grupo GIS"
    Public Sub SegmentGISWrite(ByRef DE7365 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7187 As String)
        Dim Segment As String

        ' Only DE7365 is required. The segment has a single composite and no leading simple
        ' element; DE7187 gets a size of 17 and the other three values get 3.
        If Not (DE7365 = "") Then

            'Montar Segmento
            Segment = "GIS+" & _
                      DEComp(TratarTexto(DE7365, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7187, 17)) & "'"
            EscribeSegmento(Segment)

        End If

    End Sub
    Public Sub SegmentGISRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7365 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7187 As String)
        Dim Elements

        'Eliminamos el tag
        Elements = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' Example: "GIS+37" splits into one element, so DE7365 becomes "37" and the other three
        ' outputs stay unchanged.
        If UBound(Elements) >= 0 Then DE7365 = Elements(0)
        If UBound(Elements) >= 1 Then DE1131 = Elements(1)
        If UBound(Elements) >= 2 Then DE3055 = Elements(2)
        If UBound(Elements) >= 3 Then DE7187 = Elements(3)

    End Sub
#End Region

End Class
