' Builds EANCOM D96A segments as text and parses them back into their data elements. Each Write
' method formats its inputs with TratarTexto, DESimp and DEComp, puts them after the three-letter
' tag and "+", ends with the "'" terminator and passes the result to EscribeSegmento. Each Read
' method takes one segment, drops its first four characters, splits the rest on the caller's
' delimiter and copies the pieces, in order, into its ByRef arguments.
Partial Public Class clsEANCOMSegmentsD96AS3
    Public Sub SegmentSFIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7164 As String, ByRef DE4046 As String, ByRef DE4044 As String, ByRef DE4039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4038 As String, ByRef DE4513 As String)
        Dim Temp As String
        Dim data As Object

        ' Removes the tag and its separator, such as "SFI+". A Segment shorter than four
        ' characters gives Right a negative length, which raises an error.
        Temp = Right(Segment, Len(Segment) - 4)
        data = Split(Temp, Delimiter)

        ' A field is set only when the split produced its position. If the segment ends early, the
        ' remaining arguments keep the caller's earlier values instead of being cleared.
        If UBound(data) >= 0 Then DE7164 = data(0)
        If UBound(data) >= 1 Then DE4046 = data(1)
        If UBound(data) >= 2 Then DE4044 = data(2)
        If UBound(data) >= 3 Then DE4039 = data(3)
        If UBound(data) >= 4 Then DE1131 = data(4)
        If UBound(data) >= 5 Then DE3055 = data(5)
        If UBound(data) >= 6 Then DE4038 = data(6)
        If UBound(data) >= 7 Then DE4513 = data(7)
    End Sub
