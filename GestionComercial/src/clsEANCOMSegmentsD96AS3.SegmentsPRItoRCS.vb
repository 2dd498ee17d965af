' Reads and builds the segments tagged PRI through RCS, each with routines that share one pattern.
' The read routines take a raw segment line, drop its first four characters, split the rest on the
' caller's delimiter and copy the pieces by position into the ByRef outputs. The write routines
' join a fixed tag with values passed through TratarTexto, DESimp and DEComp, close the text with
' an apostrophe and pass it to EscribeSegmento. The readers keep no state between calls.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD96AS3

    'PRI - Prices Details
    Public Sub SegmentPRIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5125 As String, ByRef DE5118 As String, ByRef DE5375 As String, ByRef DE5387 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE5213 As String)
        Dim SegmentParts As Object
        Dim SegmentMin As String

        ' Segment must hold at least four characters, the tag and its separator. A shorter one
        ' gives Right a negative length, and Right throws. For "PRI+AAA:12.5" the remainder is
        ' "AAA:12.5".
        SegmentMin = VB.Right(Segment, Len(Segment) - 4)
        ' Splitting an empty remainder still gives one empty element, so a bare "PRI+" sets only
        ' DE5125, to an empty string.
        SegmentParts = Split(SegmentMin, Delimiter)

        ' Each output is assigned only when its position exists, so elements missing from the end
        ' leave the caller's values unchanged. With Delimiter ":" and the remainder "AAA:12.5",
        ' DE5125 and DE5118 are set and the other five keep their values. Parts past index 6 are
        ' ignored.
        If UBound(SegmentParts) >= 0 Then DE5125 = SegmentParts(0)
        If UBound(SegmentParts) >= 1 Then DE5118 = SegmentParts(1)
        If UBound(SegmentParts) >= 2 Then DE5375 = SegmentParts(2)
        If UBound(SegmentParts) >= 3 Then DE5387 = SegmentParts(3)
        If UBound(SegmentParts) >= 4 Then DE5284 = SegmentParts(4)
        If UBound(SegmentParts) >= 5 Then DE6411 = SegmentParts(5)
        If UBound(SegmentParts) >= 6 Then DE5213 = SegmentParts(6)
    End Sub


    'PSD
    Public Sub SegmentPSDWrite(ByRef DE4407 As String, ByRef DE7039 As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE7045 As String, ByRef DE7047 As String, ByRef DE3237 As String, ByRef DE3236 As String, ByRef DE3237_1 As String, ByRef DE3236_1 As String, ByRef DE3237_2 As String, ByRef DE3236_2 As String)
        Dim SegmentMin As String

        ' This segment has no guard, so it is written even when every argument is empty. The
        ' length argument given to TratarTexto is 3 or 35 here. DE6072 goes to DEComp untouched.
        ' Each DE3237/DE3236 pair forms its own DEComp group, in the order shown.
        SegmentMin = "PSD+" & _
        DESimp(TratarTexto(DE4407, 3)) & _
        DESimp(TratarTexto(DE7039, 3)) & _
        DEComp(TratarTexto(DE6071, 3), DE6072, TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & _
        DESimp(TratarTexto(DE7045, 3)) & _
        DESimp(TratarTexto(DE7047, 3)) & _
        DEComp(TratarTexto(DE3237, 3), TratarTexto(DE3236, 35), "", "", "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE3237_1, 3), TratarTexto(DE3236_1, 35), "", "", "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE3237_2, 3), TratarTexto(DE3236_2, 35), "", "", "", "", "", "", "", "") & _
        "'"

        EscribeSegmento(SegmentMin)
    End Sub


    ''' <summary>
    ''' Positions 0 to 12 follow the argument order of SegmentPSDWrite. As in the other readers, a
    ''' position the segment lacks leaves that output as it was.
    ''' </summary>
    Public Sub SegmentPSDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4407 As String, ByRef DE7039 As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE7045 As String, ByRef DE7047 As String, ByRef DE3237 As String, ByRef DE3236 As String, ByRef DE3237_1 As String, ByRef DE3236_1 As String, ByRef DE3237_2 As String, ByRef DE3236_2 As String)
        Dim SegmentParts As Object
        Dim SegmentMin As String

        SegmentMin = VB.Right(Segment, Len(Segment) - 4)
        SegmentParts = Split(SegmentMin, Delimiter)

        If UBound(SegmentParts) >= 0 Then DE4407 = SegmentParts(0)
        If UBound(SegmentParts) >= 1 Then DE7039 = SegmentParts(1)
        If UBound(SegmentParts) >= 2 Then DE6071 = SegmentParts(2)
        If UBound(SegmentParts) >= 3 Then DE6072 = SegmentParts(3)
        If UBound(SegmentParts) >= 4 Then DE6411 = SegmentParts(4)
        If UBound(SegmentParts) >= 5 Then DE7045 = SegmentParts(5)
        If UBound(SegmentParts) >= 6 Then DE7047 = SegmentParts(6)
        If UBound(SegmentParts) >= 7 Then DE3237 = SegmentParts(7)
        If UBound(SegmentParts) >= 8 Then DE3236 = SegmentParts(8)
        If UBound(SegmentParts) >= 9 Then DE3237_1 = SegmentParts(9)
        If UBound(SegmentParts) >= 10 Then DE3236_1 = SegmentParts(10)
        If UBound(SegmentParts) >= 11 Then DE3237_2 = SegmentParts(11)
        If UBound(SegmentParts) >= 12 Then DE3236_2 = SegmentParts(12)
    End Sub

    'PTY
    Public Sub SegmentPTYWrite(ByRef DE4035 As String, ByRef DE4037 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4036 As String)
        Dim SegmentMin As String

        ' When DE4035 is empty, nothing reaches EscribeSegmento, whatever the other four values
        ' hold.
        If DE4035 <> "" Then
            SegmentMin = "PTY+" & _
            DESimp(TratarTexto(DE4035, 3)) & _
            DEComp(TratarTexto(DE4037, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4036, 35), "", "", "", "", "", "") & _
            "'"

            EscribeSegmento(SegmentMin)
        End If
    End Sub

    Public Sub SegmentPTYRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4035 As String, ByRef DE4037 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4036 As String)
        Dim SegmentParts As Object
        Dim SegmentMin As String

        SegmentMin = VB.Right(Segment, Len(Segment) - 4)
        SegmentParts = Split(SegmentMin, Delimiter)

        ' If the segment has only its tag and separator, the empty first element clears DE4035 and
        ' the remaining outputs stay untouched.
        If UBound(SegmentParts) >= 0 Then DE4035 = SegmentParts(0)
        If UBound(SegmentParts) >= 1 Then DE4037 = SegmentParts(1)
        If UBound(SegmentParts) >= 2 Then DE1131 = SegmentParts(2)
        If UBound(SegmentParts) >= 3 Then DE3055 = SegmentParts(3)
        If UBound(SegmentParts) >= 4 Then DE4036 = SegmentParts(4)
    End Sub

    'QTY - Quantity
    Public Sub SegmentQTYWrite(ByRef DE6063 As String, ByRef DE6060 As String, ByRef DE6411 As String)
        Dim SegmentMin As String

        ' Both DE6063 and DE6060 must be non-empty for the segment to be written. An empty DE6411
        ' on its own does not stop the write.
        If DE6063 <> "" And DE6060 <> "" Then
            ' DE6060 reaches DEComp without passing through TratarTexto, unlike the other two
            ' values.
            SegmentMin = "QTY+" & _
            DEComp(TratarTexto(DE6063, 3), DE6060, TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & _
            "'"

            EscribeSegmento(SegmentMin)
        End If
    End Sub


    Public Sub SegmentQTYRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6063 As String, ByRef DE6060 As String, ByRef DE6411 As String)
        Dim SegmentParts As Object
        Dim SegmentMin As String

        SegmentMin = VB.Right(Segment, Len(Segment) - 4)
        SegmentParts = Split(SegmentMin, Delimiter)

        ' With Delimiter ":" and the segment "QTY+21:5", DE6063 becomes "21", DE6060 becomes "5",
        ' and DE6411 keeps its earlier value.
        If UBound(SegmentParts) >= 0 Then DE6063 = SegmentParts(0)
        If UBound(SegmentParts) >= 1 Then DE6060 = SegmentParts(1)
        If UBound(SegmentParts) >= 2 Then DE6411 = SegmentParts(2)
    End Sub

    'QVR - Quantity Variances
    Public Sub SegmentQVRWrite(ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
        Dim SegmentMin As String

        ' QVR has no guard, unlike PTY, QTY and RCS, so it is written even when all values are
        ' empty. DE6064 enters DEComp without TratarTexto.
        SegmentMin = "QVR+" & _
        DEComp(DE6064, TratarTexto(DE6063, 3), "", "", "", "", "", "", "", "") & _
        DESimp(TratarTexto(DE4221, 3)) & _
        DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & _
        "'"

        EscribeSegmento(SegmentMin)
    End Sub

    Public Sub SegmentQVRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
        Dim SegmentParts As Object
        Dim SegmentMin As String

        SegmentMin = VB.Right(Segment, Len(Segment) - 4)
        SegmentParts = Split(SegmentMin, Delimiter)

        ' The seven positions follow the argument order of SegmentQVRWrite. Anything past index 6
        ' is dropped.
        If UBound(SegmentParts) >= 0 Then DE6064 = SegmentParts(0)
        If UBound(SegmentParts) >= 1 Then DE6063 = SegmentParts(1)
        If UBound(SegmentParts) >= 2 Then DE4221 = SegmentParts(2)
        If UBound(SegmentParts) >= 3 Then DE4295 = SegmentParts(3)
        If UBound(SegmentParts) >= 4 Then DE1131 = SegmentParts(4)
        If UBound(SegmentParts) >= 5 Then DE3055 = SegmentParts(5)
        If UBound(SegmentParts) >= 6 Then DE4294 = SegmentParts(6)
    End Sub

    'RCS - Requirements And Conditions
    Public Sub SegmentRCSWrite(ByRef DE7293 As String, ByRef DE7295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7294 As String, ByRef DE1229 As String)
        Dim SegmentMin As String

        ' When DE7293 is empty, nothing is written and the other five values are ignored.
        If DE7293 <> "" Then
            ' DE7295 is the only value in these writers that is given 17 as the TratarTexto
            ' length. Every other value here gets 3 or 35.
            SegmentMin = "RCS+" & _
            DESimp(TratarTexto(DE7293, 3)) & _
            DEComp(TratarTexto(DE7295, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7294, 35), "", "", "", "", "", "") & _
            DESimp(TratarTexto(DE1229, 3)) & _
            "'"

            EscribeSegmento(SegmentMin)
        End If
    End Sub
End Class
