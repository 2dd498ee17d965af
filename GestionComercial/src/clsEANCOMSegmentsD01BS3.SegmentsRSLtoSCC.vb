' Builds and parses four EANCOM segments (RSL, RTE, SAL, SCC) as delimited text. Each Write method
' limits its values with TratarTexto to a maximum length. It wraps single values with DESimp and
' grouped ones with DEComp, joins them with "+" after the three-letter tag, ends the line with an
' apostrophe and passes it to EscribeSegmento. Each Read method does the reverse by position,
' filling its ByRef arguments from the split text. Write and Read share no state.
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' The first value is required. The two six-part groups and the four-part group each go to
    ''' DEComp, padded with empty strings to ten slots.
    ''' </summary>
    Public Sub SegmentRSLWrite(ByRef DE6087 As String, ByRef DE6077 As String, ByRef DE6314 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE6154 As String, ByRef DE6314_1 As String, ByRef DE6321_1 As String, ByRef DE6155_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE6154_1 As String, ByRef DE6417 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE6416 As String, ByRef DE6079 As String)

        ' Without DE6087 nothing is written, and every other value is ignored even if it is
        ' filled.
        If (DE6087 = "") Then
            'Nada que enviar
            Exit Sub
        End If

        Dim Segment As String = "RSL+" & Me.DESimp(TratarTexto(DE6087, 3)) & "+" & Me.DESimp(TratarTexto(DE6077, 3)) & "+" & Me.DEComp(TratarTexto(DE6314, 18), TratarTexto(DE6321, 3), TratarTexto(DE6155, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE6154, 70), "", "", "", "") & "+" & Me.DEComp(TratarTexto(DE6314_1, 18), TratarTexto(DE6321_1, 3), TratarTexto(DE6155_1, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE6154_1, 70), "", "", "", "") & "+" & Me.DEComp(TratarTexto(DE6417, 8), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE6416, 35), "", "", "", "", "", "") & "+" & Me.DESimp(TratarTexto(DE6079, 3)) & "'"


        ' EscribeSegmento receives the finished line, terminating apostrophe included.
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' The nineteen outputs map to consecutive split positions. Positions 0 and 1 are the single
    ''' elements, 2–7 and 8–13 the two six-part groups, 14–17 the four-part group, and 18 the last
    ''' element. This mapping lines up only when Delimiter separates group components as well as
    ''' elements.
    ''' </summary>
    Public Sub SegmentRSLRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6087 As String, ByRef DE6077 As String, ByRef DE6314 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE6154 As String, ByRef DE6314_1 As String, ByRef DE6321_1 As String, ByRef DE6155_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE6154_1 As String, ByRef DE6417 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE6416 As String, ByRef DE6079 As String)

        ' Drops the first four characters, which are the tag and its separator. A Segment shorter
        ' than four characters makes Right fail on a negative length.
        Dim Data As String = Right(Segment, Len(Segment) - 4)

        Dim Vec() As String
        Vec = Split(Data, Delimiter)


        ' Each guard leaves outputs beyond the last split position at whatever value the caller
        ' passed in. An empty Data gives a one-element array, so only DE6087 is set, and it is set
        ' to "".
        If UBound(Vec) >= 0 Then
            DE6087 = Vec(0)
        End If
        If UBound(Vec) >= 1 Then
            DE6077 = Vec(1)
        End If
        If UBound(Vec) >= 2 Then
            DE6314 = Vec(2)
        End If
        If UBound(Vec) >= 3 Then
            DE6321 = Vec(3)
        End If
        If UBound(Vec) >= 4 Then
            DE6155 = Vec(4)
        End If
        If UBound(Vec) >= 5 Then
            DE1131 = Vec(5)
        End If
        If UBound(Vec) >= 6 Then
            DE3055 = Vec(6)
        End If
        If UBound(Vec) >= 7 Then
            DE6154 = Vec(7)
        End If
        If UBound(Vec) >= 8 Then
            DE6314_1 = Vec(8)
        End If
        If UBound(Vec) >= 9 Then
            DE6321_1 = Vec(9)
        End If
        If UBound(Vec) >= 10 Then
            DE6155_1 = Vec(10)
        End If
        If UBound(Vec) >= 11 Then
            DE1131_1 = Vec(11)
        End If
        If UBound(Vec) >= 12 Then
            DE3055_1 = Vec(12)
        End If
        If UBound(Vec) >= 13 Then
            DE6154_1 = Vec(13)
        End If
        If UBound(Vec) >= 14 Then
            DE6417 = Vec(14)
        End If
        If UBound(Vec) >= 15 Then
            DE1131_2 = Vec(15)
        End If
        If UBound(Vec) >= 16 Then
            DE3055_2 = Vec(16)
        End If
        If UBound(Vec) >= 17 Then
            DE6416 = Vec(17)
        End If
        If UBound(Vec) >= 18 Then
            DE6079 = Vec(18)
        End If


    End Sub

    Public Sub SegmentRTEWrite(ByRef DE5419 As String, ByRef DE5420 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE4405 As String)

        ' Both of the first two components of the group are required, otherwise nothing is
        ' written.
        If (DE5419 = "") Or (DE5420 = "") Then
            'Nada que enviar
            Exit Sub
        End If

        ' DE5420 and DE5284 go to DEComp without TratarTexto, so their length is not limited here.
        Dim Segment As String = "RTE+" & Me.DEComp(TratarTexto(DE5419, 3), DE5420, DE5284, TratarTexto(DE6411, 3), "", "", "", "", "", "") & "+" & Me.DESimp(TratarTexto(DE4405, 3)) & "'"


        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Uses the same positional scheme as SegmentRSLRead: positions 0–3 are the group's components
    ''' and position 4 is DE4405.
    ''' </summary>
    Public Sub SegmentRTERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5419 As String, ByRef DE5420 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE4405 As String)

        Dim Data As String = Right(Segment, Len(Segment) - 4)

        Dim Vec() As String
        Vec = Split(Data, Delimiter)


        If UBound(Vec) >= 0 Then
            DE5419 = Vec(0)
        End If
        If UBound(Vec) >= 1 Then
            DE5420 = Vec(1)
        End If
        If UBound(Vec) >= 2 Then
            DE5284 = Vec(2)
        End If
        If UBound(Vec) >= 3 Then
            DE6411 = Vec(3)
        End If
        If UBound(Vec) >= 4 Then
            DE4405 = Vec(4)
        End If


    End Sub

    Public Sub SegmentSALWrite(ByRef DE5315 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5314 As String, ByRef DE5314_1 As String)

        ' There is no emptiness check, so a SAL segment is written on every call, even when all
        ' values are empty.
        Dim Segment As String = "SAL+" & Me.DEComp(TratarTexto(DE5315, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE5314, 35), TratarTexto(DE5314_1, 35), "", "", "", "", "") & "'"


        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Positions 0–4 fill the five components of the single group in order.
    ''' </summary>
    Public Sub SegmentSALRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5315 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5314 As String, ByRef DE5314_1 As String)

        Dim Data As String = Right(Segment, Len(Segment) - 4)

        Dim Vec() As String
        Vec = Split(Data, Delimiter)


        If UBound(Vec) >= 0 Then
            DE5315 = Vec(0)
        End If
        If UBound(Vec) >= 1 Then
            DE1131 = Vec(1)
        End If
        If UBound(Vec) >= 2 Then
            DE3055 = Vec(2)
        End If
        If UBound(Vec) >= 3 Then
            DE5314 = Vec(3)
        End If
        If UBound(Vec) >= 4 Then
            DE5314_1 = Vec(4)
        End If


    End Sub

    Public Sub SegmentSCCWrite(ByRef DE4017 As String, ByRef DE4493 As String, ByRef DE2013 As String, ByRef DE2015 As String, ByRef DE2017 As String)

        ' Only DE4017 is required; DE4493 and the group may be empty.
        If (DE4017 = "") Then
            'Nada que enviar
            Exit Sub
        End If

        ' Two single elements are followed by one three-part group, each part limited to three
        ' characters.
        Dim Segment As String = "SCC+" & Me.DESimp(TratarTexto(DE4017, 3)) & "+" & Me.DESimp(TratarTexto(DE4493, 3)) & "+" & Me.DEComp(TratarTexto(DE2013, 3), TratarTexto(DE2015, 3), TratarTexto(DE2017, 3), "", "", "", "", "", "", "") & "'"


        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Example with Delimiter "+": Segment "SCC+1++X" gives Data "1++X" and Vec {"1","","X"}. So
    ''' DE4017 = "1", DE4493 = "" and DE2013 = "X", while DE2015 and DE2017 keep their incoming
    ''' values.
    ''' </summary>
    Public Sub SegmentSCCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4017 As String, ByRef DE4493 As String, ByRef DE2013 As String, ByRef DE2015 As String, ByRef DE2017 As String)

        Dim Data As String = Right(Segment, Len(Segment) - 4)

        Dim Vec() As String
        Vec = Split(Data, Delimiter)


        If UBound(Vec) >= 0 Then
            DE4017 = Vec(0)
        End If
        If UBound(Vec) >= 1 Then
            DE4493 = Vec(1)
        End If
        If UBound(Vec) >= 2 Then
            DE2013 = Vec(2)
        End If
        If UBound(Vec) >= 3 Then
            DE2015 = Vec(3)
        End If
        If UBound(Vec) >= 4 Then
            DE2017 = Vec(4)
        End If


    End Sub

End Class