#Region "Grupo 4"
    Public Sub SegmentSGPWrite(ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String, ByRef DE7224 As String)
        Dim Temp As String
        ' SGP is always written, even when every input is empty. The first four values form one
        ' composite, with its unused component slots passed as "", and DE7224 follows as a simple
        ' element.
        Temp = "SGP+" & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3207, 3), "", "", "", "", "", "") & DESimp(DE7224) & "'"
        EscribeSegmento(Temp)
    End Sub
    ''' <summary>
    ''' Example: Segment "SGP+ABC+X" with Delimiter "+" gives Temp "ABC+X" and data {"ABC","X"}, so
    ''' UBound is 1. DE8260 becomes "ABC", DE1131 becomes "X", and the other three keep their prior
    ''' values.
    ''' </summary>
    Public Sub SegmentSGPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3207 As String, ByRef DE7224 As String)
        Dim Temp As String
        Dim data As Object

        Temp = Right(Segment, Len(Segment) - 4)
        data = Split(Temp, Delimiter)

        If UBound(data) >= 0 Then DE8260 = data(0)
        If UBound(data) >= 1 Then DE1131 = data(1)
        If UBound(data) >= 2 Then DE3055 = data(2)
        If UBound(data) >= 3 Then DE3207 = data(3)
        If UBound(data) >= 4 Then DE7224 = data(4)
    End Sub
    Public Sub SegmentSGUWrite(ByRef DE9166 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE7168 As String, ByRef DE1050 As String, ByRef DE1049 As String, ByRef DE4513 As String)
        Dim Temp As String
        ' When DE9166 is empty, no SGU segment is written and EscribeSegmento is not called.
        If DE9166 <> "" Then
            ' All seven values become separate simple elements, in parameter order. DE6176 and
            ' DE7168 do not go through TratarTexto.
            Temp = "SGU+" & DESimp(TratarTexto(DE9166, 3)) & DESimp(TratarTexto(DE7299, 3)) & DESimp(DE6176) & DESimp(DE7168) & DESimp(TratarTexto(DE1050, 6)) & DESimp(TratarTexto(DE1049, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(Temp)
        End If
    End Sub
    Public Sub SegmentSGURead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9166 As String, ByRef DE7299 As String, ByRef DE6176 As String, ByRef DE7168 As String, ByRef DE1050 As String, ByRef DE1049 As String, ByRef DE4513 As String)
        Dim Temp As String
        Dim data As Object

        Temp = Right(Segment, Len(Segment) - 4)
        data = Split(Temp, Delimiter)

        If UBound(data) >= 0 Then DE9166 = data(0)
        If UBound(data) >= 1 Then DE7299 = data(1)
        If UBound(data) >= 2 Then DE6176 = data(2)
        If UBound(data) >= 3 Then DE7168 = data(3)
        If UBound(data) >= 4 Then DE1050 = data(4)
        If UBound(data) >= 5 Then DE1049 = data(5)
        If UBound(data) >= 6 Then DE4513 = data(6)
    End Sub
    Public Sub SegmentSPSWrite(ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE6074 As String, ByRef DE6173 As String, ByRef DE6174 As String, ByRef DE6173_1 As String, ByRef DE6174_1 As String, ByRef DE6173_2 As String, ByRef DE6174_2 As String, ByRef DE6173_3 As String, ByRef DE6174_3 As String, ByRef DE6173_4 As String, ByRef DE6174_4 As String)
        Dim Temp As String
        ' The first composite holds DE6071, DE6072 and DE6411, and DE6074 follows as a simple
        ' element.
        Temp = "SPS+" & DEComp(TratarTexto(DE6071, 3), DE6072, TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & DESimp(DE6074)
        ' Five DE6173/DE6174 pairs are added as composites in fixed order, and each pair is added
        ' even when both of its values are empty.
        Temp = Temp & DEComp(TratarTexto(DE6173, 3), DE6174, "", "", "", "", "", "", "", "")
        Temp = Temp & DEComp(TratarTexto(DE6173_1, 3), DE6174_1, "", "", "", "", "", "", "", "")
        Temp = Temp & DEComp(TratarTexto(DE6173_2, 3), DE6174_2, "", "", "", "", "", "", "", "")
        Temp = Temp & DEComp(TratarTexto(DE6173_3, 3), DE6174_3, "", "", "", "", "", "", "", "")
        Temp = Temp & DEComp(TratarTexto(DE6173_4, 3), DE6174_4, "", "", "", "", "", "", "", "")
        Temp = Temp & "'"
        EscribeSegmento(Temp)
    End Sub
    ''' <summary>
    ''' Positions map flat: data(0) to data(3) fill the first four fields, and data(4) to data(13)
    ''' fill the five pairs in order. For example, DE6173_2 comes from data(8).
    ''' </summary>
    Public Sub SegmentSPSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE6074 As String, ByRef DE6173 As String, ByRef DE6174 As String, ByRef DE6173_1 As String, ByRef DE6174_1 As String, ByRef DE6173_2 As String, ByRef DE6174_2 As String, ByRef DE6173_3 As String, ByRef DE6174_3 As String, ByRef DE6173_4 As String, ByRef DE6174_4 As String)
        Dim Temp As String
        Dim data As Object

        Temp = Right(Segment, Len(Segment) - 4)
        data = Split(Temp, Delimiter)

        If UBound(data) >= 0 Then DE6071 = data(0)
        If UBound(data) >= 1 Then DE6072 = data(1)
        If UBound(data) >= 2 Then DE6411 = data(2)
        If UBound(data) >= 3 Then DE6074 = data(3)
        If UBound(data) >= 4 Then DE6173 = data(4)
        If UBound(data) >= 5 Then DE6174 = data(5)
        If UBound(data) >= 6 Then DE6173_1 = data(6)
        If UBound(data) >= 7 Then DE6174_1 = data(7)
        If UBound(data) >= 8 Then DE6173_2 = data(8)
        If UBound(data) >= 9 Then DE6174_2 = data(9)
        If UBound(data) >= 10 Then DE6173_3 = data(10)
        If UBound(data) >= 11 Then DE6174_3 = data(11)
        If UBound(data) >= 12 Then DE6173_4 = data(12)
        If UBound(data) >= 13 Then DE6174_4 = data(13)
    End Sub
    Public Sub SegmentSTAWrite(ByRef DE6331 As String, ByRef DE6314 As String, ByRef DE6411 As String, ByRef DE6313 As String, ByRef DE6321 As String)
        Dim Temp As String
        ' When DE6331 is empty, no STA segment is written.
        If DE6331 <> "" Then
            ' DE6331 is a simple element and the other four values form one composite. Only DE6314
            ' is left outside TratarTexto.
            Temp = "STA+" & DESimp(TratarTexto(DE6331, 3)) & DEComp(DE6314, TratarTexto(DE6411, 3), TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), "", "", "", "", "", "") & "'"
            EscribeSegmento(Temp)
        End If
    End Sub
    Public Sub SegmentSTARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6331 As String, ByRef DE6314 As String, ByRef DE6411 As String, ByRef DE6313 As String, ByRef DE6321 As String)
        Dim Temp As String
        Dim data As Object

        Temp = Right(Segment, Len(Segment) - 4)
        data = Split(Temp, Delimiter)

        ' Up to five fields are filled by position, and any that are missing keep their prior
        ' values.
        If UBound(data) >= 0 Then DE6331 = data(0)
        If UBound(data) >= 1 Then DE6314 = data(1)
        If UBound(data) >= 2 Then DE6411 = data(2)
        If UBound(data) >= 3 Then DE6313 = data(3)
        If UBound(data) >= 4 Then DE6321 = data(4)
    End Sub
#End Region

End Class
