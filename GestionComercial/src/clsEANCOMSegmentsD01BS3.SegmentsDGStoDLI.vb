' Builds and parses the EANCOM segments DGS, DII, DIM and DLI as text. Each Write method starts
' with the segment tag and runs each value through TratarTexto with a number given per element. It
' wraps the result with DESimp, or with DEComp for values grouped into one element, ends with the
' apostrophe terminator and hands the string to EscribeSegmento. Each Read method works by
' position: it drops the four-character tag prefix, splits the rest on the caller's delimiter and
' copies the pieces into its ByRef arguments. Write and Read for one segment take their values in
' the same order, so a change to one side's order needs the same change on the other.
Partial Public Class clsEANCOMSegmentsD01BS3

#Region "DGS"

    ''' <summary>
    ''' DGS is the only writer here with no guard, so this segment is written even when every value
    ''' is empty.
    ''' </summary>
    Public Sub SegmentDGSWrite(ByRef DE8273 As String, ByRef DE8351 As String, ByRef DE8078 As String, ByRef DE8092 As String, ByRef DE7124 As String, ByRef DE7088 As String, ByRef DE7106 As String, ByRef DE6411 As String, ByRef DE8339 As String, ByRef DE8364 As String, ByRef DE8410 As String, ByRef DE8126 As String, ByRef DE8158 As String, ByRef DE8186 As String, ByRef DE8246 As String, ByRef DE8246_1 As String, ByRef DE8246_2 As String, ByRef DE8255 As String, ByRef DE8325 As String, ByRef DE8211 As String)
        ' DE7124 and DE7106 go into their composites without TratarTexto, unlike every other value
        ' in this segment; the three DE8246 values share one composite.
        Dim Segment As String = "DGS+" & DESimp(TratarTexto(DE8273, 3)) & _
        DEComp(TratarTexto(DE8351, 7), TratarTexto(DE8078, 7), TratarTexto(DE8092, 10)) & _
        DEComp(DE7124, TratarTexto(DE7088, 8)) & _
        DEComp(DE7106, TratarTexto(DE6411, 3)) & _
        DESimp(TratarTexto(DE8339, 3)) & _
        DESimp(TratarTexto(DE8364, 6)) & _
        DESimp(TratarTexto(DE8410, 4)) & _
        DESimp(TratarTexto(DE8126, 10)) & _
        DEComp(TratarTexto(DE8158, 4), TratarTexto(DE8186, 4)) & _
        DEComp(TratarTexto(DE8246, 4), TratarTexto(DE8246_1, 4), TratarTexto(DE8246_2, 4)) & _
        DESimp(TratarTexto(DE8255, 3)) & _
        DESimp(TratarTexto(DE8325, 3)) & _
        DESimp(TratarTexto(DE8211, 3)) & _
        "'"
        EscribeSegmento(Segment)
    End Sub

    ''' <summary>
    ''' Arguments are filled in the same order as SegmentDGSWrite's parameters; any argument past
    ''' the end of the split keeps the value the caller passed in.
    ''' </summary>
    Public Sub SegmentDGSRead(ByRef Segment As String, ByRef Delimiter As String, _
                                   ByRef DE8273 As String, ByRef DE8351 As String, ByRef DE8078 As String, ByRef DE8092 As String, ByRef DE7124 As String, _
                                    ByRef DE7088 As String, ByRef DE7106 As String, ByRef DE6411 As String, ByRef DE8339 As String, ByRef DE8364 As String, _
                                    ByRef DE8410 As String, ByRef DE8126 As String, ByRef DE8158 As String, ByRef DE8186 As String, ByRef DE8246 As String, _
                                    ByRef DE8246_1 As String, ByRef DE8246_2 As String, ByRef DE8255 As String, ByRef DE8325 As String, ByRef DE8211 As String)

        ' Right keeps Len - 4 characters, which drops the "DGS+" prefix; a Segment shorter than
        ' four characters makes that length negative, and Right raises an ArgumentException.
        Dim array As Object = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter) ' 4 es el numero de caras del identificados
        ' Each UBound test stops a short segment from indexing past the array, so elements missing
        ' from the end are simply not assigned.
        If UBound(array) >= 0 Then DE8273 = array(0)
        If UBound(array) >= 1 Then DE8351 = array(1)
        If UBound(array) >= 2 Then DE8078 = array(2)
        If UBound(array) >= 3 Then DE8092 = array(3)
        If UBound(array) >= 4 Then DE7124 = array(4)
        If UBound(array) >= 5 Then DE7088 = array(5)
        If UBound(array) >= 6 Then DE7106 = array(6)
        If UBound(array) >= 7 Then DE6411 = array(7)

        If UBound(array) >= 8 Then DE8339 = array(8)
        If UBound(array) >= 9 Then DE8364 = array(9)
        If UBound(array) >= 10 Then DE8410 = array(10)
        If UBound(array) >= 11 Then DE8126 = array(11)
        If UBound(array) >= 12 Then DE8158 = array(12)
        If UBound(array) >= 13 Then DE8186 = array(13)
        If UBound(array) >= 14 Then DE8246 = array(14)
        If UBound(array) >= 15 Then DE8246_1 = array(15)
        If UBound(array) >= 16 Then DE8246_2 = array(16)
        If UBound(array) >= 17 Then DE8255 = array(17)
        If UBound(array) >= 18 Then DE8325 = array(18)
        If UBound(array) >= 19 Then DE8211 = array(19)
    End Sub

