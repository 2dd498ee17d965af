' Builds and parses the EANCOM DIM, DLI, DLM, DMS and DOC segments through paired Write and Read
' methods. Each Write method passes most values through TratarTexto with a numeric argument. It
' then joins them after the four-character tag, using DESimp for simple elements and DEComp for
' composites, and hands the text plus a ' terminator to EscribeSegmento. Each Read method drops
' the first four characters, splits the rest on one delimiter and assigns the pieces by position,
' so its indexes must follow the Write order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Writes nothing when either DE6145 or DE6411 is empty; DE6168, DE6140 and DE6008 go into
    ''' DEComp without passing through TratarTexto.
    ''' </summary>
    Public Sub SegmentDIMWrite(ByRef DE6145 As String, ByRef DE6411 As String, ByRef DE6168 As String, ByRef DE6140 As String, ByRef DE6008 As String)

        If DE6145 <> "" And DE6411 <> "" Then

            Dim ln As String
            ln = "DIM+" & DESimp(TratarTexto(DE6145, 3)) & DEComp(TratarTexto(DE6411, 3), DE6168, DE6140, DE6008)

            EscribeSegmento(ln & "'")
        End If

    End Sub

    Public Sub SegmentDIMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6145 As String, ByRef DE6411 As String, ByRef DE6168 As String, ByRef DE6140 As String, ByRef DE6008 As String)

        Dim Campos As Object
        ' Segment must start with the tag and its separator, such as DIM+, because Right keeps Len
        ' minus four characters; a string shorter than four makes that length negative and Right
        ' raises an error. Example: Segment DIM+A+B:C with Delimiter + yields A and B:C, so DE6411
        ' receives the whole composite unless Delimiter also matches the component separator.
        Campos = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        ' The UBound guards stop at the last piece present, so elements missing from the end of
        ' the segment leave those ByRef arguments holding whatever the caller passed in rather
        ' than raising an index error.
        If UBound(Campos) >= 0 Then DE6145 = Campos(0)
        If UBound(Campos) >= 1 Then DE6411 = Campos(1)
        If UBound(Campos) >= 2 Then DE6168 = Campos(2)
        If UBound(Campos) >= 3 Then DE6140 = Campos(3)
        If UBound(Campos) >= 4 Then DE6008 = Campos(4)

    End Sub

    Public Sub SegmentDLIWrite(ByRef DE1073 As String, ByRef DE1082 As String)

        ' Like DIM, the whole segment is skipped when either value is empty; DE1082 is emitted as
        ' given, without TratarTexto.
        If DE1073 <> "" And DE1082 <> "" Then

            Dim ln As String
            ln = "DLI+" & DESimp(TratarTexto(DE1073, 3)) & DESimp(DE1082)

            EscribeSegmento(ln & "'")
        End If
    End Sub

    Public Sub SegmentDLIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1073 As String, ByRef DE1082 As String)

        Dim Campos As Object
        Campos = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        ' A segment holding only DLI+X sets DE1073 to X and leaves DE1082 untouched.
        If UBound(Campos) >= 0 Then DE1073 = Campos(0)
        If UBound(Campos) >= 1 Then DE1082 = Campos(1)

    End Sub


    Public Sub SegmentDLMWrite(ByRef DE4455 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE7161 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7160 As String, ByRef DE7160_1 As String, ByRef DE4457 As String)

        Dim ln As String
        ' Unlike DIM and DLI, DLM is written with no emptiness check, so a call with every value
        ' empty still emits the tag; DE4400, DE7160 and DE7160_1 get 35 as the TratarTexto
        ' argument, every other value 3.
        ln = "DLM+" & DESimp(TratarTexto(DE4455, 3)) & DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4400, 35)) & DEComp(TratarTexto(DE7161, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7160, 35), TratarTexto(DE7160_1, 35)) & DESimp(TratarTexto(DE4457, 3))

        EscribeSegmento(ln & "'")

    End Sub

    Public Sub SegmentDLMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4455 As String, ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE7161 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7160 As String, ByRef DE7160_1 As String, ByRef DE4457 As String)

        Dim Campos As Object
        Campos = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        ' Indexes follow the order SegmentDLMWrite emits values, composites included. For example,
        ' DE4457 is the twelfth value, Campos(11). This holds only if Delimiter splits both element and
        ' component boundaries.
        If UBound(Campos) >= 0 Then DE4455 = Campos(0)
        If UBound(Campos) >= 1 Then DE4403 = Campos(1)
        If UBound(Campos) >= 2 Then DE4401 = Campos(2)

        If UBound(Campos) >= 3 Then DE1131 = Campos(3)
        If UBound(Campos) >= 4 Then DE3055 = Campos(4)
        If UBound(Campos) >= 5 Then DE4400 = Campos(5)

        If UBound(Campos) >= 6 Then DE7161 = Campos(6)
        If UBound(Campos) >= 7 Then DE1131_1 = Campos(7)
        If UBound(Campos) >= 8 Then DE3055_1 = Campos(8)
        If UBound(Campos) >= 9 Then DE7160 = Campos(9)
        If UBound(Campos) >= 10 Then DE7160_1 = Campos(10)

        If UBound(Campos) >= 11 Then DE4457 = Campos(11)

    End Sub

    Public Sub SegmentDMSWrite(ByRef DE1004 As String, ByRef DE1001 As String, ByRef DE7240 As String)

        Dim ln As String
        ' DMS is always written; DE7240 bypasses TratarTexto.
        ln = "DMS+" & DESimp(TratarTexto(DE1004, 35)) & DESimp(TratarTexto(DE1001, 3)) & DESimp(DE7240)

        EscribeSegmento(ln & "'")

    End Sub
    Public Sub SegmentDMSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1004 As String, ByRef DE1001 As String, ByRef DE7240 As String)

        Dim Campos As Object
        Campos = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        ' Split keeps empty pieces between adjacent delimiters, so DE7240 stays at index 2 even
        ' when DE1001 was written empty.
        If UBound(Campos) >= 0 Then DE1004 = Campos(0)
        If UBound(Campos) >= 1 Then DE1001 = Campos(1)
        If UBound(Campos) >= 2 Then DE7240 = Campos(2)

    End Sub
    Public Sub SegmentDOCWrite(ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE3153 As String, ByRef DE1220 As String, ByRef DE1218 As String)

        Dim ln As String
        ' Two four-value composites come first, then three simple elements; DE1220 and DE1218 are
        ' emitted without TratarTexto.
        ln = "DOC+" & DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35)) & DEComp(TratarTexto(DE1004, 35), TratarTexto(DE1373, 3), TratarTexto(DE1366, 35), TratarTexto(DE3453, 3)) & DESimp(TratarTexto(DE3153, 3)) & DESimp(DE1220) & DESimp(DE1218)

        EscribeSegmento(ln & "'")

    End Sub

    Public Sub SegmentDOCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE3153 As String, ByRef DE1220 As String, ByRef DE1218 As String)

        Dim Campos As Object
        Campos = Microsoft.VisualBasic.Split(VB.Right(Segment, Len(Segment) - 4), Delimiter)

        ' Indexes 0 to 3 are the first composite, 4 to 7 the second and 8 to 10 the simple
        ' elements, matching SegmentDOCWrite only when Delimiter splits component boundaries as
        ' well.
        If UBound(Campos) >= 0 Then DE1001 = Campos(0)
        If UBound(Campos) >= 1 Then DE1131 = Campos(1)
        If UBound(Campos) >= 2 Then DE3055 = Campos(2)
        If UBound(Campos) >= 3 Then DE1000 = Campos(3)
        If UBound(Campos) >= 4 Then DE1004 = Campos(4)
        If UBound(Campos) >= 5 Then DE1373 = Campos(5)

        If UBound(Campos) >= 6 Then DE1366 = Campos(6)
        If UBound(Campos) >= 7 Then DE3453 = Campos(7)
        If UBound(Campos) >= 8 Then DE3153 = Campos(8)
        If UBound(Campos) >= 9 Then DE1220 = Campos(9)
        If UBound(Campos) >= 10 Then DE1218 = Campos(10)

    End Sub

End Class
