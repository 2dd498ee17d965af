' Builds and parses EANCOM segments that start with a three-letter tag. Each writer runs its
' values through TratarTexto with a length cap for each element, joins them with DESimp and DEComp
' after the tag and "+", adds the "'" terminator and passes the text to EscribeSegmento. Each
' reader drops the first four characters of the segment, splits the rest on the delimiter the
' caller passes, and copies the pieces by position into its ByRef outputs. Apart from those class
' members, the methods keep no state of their own.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' An output is assigned only when its position exists, so a short segment leaves the remaining
    ''' ByRef arguments holding whatever the caller passed in. For example, "EQA+RG+ABC" with
    ''' delimiter "+" sets DE8053 to "RG" and DE8260 to "ABC", and leaves DE1131, DE3055 and DE3207
    ''' as they were.
    ''' </summary>
    Public Sub SegmentEQARead(ByRef Segment As String, ByRef Delimiter As String, _
                              ByRef DE8053 As String, ByRef DE8260 As String, _
                              ByRef DE1131 As String, ByRef DE3055 As String, _
                              ByRef DE3207 As String)
        Dim linea As String
        Dim Datos() As String


        ' Removing four characters drops the three-letter tag and the separator after it. For
        ' "EQA+RG+ABC", Len is 10, so Right keeps the last 6 characters, "RG+ABC".
        linea = Right(Segment, Len(Segment) - 4)
        Datos = Split(linea, Delimiter)
        ' Each UBound check guards its index, because Split returns only as many pieces as the
        ' text holds. Pieces beyond index 4 are ignored.
        If UBound(Datos) >= 0 Then DE8053 = Datos(0)
        If UBound(Datos) >= 1 Then DE8260 = Datos(1)
        If UBound(Datos) >= 2 Then DE1131 = Datos(2)
        If UBound(Datos) >= 3 Then DE3055 = Datos(3)
        If UBound(Datos) >= 4 Then DE3207 = Datos(4)
    End Sub

    ''' <summary>
    ''' Writes one EQD segment from twelve values: one simple element, two four-part composites and
    ''' three more simple elements.
    ''' </summary>
    Public Sub SegmentEQDWrite(ByRef DE8053 As String, ByRef DE8260 As String, _
                              ByRef DE1131 As String, ByRef DE3055 As String, _
                              ByRef DE3207 As String, ByRef DE8155 As String, _
                              ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
                              ByRef DE8154 As String, ByRef DE8077 As String, _
                              ByRef DE8249 As String, ByRef DE8169 As String)

        Dim DESegment As String

        ' The whole EQD segment is skipped when DE8053 is empty, so nothing is written even if the
        ' other elements carry values.
        If DE8053 <> "" Then
            ' Each number is the length limit of its element. Composites go through DEComp and
            ' simple elements through DESimp, each of which ends in its "+", and "'" closes it.
            DESegment = "EQD" & "+" _
                    & Me.DESimp(Me.TratarTexto(DE8053, 3)) _
                    & Me.DEComp(Me.TratarTexto(DE8260, 17), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3), Me.TratarTexto(DE3207, 3)) _
                    & Me.DEComp(Me.TratarTexto(DE8155, 10), Me.TratarTexto(DE1131_1, 17), Me.TratarTexto(DE3055_1, 3), Me.TratarTexto(DE8154, 35)) _
                    & Me.DESimp(Me.TratarTexto(DE8077, 3)) _
                    & Me.DESimp(Me.TratarTexto(DE8249, 3)) _
                    & Me.DESimp(Me.TratarTexto(DE8169, 3)) _
                    & "'"
            Call EscribeSegmento(DESegment)
        End If


    End Sub

    ''' <summary>
    ''' Reads the twelve values in the writer's element order as flat positions. Indexes 1 to 4 and
    ''' 5 to 8 are the parts the writer packs into its two composites, and they land in separate
    ''' outputs only when the delimiter also splits the components apart.
    ''' </summary>
    Public Sub SegmentEQDRead(ByRef Segment As String, ByRef Delimiter As String, _
                              ByRef DE8053 As String, ByRef DE8260 As String, _
                              ByRef DE1131 As String, ByRef DE3055 As String, _
                              ByRef DE3207 As String, ByRef DE8155 As String, _
                              ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
                              ByRef DE8154 As String, ByRef DE8077 As String, _
                              ByRef DE8249 As String, ByRef DE8169 As String)
        Dim linea As String
        Dim Datos() As String

        ' Only the front is trimmed here, so any trailing "'" the caller leaves on the segment
        ' ends up inside the last piece.
        linea = Right(Segment, Len(Segment) - 4)
        Datos = Split(linea, Delimiter)
        If UBound(Datos) >= 0 Then DE8053 = Datos(0)
        If UBound(Datos) >= 1 Then DE8260 = Datos(1)
        If UBound(Datos) >= 2 Then DE1131 = Datos(2)
        If UBound(Datos) >= 3 Then DE3055 = Datos(3)
        If UBound(Datos) >= 4 Then DE3207 = Datos(4)
        ' A missing trailing position leaves its output unchanged, as in SegmentEQARead.
        If UBound(Datos) >= 5 Then
            DE8155 = Datos(5)
        End If
        If UBound(Datos) >= 6 Then
            DE1131_1 = Datos(6)
        End If
        If UBound(Datos) >= 7 Then
            DE3055_1 = Datos(7)
        End If
        If UBound(Datos) >= 8 Then
            DE8154 = Datos(8)
        End If
        If UBound(Datos) >= 9 Then
            DE8077 = Datos(9)
        End If
        If UBound(Datos) >= 10 Then
            DE8249 = Datos(10)
        End If
        If UBound(Datos) >= 11 Then
            DE8169 = Datos(11)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the EQD and ERC writers, this writes EQN with no check, so empty inputs still produce
    ''' a segment.
    ''' </summary>
    Public Sub SegmentEQNWrite(ByRef DE6350 As String, ByRef DE6353 As String)
        Dim DESegment As String

        ' DE6350 goes into the composite without a TratarTexto length cap, and only DE6353 is
        ' limited, to 3.
        DESegment = "EQN" & "+" _
                  & Me.DEComp(DE6350, Me.TratarTexto(DE6353, 3)) _
                  & "'"
        Call EscribeSegmento(DESegment)
    End Sub
    ''' <summary>
    ''' Index 0 goes to DE6350 and index 1 to DE6353, and anything after that is ignored.
    ''' </summary>
    Public Sub SegmentEQNRead(ByRef Segment As String, ByRef Delimiter As String, _
                             ByRef DE6350 As String, ByRef DE6353 As String)
        Dim linea As String
        Dim Datos() As String


        linea = Right(Segment, Len(Segment) - 4)
        Datos = Split(linea, Delimiter)
        If UBound(Datos) >= 0 Then DE6350 = Datos(0)
        If UBound(Datos) >= 1 Then DE6353 = Datos(1)


    End Sub

    Public Sub SegmentERCWrite(ByRef DE9321 As String, ByRef DE1131 As String, _
                                  ByRef DE3055 As String)
        Dim DESegment As String

        ' No ERC segment is written when DE9321 is empty.
        If DE9321 <> "" Then
            DESegment = "ERC" & "+" _
                      & Me.DEComp(Me.TratarTexto(DE9321, 8), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3)) _
                      & "'"
            Call EscribeSegmento(DESegment)
        End If
    End Sub

    ''' <summary>
    ''' Indexes 0 to 2 map to the three values that SegmentERCWrite packs into its single composite,
    ''' in the same order.
    ''' </summary>
    Public Sub SegmentERCRead(ByRef Segment As String, ByRef Delimiter As String, _
                              ByRef DE9321 As String, ByRef DE1131 As String, _
                              ByRef DE3055 As String)
        Dim linea As String
        Dim Datos() As String


        linea = Right(Segment, Len(Segment) - 4)
        Datos = Split(linea, Delimiter)
        If UBound(Datos) >= 0 Then DE9321 = Datos(0)
        If UBound(Datos) >= 1 Then DE1131 = Datos(1)
        If UBound(Datos) >= 2 Then DE3055 = Datos(2)


    End Sub

    Public Sub SegmentERPWrite(ByRef DE1049 As String, ByRef DE1052 As String, _
                               ByRef DE1054 As String, ByRef DE9166 As String, _
                               ByRef DE1050 As String, ByRef DE1159 As String)
        Dim DESegment As String

        ' The first composite gets an explicit empty fourth component after DE1054, and DE1054
        ' itself is passed without a length cap.
        DESegment = "ERP" & "+" _
                  & Me.DEComp(Me.TratarTexto(DE1049, 3), Me.TratarTexto(DE1052, 35), DE1054, "") _
                  & Me.DEComp(Me.TratarTexto(DE9166, 3), Me.TratarTexto(DE1050, 10), Me.TratarTexto(DE1159, 3)) _
                  & "'"
        Call EscribeSegmento(DESegment)
    End Sub

    ''' <summary>
    ''' Indexes 0 to 5 go to DE1049 through DE1159 in parameter order, and their content is not
    ''' checked further.
    ''' </summary>
    Public Sub SegmentERPRead(ByRef Segment As String, ByRef Delimiter As String, _
                               ByRef DE1049 As String, ByRef DE1052 As String, _
                               ByRef DE1054 As String, ByRef DE9166 As String, _
                               ByRef DE1050 As String, ByRef DE1159 As String)
        Dim linea As String
        Dim Datos() As String


        linea = Right(Segment, Len(Segment) - 4)
        Datos = Split(linea, Delimiter)
        If UBound(Datos) >= 0 Then DE1049 = Datos(0)
        If UBound(Datos) >= 1 Then DE1052 = Datos(1)
        If UBound(Datos) >= 2 Then DE1054 = Datos(2)
        If UBound(Datos) >= 3 Then DE9166 = Datos(3)
        If UBound(Datos) >= 4 Then DE1050 = Datos(4)
        If UBound(Datos) >= 5 Then DE1159 = Datos(5)


    End Sub

    ''' <summary>
    ''' Writes one EVE segment with no check: a simple element, three four-part composites whose
    ''' last components are capped at 70, 70 and 256 characters, and a closing simple element.
    ''' </summary>
    Public Sub SegmentEVEWrite(ByRef DE9635 As String, ByRef DE9637 As String, _
                                 ByRef DE1131 As String, ByRef DE3055 As String, _
                                 ByRef DE9636 As String, ByRef DE9171 As String, _
                                 ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
                                 ByRef DE9170 As String, ByRef DE9173 As String, _
                                 ByRef DE1131_2 As String, ByRef DE3055_2 As String, _
                                 ByRef DE9172 As String, ByRef DE1229 As String)

        Dim DESegment As String

        DESegment = "EVE" & "+" _
                  & Me.DESimp(Me.TratarTexto(DE9635, 3)) _
                  & Me.DEComp(Me.TratarTexto(DE9637, 3), Me.TratarTexto(DE1131, 17), Me.TratarTexto(DE3055, 3), Me.TratarTexto(DE9636, 70)) _
                  & Me.DEComp(Me.TratarTexto(DE9171, 3), Me.TratarTexto(DE1131_1, 17), Me.TratarTexto(DE3055_1, 3), Me.TratarTexto(DE9170, 70)) _
                  & Me.DEComp(Me.TratarTexto(DE9173, 35), Me.TratarTexto(DE1131_2, 17), Me.TratarTexto(DE3055_2, 3), Me.TratarTexto(DE9172, 256)) _
                  & Me.DESimp(Me.TratarTexto(DE1229, 3)) _
                  & "'"
        ' EscribeSegmento receives the complete text, terminator included, as in the other
        ' writers.
        Call EscribeSegmento(DESegment)

    End Sub

End Class