#End Region

#Region "DII"

    ''' <summary>
    ''' The segment is written only when DE1056 and DE1058 are both non-empty; the other four values
    ''' may be empty.
    ''' </summary>
    Public Sub SegmentDIIWrite(ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE9148 As String, ByRef DE1476 As String, ByRef DE3453 As String, ByRef DE4513 As String)
        If DE1056 <> "" And DE1058 <> "" Then
            Dim Segment As String = "DII+" & DESimp(TratarTexto(DE1056, 9)) & _
                        DESimp(TratarTexto(DE1058, 9)) & _
                        DESimp(TratarTexto(DE9148, 3)) & _
                        DESimp(TratarTexto(DE1476, 2)) & _
                        DESimp(TratarTexto(DE3453, 3)) & _
                        DESimp(TratarTexto(DE4513, 3)) & _
                        "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentDIIRead(ByRef Segment As String, ByRef Delimiter As String, _
                                   ByRef DE1056 As String, ByRef DE1058 As String, ByRef DE9148 As String, ByRef DE1476 As String, ByRef DE3453 As String, _
                                   ByRef DE4513 As String)

        ' Worked example: Segment "DII+A+B" with Delimiter "+" has length 7, so Right keeps 3
        ' characters, "A+B", giving pieces "A" and "B"; UBound is 1, so only DE1056 and DE1058
        ' change.
        Dim array As Object = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter) ' 4 es el numero de caras del identificados
        If UBound(array) >= 0 Then DE1056 = array(0)
        If UBound(array) >= 1 Then DE1058 = array(1)
        If UBound(array) >= 2 Then DE9148 = array(2)
        If UBound(array) >= 3 Then DE1476 = array(3)
        If UBound(array) >= 4 Then DE3453 = array(4)
        If UBound(array) >= 5 Then DE4513 = array(5)
    End Sub

#End Region

#Region "DIM"

    Public Sub SegmentDIMWrite(ByRef DE6145 As String, ByRef DE6411 As String, ByRef DE6168 As String, ByRef DE6140 As String, ByRef DE6008 As String)
        ' Both DE6145 and DE6411 must be non-empty, or no DIM segment is written.
        If DE6145 <> "" And DE6411 <> "" Then
            ' Within the composite, only DE6411 goes through TratarTexto; DE6168, DE6140 and
            ' DE6008 are placed as given.
            Dim Segment As String = "DIM+" & DESimp(TratarTexto(DE6145, 3)) & _
                        DEComp(TratarTexto(DE6411, 3), DE6168, DE6140, DE6008) & _
                        "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentDIMRead(ByRef Segment As String, ByRef Delimiter As String, _
                                 ByRef DE6145 As String, ByRef DE6411 As String, ByRef DE6168 As String, ByRef DE6140 As String, _
                                 ByRef DE6008 As String)

        ' For "DIM+2+X" with Delimiter "+" the pieces are "2" and "X", so DE6168, DE6140 and
        ' DE6008 keep their incoming values.
        Dim array As Object = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter) ' 4 es el numero de caras del identificados
        If UBound(array) >= 0 Then DE6145 = array(0)
        If UBound(array) >= 1 Then DE6411 = array(1)
        If UBound(array) >= 2 Then DE6168 = array(2)
        If UBound(array) >= 3 Then DE6140 = array(3)
        If UBound(array) >= 4 Then DE6008 = array(4)
    End Sub

#End Region

#Region "DLI"

    Public Sub SegmentDLIWrite(ByRef DE1073 As String, ByRef DE1082 As String)
        ' If either value is empty, the whole segment is skipped.
        If DE1073 <> "" And DE1082 <> "" Then
            Dim Segment As String = "DLI+" & DESimp(TratarTexto(DE1073, 3)) & _
                        DESimp(TratarTexto(DE1082, 6)) & _
                        "'"
            EscribeSegmento(Segment)
        End If
    End Sub

    Public Sub SegmentDLIRead(ByRef Segment As String, ByRef Delimiter As String, _
                                   ByRef DE1073 As String, ByRef DE1082 As String)

        ' Worked example: "DLI+1+5" with Delimiter "+" leaves "1+5", so DE1073 becomes "1" and
        ' DE1082 becomes "5".
        Dim array As Object = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter) ' 4 es el numero de caras del identificados
        If UBound(array) >= 0 Then DE1073 = array(0)
        If UBound(array) >= 1 Then DE1082 = array(1)
    End Sub
#End Region

End Class
