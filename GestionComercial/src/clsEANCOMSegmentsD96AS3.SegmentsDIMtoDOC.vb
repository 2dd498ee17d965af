Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD96AS3

    Public Sub SegmentDIMWrite(ByRef DE6145 As String, ByRef DE6411 As String, ByRef DE6168 As String, ByRef DE6140 As String, ByRef DE6008 As String)

        ' The DIM segment is written only when both of these values are non-empty. Otherwise
        ' nothing is emitted and no error is raised.
        If DE6145 <> "" And DE6411 <> "" Then

            Dim ln As String
            ' DE6168, DE6140 and DE6008 are passed without TratarTexto, unlike DE6411 in the same
            ' composite.
            ln = "DIM+" & DESimp(TratarTexto(DE6145, 3)) & DEComp(TratarTexto(DE6411, 3), DE6168, DE6140, DE6008)

            EscribeSegmento(ln & "'")
        End If

    End Sub

    Public Sub SegmentDIMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6145 As String, ByRef DE6411 As String, ByRef DE6168 As String, ByRef DE6140 As String, ByRef DE6008 As String)

        Dim A As Object
        ' This drops the first four characters (tag plus separator). A segment shorter than four
        ' characters gives a negative length, and Right then throws ArgumentException. A segment
        ' of exactly four characters splits into one empty value.
        A = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        ' Values missing from a short segment leave the caller's ByRef argument unchanged, so
        ' callers should clear them first.
        If UBound(A) >= 0 Then DE6145 = A(0)
        If UBound(A) >= 1 Then DE6411 = A(1)
        If UBound(A) >= 2 Then DE6168 = A(2)
        If UBound(A) >= 3 Then DE6140 = A(3)
        If UBound(A) >= 4 Then DE6008 = A(4)

    End Sub

    Public Sub SegmentDLIWrite(ByRef DE1073 As String, ByRef DE1082 As String)

        ' Both values must be non-empty, or the segment is skipped. DE1082 is written without
        ' TratarTexto.
        If DE1073 <> "" And DE1082 <> "" Then

            Dim ln As String
            ln = "DLI+" & DESimp(TratarTexto(DE1073, 3)) & DESimp(DE1082)

            EscribeSegmento(ln & "'")
        End If
    End Sub

    Public Sub SegmentDLIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1073 As String, ByRef DE1082 As String)

        Dim A As Object
        A = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        If UBound(A) >= 0 Then DE1073 = A(0)
        If UBound(A) >= 1 Then DE1082 = A(1)

    End Sub


    Public Sub SegmentDLMWrite(ByRef DE4455 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE7161 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7160 As String, ByRef DE7160_1 As String, ByRef DE4457 As String)

        Dim ln As String
        ' DLM is always written, even when every value is empty.
        ln = "DLM+" & DESimp(TratarTexto(DE4455, 3)) & DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4400, 35)) & DEComp(TratarTexto(DE7161, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7160, 35), TratarTexto(DE7160_1, 35)) & DESimp(TratarTexto(DE4457, 3))

        EscribeSegmento(ln & "'")

    End Sub

    Public Sub SegmentDLMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4455 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE7161 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7160 As String, ByRef DE7160_1 As String, ByRef DE4457 As String)

        Dim A As Object
        A = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        ' Indexes follow the order SegmentDLMWrite emits values, composites included. For example,
        ' DE4457 is the twelfth value, A(11). This holds only if Delimiter splits both element and
        ' component boundaries.
        If UBound(A) >= 0 Then DE4455 = A(0)
        If UBound(A) >= 1 Then DE4403 = A(1)
        If UBound(A) >= 2 Then DE4401 = A(2)

        If UBound(A) >= 3 Then DE1131 = A(3)
        If UBound(A) >= 4 Then DE3055 = A(4)
        If UBound(A) >= 5 Then DE4400 = A(5)

        If UBound(A) >= 6 Then DE7161 = A(6)
        If UBound(A) >= 7 Then DE1131_1 = A(7)
        If UBound(A) >= 8 Then DE3055_1 = A(8)
        If UBound(A) >= 9 Then DE7160 = A(9)
        If UBound(A) >= 10 Then DE7160_1 = A(10)

        If UBound(A) >= 11 Then DE4457 = A(11)

    End Sub

    Public Sub SegmentDMSWrite(ByRef DE1004 As String, ByRef DE1001 As String, ByRef DE7240 As String)

        Dim ln As String
        ' DE7240 bypasses TratarTexto.
        ln = "DMS+" & DESimp(TratarTexto(DE1004, 35)) & DESimp(TratarTexto(DE1001, 3)) & DESimp(DE7240)

        EscribeSegmento(ln & "'")

    End Sub
    Public Sub SegmentDMSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1004 As String, ByRef DE1001 As String, ByRef DE7240 As String)

        Dim A As Object
        A = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        If UBound(A) >= 0 Then DE1004 = A(0)
        If UBound(A) >= 1 Then DE1001 = A(1)
        If UBound(A) >= 2 Then DE7240 = A(2)

    End Sub
    Public Sub SegmentDOCWrite(ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE3153 As String, ByRef DE1220 As String, ByRef DE1218 As String)

        Dim ln As String
        ' DE1220 and DE1218 bypass TratarTexto. Keep this order in step with the indexes in
        ' SegmentDOCRead.
        ln = "DOC+" & DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35)) & DEComp(TratarTexto(DE1004, 35), TratarTexto(DE1373, 3), TratarTexto(DE1366, 35), TratarTexto(DE3453, 3)) & DESimp(TratarTexto(DE3153, 3)) & DESimp(DE1220) & DESimp(DE1218)

        EscribeSegmento(ln & "'")

    End Sub

    Public Sub SegmentDOCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE3153 As String, ByRef DE1220 As String, ByRef DE1218 As String)

        Dim A As Object
        A = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        If UBound(A) >= 0 Then DE1001 = A(0)
        If UBound(A) >= 1 Then DE1131 = A(1)
        If UBound(A) >= 2 Then DE3055 = A(2)
        If UBound(A) >= 3 Then DE1000 = A(3)
        If UBound(A) >= 4 Then DE1004 = A(4)
        If UBound(A) >= 5 Then DE1373 = A(5)

        If UBound(A) >= 6 Then DE1366 = A(6)
        If UBound(A) >= 7 Then DE3453 = A(7)
        If UBound(A) >= 8 Then DE3153 = A(8)
        If UBound(A) >= 9 Then DE1220 = A(9)
        If UBound(A) >= 10 Then DE1218 = A(10)

    End Sub

End Class
