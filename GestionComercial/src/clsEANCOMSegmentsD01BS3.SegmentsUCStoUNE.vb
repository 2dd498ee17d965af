' Writes and parses the UCS, UGH, UGT, UNA, UNB and UNE service segments. Each Write method checks
' its required data elements and returns without output if any is empty. Otherwise it builds the
' segment text from a tag, the elements passed through TratarTexto with a per-element number and
' joined by DESimp or DEComp, and a closing apostrophe, then hands it to EscribeSegmento. Each
' Read method does the reverse by position: it strips the tag and splits the remainder into the
' ByRef outputs.
Option Strict Off
Option Explicit On
Partial Public Class clsEANCOMSegmentsD01BS3
    Public Sub SegmentUCSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0096 As String, ByRef DE0085 As String)
        ' StrArray is declared As Object, so UBound and indexing on it are late-bound, which the
        ' Option Strict Off setting above permits.
        Dim StrArray As Object
        Dim StrAux As String
        ' Dropping four characters removes the three-letter tag and the separator after it, so
        ' Segment must hold at least four characters or Right fails on a negative length. For
        ' example, "UCS+123+7" split on "+" gives DE0096 = "123" and DE0085 = "7".
        StrAux = Right(Segment, Len(Segment) - 4)
        StrArray = Split(StrAux, Delimiter)
        ' The UBound guards stop a short segment from indexing past the array; outputs with no
        ' matching piece keep whatever value the caller passed in.
        If UBound(StrArray) >= 0 Then DE0096 = StrArray(0)
        If UBound(StrArray) >= 1 Then DE0085 = StrArray(1)
    End Sub
    Public Sub SegmentUGHWrite(ByRef DE0087 As String)
        ' An empty reference produces no UGH segment at all rather than an empty one.
        If DE0087 <> "" Then
            EscribeSegmento("UGH+" & DESimp(TratarTexto(DE0087, 4)) & "'")
        End If
    End Sub
    Public Sub SegmentUGHRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0087 As String)
        Dim StrArray As Object
        Dim StrAux As String
        StrAux = Right(Segment, Len(Segment) - 4)
        StrArray = Split(StrAux, Delimiter)
        If UBound(StrArray) >= 0 Then DE0087 = StrArray(0)
    End Sub
    Public Sub SegmentUGTWrite(ByRef DE0087 As String)
        ' As with UGH, an empty reference suppresses the segment entirely.
        If DE0087 <> "" Then
            EscribeSegmento("UGT+" & DESimp(TratarTexto(DE0087, 4)) & "'")
        End If
    End Sub
    Public Sub SegmentUGTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0087 As String)
        Dim StrArray As Object
        Dim StrAux As String
        StrAux = Right(Segment, Len(Segment) - 4)
        StrArray = Split(StrAux, Delimiter)
        If UBound(StrArray) >= 0 Then DE0087 = StrArray(0)
    End Sub
    Public Sub SegmentUNAWrite(ByRef DEUNA1 As String, ByRef DEUNA2 As String, ByRef DEUNA3 As String, ByRef DEUNA4 As String, ByRef DEUNA5 As String, ByRef DEUNA6 As String)
        ' All six values are required; each is treated with a length of 1.
        If DEUNA1 <> "" And DEUNA2 <> "" And DEUNA3 <> "" And DEUNA4 <> "" And DEUNA5 <> "" And DEUNA6 <> "" Then
            EscribeSegmento("UNA+" & DESimp(TratarTexto(DEUNA1, 1)) & DESimp(TratarTexto(DEUNA2, 1)) & DESimp(TratarTexto(DEUNA3, 1)) & DESimp(TratarTexto(DEUNA4, 1)) & DESimp(TratarTexto(DEUNA5, 1)) & DESimp(TratarTexto(DEUNA6, 1)) & "'")
        End If
    End Sub
    Public Sub SegmentUNARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DEUNA1 As String, ByRef DEUNA2 As String, ByRef DEUNA3 As String, ByRef DEUNA4 As String, ByRef DEUNA5 As String, ByRef DEUNA6 As String)
        Dim StrArray As Object
        Dim StrAux As String
        ' Pieces are assigned in the same order the write method emits the six values.
        StrAux = Right(Segment, Len(Segment) - 4)
        StrArray = Split(StrAux, Delimiter)
        If UBound(StrArray) >= 0 Then DEUNA1 = StrArray(0)
        If UBound(StrArray) >= 1 Then DEUNA2 = StrArray(1)
        If UBound(StrArray) >= 2 Then DEUNA3 = StrArray(2)
        If UBound(StrArray) >= 3 Then DEUNA4 = StrArray(3)
        If UBound(StrArray) >= 4 Then DEUNA5 = StrArray(4)
        If UBound(StrArray) >= 5 Then DEUNA6 = StrArray(5)
    End Sub
    Public Sub SegmentUNBWrite(ByRef DE0001 As String, ByRef DE0002 As String, ByRef DE0004 As String, ByRef DE0007 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_1 As String, ByRef DE0014 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0020 As String, ByRef DE0022 As String, ByRef DE0025 As String, ByRef DE0026 As String, ByRef DE0029 As String, ByRef DE0031 As String, ByRef DE0032 As String, ByRef DE0035 As String)
        ' Only these seven elements are required; the others may be empty and are still passed to
        ' DESimp or DEComp.
        If DE0001 <> "" And DE0002 <> "" And DE0004 <> "" And DE0010 <> "" And DE0017 <> "" And DE0019 <> "" And DE0020 <> "" Then
            ' The elements are grouped into composites here, but the read method maps flat
            ' positions. Its 18 outputs line up with these elements only when Delimiter separates
            ' every component.
            EscribeSegmento("UNB+" & DEComp(TratarTexto(DE0001, 4), DE0002, "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE0004, 35), TratarTexto(DE0007, 4), TratarTexto(DE0008, 14), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE0010, 35), TratarTexto(DE0007_1, 4), TratarTexto(DE0014, 14), "", "", "", "", "", "", "") & DEComp(DE0017, DE0019, "", "", "", "", "", "", "", "") & DESimp(TratarTexto(DE0020, 14)) & DEComp(TratarTexto(DE0022, 14), TratarTexto(DE0025, 2), "", "", "", "", "", "", "", "") & DESimp(TratarTexto(DE0026, 14)) & DESimp(TratarTexto(DE0029, 1)) & DESimp(DE0031) & DESimp(TratarTexto(DE0032, 35)) & DESimp(DE0035) & "'")
        End If
    End Sub
    Public Sub SegmentUNBRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0001 As String, ByRef DE0002 As String, ByRef DE0004 As String, ByRef DE0007 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_1 As String, ByRef DE0014 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0020 As String, ByRef DE0022 As String, ByRef DE0025 As String, ByRef DE0026 As String, ByRef DE0029 As String, ByRef DE0031 As String, ByRef DE0032 As String, ByRef DE0035 As String)
        Dim StrArray As Object
        Dim StrAux As String
        StrAux = Right(Segment, Len(Segment) - 4)
        StrArray = Split(StrAux, Delimiter)
        ' Positions 0 to 17 follow the parameter order. For example, if the split yields 11
        ' pieces, DE0001 through DE0020 are filled, and DE0022 onward keep their incoming values.
        If UBound(StrArray) >= 0 Then DE0001 = StrArray(0)
        If UBound(StrArray) >= 1 Then DE0002 = StrArray(1)
        If UBound(StrArray) >= 2 Then DE0004 = StrArray(2)
        If UBound(StrArray) >= 3 Then DE0007 = StrArray(3)
        If UBound(StrArray) >= 4 Then DE0008 = StrArray(4)
        If UBound(StrArray) >= 5 Then DE0010 = StrArray(5)
        If UBound(StrArray) >= 6 Then DE0007_1 = StrArray(6)
        If UBound(StrArray) >= 7 Then DE0014 = StrArray(7)
        If UBound(StrArray) >= 8 Then DE0017 = StrArray(8)
        If UBound(StrArray) >= 9 Then DE0019 = StrArray(9)
        If UBound(StrArray) >= 10 Then DE0020 = StrArray(10)
        If UBound(StrArray) >= 11 Then DE0022 = StrArray(11)
        If UBound(StrArray) >= 12 Then DE0025 = StrArray(12)
        If UBound(StrArray) >= 13 Then DE0026 = StrArray(13)
        If UBound(StrArray) >= 14 Then DE0029 = StrArray(14)
        If UBound(StrArray) >= 15 Then DE0031 = StrArray(15)
        If UBound(StrArray) >= 16 Then DE0032 = StrArray(16)
        If UBound(StrArray) >= 17 Then DE0035 = StrArray(17)
    End Sub
    Public Sub SegmentUNEWrite(ByRef DE0060 As String, ByRef DE0048 As String)
        ' Both the count and the reference are required. DE0060 goes out without TratarTexto,
        ' while DE0048 is treated with 14.
        If DE0060 <> "" And DE0048 <> "" Then
            EscribeSegmento("UNE+" & DESimp(DE0060) & DESimp(TratarTexto(DE0048, 14)) & "'")
        End If
    End Sub
    Public Sub SegmentUNERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0060 As String, ByRef DE0048 As String)
        Dim StrArray As Object
        Dim StrAux As String
        StrAux = Right(Segment, Len(Segment) - 4)
        StrArray = Split(StrAux, Delimiter)
        ' Position 0 is DE0060 and position 1 is DE0048, matching the order in which
        ' SegmentUNEWrite emits them.
        If UBound(StrArray) >= 0 Then DE0060 = StrArray(0)
        If UBound(StrArray) >= 1 Then DE0048 = StrArray(1)
    End Sub
End Class
