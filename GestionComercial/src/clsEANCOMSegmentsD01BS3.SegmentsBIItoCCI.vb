' Builds and parses the BII, BUS, CAV, CCD and CCI segments for this part of the class. Each
' writer passes every value through TratarTexto along with a number for that element. It joins
' single values with DESimp and groups of values with DEComp, puts the three-letter tag and "+" in
' front, closes with an apostrophe and hands the text to EscribeSegmento. Each reader drops the
' first four characters of the segment, splits the rest on one delimiter the caller supplies, and
' copies the pieces into the ByRef arguments by position.
Option Explicit On
Option Strict Off

Imports System.Runtime.InteropServices

Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' This is the only writer here that can emit nothing: when DE7429 is empty, EscribeSegmento is
    ''' not called and all the other values are ignored.
    ''' </summary>
    Public Sub SegmentBIIWrite(ByRef DE7429 As String, ByRef DE7436 As String, ByRef DE7438 As String, ByRef DE7440 As String, ByRef DE7442 As String, ByRef DE7444 As String, ByRef DE7446 As String, ByRef DE7140 As String)
        Dim Segment As String

        If DE7429 <> "" Then
            Segment = "BII+" & _
                        DESimp(TratarTexto(DE7429, 3)) & _
                        DEComp(TratarTexto(DE7436, 17), _
                                TratarTexto(DE7438, 17), _
                                TratarTexto(DE7440, 17), _
                                TratarTexto(DE7442, 17), _
                                TratarTexto(DE7444, 17), _
                                TratarTexto(DE7446, 17), _
                                "", "", "", "") & _
                        DESimp(TratarTexto(DE7140, 35)) & _
                    "'"
            EscribeSegmento(Segment)
        End If


    End Sub

    ''' <summary>
    ''' Segment must hold at least four characters, because Right is given Len(Segment) - 4 and a
    ''' negative length raises an error. Arguments with no matching piece keep the values the caller
    ''' passed in. For example, a remainder that splits into three pieces sets only DE7429, DE7436
    ''' and DE7438.
    ''' </summary>
    Public Sub SegmentBIIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7429 As String, ByRef DE7436 As String, ByRef DE7438 As String, ByRef DE7440 As String, ByRef DE7442 As String, ByRef DE7444 As String, ByRef DE7446 As String, ByRef DE7140 As String)
        Dim Elemento As String
        Dim Elementos
        ' Removes the tag and the character after it, such as "BII+", from the front; everything
        ' after it is kept as is.
        Elemento = Right(Segment, Len(Segment) - 4)
        ' Splitting on a single delimiter flattens everything, so a piece's index depends only on
        ' how many delimiters come before it, not on how the elements are grouped.
        Elementos = Split(Elemento, Delimiter)
        ' An empty remainder still yields one empty piece, so DE7429 becomes "" and the rest stay
        ' untouched.
        If UBound(Elementos) >= 0 Then DE7429 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE7436 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE7438 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE7440 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE7442 = Elementos(4)
        If UBound(Elementos) >= 5 Then DE7444 = Elementos(5)
        If UBound(Elementos) >= 6 Then DE7446 = Elementos(6)
        If UBound(Elementos) >= 7 Then DE7140 = Elementos(7)
    End Sub

    ''' <summary>
    ''' Unlike BII, BUS is written even when every value is empty.
    ''' </summary>
    Public Sub SegmentBUSWrite(ByRef DE4027 As String, ByRef DE4025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4022 As String, ByRef DE3279 As String, ByRef DE4487 As String, ByRef DE4383 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4463 As String)
        Dim Segment As String

        Segment = "BUS+" & _
                    DEComp(TratarTexto(DE4027, 3), _
                            TratarTexto(DE4025, 3), _
                            TratarTexto(DE1131, 17), _
                            TratarTexto(DE3055, 3), _
                            TratarTexto(DE4022, 70), _
                            "", "", "", "", "") & _
                    DESimp(TratarTexto(DE3279, 3)) & _
                    DESimp(TratarTexto(DE4487, 3)) & _
                    DEComp(TratarTexto(DE4383, 3), _
                            TratarTexto(DE1131_1, 17), _
                            TratarTexto(DE3055_1, 3), _
                            "", "", "", "", "", "", "") & _
                    DESimp(TratarTexto(DE4463, 3)) & _
                "'"
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Maps pieces by position over eleven slots. Pieces 0 to 4 fill DE4027 through DE4022, piece 5
    ''' fills DE3279, piece 6 fills DE4487, and pieces 7 to 10 fill the rest. With fewer pieces, the
    ''' later arguments keep their incoming values.
    ''' </summary>
    Public Sub SegmentBUSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4027 As String, ByRef DE4025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4022 As String, ByRef DE3279 As String, ByRef DE4487 As String, ByRef DE4383 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4463 As String)
        Dim Elemento As String
        Dim Elementos
        ' Needs at least four characters, the same as the other readers.
        Elemento = Right(Segment, Len(Segment) - 4)
        Elementos = Split(Elemento, Delimiter)
        If UBound(Elementos) >= 0 Then DE4027 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE4025 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE1131 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE3055 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE4022 = Elementos(4)
        If UBound(Elementos) >= 5 Then DE3279 = Elementos(5)
        If UBound(Elementos) >= 6 Then DE4487 = Elementos(6)
        If UBound(Elementos) >= 7 Then DE4383 = Elementos(7)
        If UBound(Elementos) >= 8 Then DE1131_1 = Elementos(8)
        If UBound(Elementos) >= 9 Then DE3055_1 = Elementos(9)
        If UBound(Elementos) >= 10 Then DE4463 = Elementos(10)
    End Sub

    ''' <summary>
    ''' CAV has one composite of five values and five empty slots, and it is always written.
    ''' </summary>
    Public Sub SegmentCAVWrite(ByRef DE7111 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7110 As String, ByRef DE7110_1 As String)
        Dim Segment As String

        Segment = "CAV+" & _
                    DEComp(TratarTexto(DE7111, 3), _
                            TratarTexto(DE1131, 17), _
                            TratarTexto(DE3055, 3), _
                            TratarTexto(DE7110, 35), _
                            TratarTexto(DE7110_1, 35), _
                            "", "", "", "", "") & _
                    "'"
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' With "+" as the delimiter, "CAV+A+B" gives the pieces "A" and "B". DE7111 becomes "A",
    ''' DE1131 becomes "B", and the other three arguments keep their incoming values.
    ''' </summary>
    Public Sub SegmentCAVRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7111 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7110 As String, ByRef DE7110_1 As String)
        Dim Elemento As String
        Dim Elementos
        Elemento = Right(Segment, Len(Segment) - 4)
        Elementos = Split(Elemento, Delimiter)
        If UBound(Elementos) >= 0 Then DE7111 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE1131 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE3055 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE7110 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE7110_1 = Elementos(4)
    End Sub

    ''' <summary>
    ''' CCD holds three separate single-value elements, each passed through TratarTexto with 3, and
    ''' it is written unconditionally.
    ''' </summary>
    Public Sub SegmentCCDWrite(ByRef DE4505 As String, ByRef DE4507 As String, ByRef DE4509 As String)
        Dim Segment As String

        Segment = "CCD+" & _
                    DESimp(TratarTexto(DE4505, 3)) & _
                    DESimp(TratarTexto(DE4507, 3)) & _
                    DESimp(TratarTexto(DE4509, 3)) & _
                "'"
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Up to three pieces map in order to DE4505, DE4507 and DE4509; any extra pieces are ignored.
    ''' </summary>
    Public Sub SegmentCCDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4505 As String, ByRef DE4507 As String, ByRef DE4509 As String)
        Dim Elemento As String
        Dim Elementos
        Elemento = Right(Segment, Len(Segment) - 4)
        Elementos = Split(Elemento, Delimiter)
        If UBound(Elementos) >= 0 Then DE4505 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE4507 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE4509 = Elementos(2)
    End Sub

    ''' <summary>
    ''' CCI joins one single value, two ten-slot composites (four values plus six blanks, then five
    ''' values plus five blanks) and a final single value.
    ''' </summary>
    Public Sub SegmentCCIWrite(ByRef DE7059 As String, ByRef DE6313 As String, ByRef DE6321 As String, ByRef DE6155 As String, ByRef DE6154 As String, _
                               ByRef DE7037 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7036 As String, ByRef DE7036_1 As String, _
                               ByRef DE4051 As String)
        Dim Segment As String

        Segment = "CCI+" & _
                    DESimp(TratarTexto(DE7059, 3)) & _
                    DEComp(TratarTexto(DE6313, 3), _
                            TratarTexto(DE6321, 3), _
                            TratarTexto(DE6155, 17), _
                            TratarTexto(DE6154, 70), _
                            "", "", "", "", "", "") & _
                    DEComp(TratarTexto(DE7037, 17), _
                            TratarTexto(DE1131, 17), _
                            TratarTexto(DE3055, 3), _
                            TratarTexto(DE7036, 35), _
                            TratarTexto(DE7036_1, 35), _
                            "", "", "", "", "") & _
                    DESimp(TratarTexto(DE4051, 3)) & _
                "'"
        EscribeSegmento(Segment)

    End Sub
End Class
