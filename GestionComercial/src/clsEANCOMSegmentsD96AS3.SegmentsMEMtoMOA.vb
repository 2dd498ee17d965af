' Converts values to and from MEM, MKS and MOA segment text for the clsEANCOMSegmentsD96AS3 class,
' one Write and one Read routine per segment. Each Write routine builds a single string: the
' segment tag and "+", then the elements joined by "+", then a closing "'". It passes that string
' to EscribeSegmento. Each Read routine does the reverse in one pass. It drops the leading tag,
' splits the rest on the caller's Delimiter and copies the pieces by position back into its ByRef
' arguments. The order of those arguments follows the flat order of the Write parameters.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Builds five MEM elements after the first simple one, each through DEComp. DEComp always
    ''' takes ten component slots, so unused trailing slots are filled with "". Only the element
    ''' starting with DE5243 fills all ten, carrying three groups of DE1131/DE3055 around DE5242,
    ''' DE5275 and DE5275_1.
    ''' </summary>
    Public Sub SegmentMEMWrite(ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)
        ' Nothing is written when DE7449 is empty, even if other arguments have values.
        If DE7449 <> "" Then
            EscribeSegmento("MEM+" & DESimp(TratarTexto(DE7449, 3)) & "+" & DEComp(TratarTexto(DE7451, 4), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7450, 35), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE7453, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7452, 35), "", "", "", "", "", "") & "+" & DEComp(TratarTexto(DE7455, 3), TratarTexto(DE7457, 9), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), TratarTexto(DE7456, 35), "", "", "", "", "") & "+" & DEComp(TratarTexto(DE5243, 9), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), TratarTexto(DE5242, 35), TratarTexto(DE5275, 6), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), TratarTexto(DE5275_1, 6), TratarTexto(DE1131_5, 3), TratarTexto(DE3055_5, 3)) & "+" & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131_6, 3), TratarTexto(DE3055_6, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'")
        End If
    End Sub

    ''' <summary>
    ''' Returns up to 28 values through its ByRef arguments, in the same order as the
    ''' SegmentMEMWrite parameters.
    ''' </summary>
    Public Sub SegmentMEMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7449 As String, ByRef DE7451 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7450 As String, ByRef DE7453 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7452 As String, ByRef DE7455 As String, ByRef DE7457 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7456 As String, ByRef DE5243 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5275_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String, ByRef DE4295 As String, ByRef DE1131_6 As String, ByRef DE3055_6 As String, ByRef DE4294 As String)
        Dim Linea As String
        Dim Temporal As Object
        ' Assumes a three-letter tag plus one separator, as in "MEM+", and keeps everything after
        ' it. A Segment shorter than four characters gives VB.Right a negative length, which
        ' raises ArgumentException.
        Linea = VB.Right(Segment, Len(Segment) - 4)
        ' An empty remainder still splits into one empty piece, so DE7449 becomes "" while the
        ' rest stay untouched.
        Temporal = Split(Linea, Delimiter)
        ' Each guard copies a piece only if the split produced it. Arguments past the last piece
        ' keep whatever value the caller passed in, so callers that reuse variables across
        ' segments should clear them first.
        If UBound(Temporal) >= 0 Then DE7449 = Temporal(0)
        If UBound(Temporal) >= 1 Then DE7451 = Temporal(1)
        If UBound(Temporal) >= 2 Then DE1131 = Temporal(2)
        If UBound(Temporal) >= 3 Then DE3055 = Temporal(3)
        If UBound(Temporal) >= 4 Then DE7450 = Temporal(4)
        If UBound(Temporal) >= 5 Then DE7453 = Temporal(5)
        If UBound(Temporal) >= 6 Then DE1131_1 = Temporal(6)
        If UBound(Temporal) >= 7 Then DE3055_1 = Temporal(7)
        If UBound(Temporal) >= 8 Then DE7452 = Temporal(8)
        If UBound(Temporal) >= 9 Then DE7455 = Temporal(9)
        If UBound(Temporal) >= 10 Then DE7457 = Temporal(10)
        If UBound(Temporal) >= 11 Then DE1131_2 = Temporal(11)
        If UBound(Temporal) >= 12 Then DE3055_2 = Temporal(12)
        If UBound(Temporal) >= 13 Then DE7456 = Temporal(13)
        If UBound(Temporal) >= 14 Then DE5243 = Temporal(14)
        If UBound(Temporal) >= 15 Then DE1131_3 = Temporal(15)
        If UBound(Temporal) >= 16 Then DE3055_3 = Temporal(16)
        If UBound(Temporal) >= 17 Then DE5242 = Temporal(17)
        If UBound(Temporal) >= 18 Then DE5275 = Temporal(18)
        If UBound(Temporal) >= 19 Then DE1131_4 = Temporal(19)
        If UBound(Temporal) >= 20 Then DE3055_4 = Temporal(20)
        If UBound(Temporal) >= 21 Then DE5275_1 = Temporal(21)
        If UBound(Temporal) >= 22 Then DE1131_5 = Temporal(22)
        If UBound(Temporal) >= 23 Then DE3055_5 = Temporal(23)
        If UBound(Temporal) >= 24 Then DE4295 = Temporal(24)
        If UBound(Temporal) >= 25 Then DE1131_6 = Temporal(25)
        If UBound(Temporal) >= 26 Then DE3055_6 = Temporal(26)
        If UBound(Temporal) >= 27 Then DE4294 = Temporal(27)
    End Sub

    Public Sub SegmentMKSWrite(ByRef DE7293 As String, ByRef DE3496 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1229 As String)
        ' Unlike MEM and MOA, both DE7293 and DE3496 must be non-empty before anything is written.
        If DE7293 <> "" And DE3496 <> "" Then
            EscribeSegmento("MKS+" & DESimp(TratarTexto(DE7293, 3)) & "+" & DEComp(TratarTexto(DE3496, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "+" & DESimp(TratarTexto(DE1229, 3)) & "'")
        End If
    End Sub

    ''' <summary>
    ''' For example, Segment "MKS+X|Y|Z" with Delimiter "|" leaves Linea "X|Y|Z" with UBound 2. That
    ''' sets DE7293 = "X", DE3496 = "Y" and DE1131 = "Z", while DE3055 and DE1229 are left
    ''' unchanged.
    ''' </summary>
    Public Sub SegmentMKSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7293 As String, ByRef DE3496 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1229 As String)
        Dim Linea As String
        Dim Temporal As Object
        Linea = VB.Right(Segment, Len(Segment) - 4)
        Temporal = Split(Linea, Delimiter)
        If UBound(Temporal) >= 0 Then DE7293 = Temporal(0)
        If UBound(Temporal) >= 1 Then DE3496 = Temporal(1)
        If UBound(Temporal) >= 2 Then DE1131 = Temporal(2)
        If UBound(Temporal) >= 3 Then DE3055 = Temporal(3)
        If UBound(Temporal) >= 4 Then DE1229 = Temporal(4)
    End Sub

    Public Sub SegmentMOAWrite(ByRef DE5025 As String, ByRef DE5004 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE4405 As String)
        If DE5025 <> "" Then
            ' DE5004 is the only value in this class's shown routines that goes to DEComp without
            ' passing through TratarTexto. Its text reaches the segment exactly as given.
            EscribeSegmento("MOA+" & DEComp(TratarTexto(DE5025, 3), DE5004, TratarTexto(DE6345, 3), TratarTexto(DE6343, 3), TratarTexto(DE4405, 3), "", "", "", "", "") & "'")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same positional pattern as SegmentMKSRead, filling the MOA values in
    ''' SegmentMOAWrite parameter order.
    ''' </summary>
    Public Sub SegmentMOARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5025 As String, ByRef DE5004 As String, ByRef DE6345 As String, ByRef DE6343 As String, ByRef DE4405 As String)
        Dim Linea As String
        Dim Temporal As Object
        Linea = VB.Right(Segment, Len(Segment) - 4)
        Temporal = Split(Linea, Delimiter)
        If UBound(Temporal) >= 0 Then DE5025 = Temporal(0)
        If UBound(Temporal) >= 1 Then DE5004 = Temporal(1)
        If UBound(Temporal) >= 2 Then DE6345 = Temporal(2)
        If UBound(Temporal) >= 3 Then DE6343 = Temporal(3)
        If UBound(Temporal) >= 4 Then DE4405 = Temporal(4)
    End Sub


End Class
