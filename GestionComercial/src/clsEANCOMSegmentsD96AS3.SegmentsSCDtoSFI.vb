' Converts data-element values to and from text segments for the SCD, SEG, SEL, SEQ and SFI tags,
' inside a partial class whose other parts hold the helpers these methods call. Each Write method
' passes most values through TratarTexto with a per-field number, joins the results behind the tag
' with DESimp for single elements and DEComp for grouped ones, appends an apostrophe and hands the
' string to EscribeSegmento. Each Read method drops the first four characters, splits the rest on
' the caller's delimiter and copies the pieces by position into its ByRef parameters. For a given
' tag, Read takes its values in the same order as Write.
Partial Public Class clsEANCOMSegmentsD96AS3

    Public Sub SegmentSCDWrite(ByRef DE7497 As String, ByRef DE7512 As String, ByRef DE7405 As String, _
                               ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                               ByRef DE4405 As String, ByRef DE1222 As String, ByRef DE7164 As String, _
                               ByRef DE1050 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, _
                               ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)
        '*****************************************************
        'Segment SCD - Start part
        '*****************************************************
        Dim Segment As String
        ' Nothing is written when the first value is empty, so the whole segment is skipped rather
        ' than emitted with blank leading content.
        If DE7497 <> "" Then
            ' Grouping follows the DEComp calls: DE7512 with DE7405, DE3039 with DE1131 and
            ' DE3055, DE7164 with DE1050, and the last five values together, while the other three
            ' values go out singly through DESimp.
            Segment = "SCD+" & DESimp(TratarTexto(DE7497, 3)) & _
                DEComp(TratarTexto(DE7512, 35), TratarTexto(DE7405, 3)) & _
                DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3)) & _
                DESimp(TratarTexto(DE4405, 3)) & _
                DESimp(DE1222) & _
                DEComp(TratarTexto(DE7164, 12), TratarTexto(DE1050, 6)) & _
                DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE7036, 35), TratarTexto(DE7036_1, 35)) & "'"
            EscribeSegmento(Segment)
        End If
    End Sub


    Public Sub SegmentSCDRead(ByRef Segment As String, _
                              ByRef Delimiter As String, _
                              ByRef DE7497 As String, _
                              ByRef DE7512 As String, _
                              ByRef DE7405 As String, _
                              ByRef DE3039 As String, _
                              ByRef DE1131 As String, _
                              ByRef DE3055 As String, _
                              ByRef DE4405 As String, _
                              ByRef DE1222 As String, _
                              ByRef DE7164 As String, _
                              ByRef DE1050 As String, _
                              ByRef DE7037 As String, _
                              ByRef DE1131_1 As String, _
                              ByRef DE3055_1 As String, _
                              ByRef DE7036 As String, _
                              ByRef DE7036_1 As String)
        '*****************************************************
        'Segment SCD - End part
        '*****************************************************

        Dim Elements As Object
        Dim TextoSegmento As String

        ' Right keeps Len minus 4 characters, so "SCD+X+Y" (seven characters) gives "X+Y"; a
        ' Segment shorter than four characters yields a negative length, which Right rejects with
        ' an error.
        TextoSegmento = Right(Segment, Len(Segment) - 4) 'take off the Segment-identifier
        ' Only this one delimiter is used, so pieces are mapped purely by position, and the
        ' caller's choice of delimiter decides how grouped values fall into the fifteen
        ' parameters.
        Elements = Split(TextoSegmento, Delimiter)

        ' Each parameter is assigned only if its position exists: with "X+Y" and "+", UBound is 1,
        ' DE7497 and DE7512 get "X" and "Y", and the other thirteen ByRef arguments keep the
        ' values they had on entry.
        If UBound(Elements) >= 0 Then DE7497 = Elements(0)
        If UBound(Elements) >= 1 Then DE7512 = Elements(1)
        If UBound(Elements) >= 2 Then DE7405 = Elements(2)
        If UBound(Elements) >= 3 Then DE3039 = Elements(3)
        If UBound(Elements) >= 4 Then DE1131 = Elements(4)
        If UBound(Elements) >= 5 Then DE3055 = Elements(5)
        If UBound(Elements) >= 6 Then DE4405 = Elements(6)
        If UBound(Elements) >= 7 Then DE1222 = Elements(7)
        If UBound(Elements) >= 8 Then DE7164 = Elements(8)
        If UBound(Elements) >= 9 Then DE1050 = Elements(9)
        If UBound(Elements) >= 10 Then DE7037 = Elements(10)
        If UBound(Elements) >= 11 Then DE1131_1 = Elements(11)
        If UBound(Elements) >= 12 Then DE3055_1 = Elements(12)
        If UBound(Elements) >= 13 Then DE7036 = Elements(13)
        ' The last assigned piece holds everything after the final delimiter, including the
        ' closing apostrophe if the caller left it on Segment.
        If UBound(Elements) >= 14 Then DE7036_1 = Elements(14)

    End Sub

    Public Sub SegmentSEGWrite(ByRef DE9166 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        '*****************************************************
        'Segment SEG - Start part
        '*****************************************************
        Dim Segment As String

        ' As with SCD, an empty DE9166 suppresses the segment entirely.
        If DE9166 <> "" Then
            ' Three single elements, each passed through TratarTexto with 3.
            Segment = "SEG+" & DESimp(TratarTexto(DE9166, 3)) & DESimp(TratarTexto(DE1507, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentSEGRead(ByRef Segment As String, _
                              ByRef Delimiter As String, _
                              ByRef DE9166 As String, _
                              ByRef DE1507 As String, _
                              ByRef DE4513 As String)
        '*****************************************************
        'Segment SEG - End part
        '*****************************************************
        Dim Elements As Object
        Dim TextoSegmento As String

        ' With Delimiter "+", "SEG+1+2+3" gives TextoSegmento = "1+2+3", and DE9166, DE1507 and DE4513 become
        ' "1", "2" and "3".
        TextoSegmento = Right(Segment, Len(Segment) - 4) 'take off the Segment-identifier
        Elements = Split(TextoSegmento, Delimiter)

        ' Missing trailing pieces leave DE1507 or DE4513 unchanged rather than cleared.
        If UBound(Elements) >= 0 Then DE9166 = Elements(0)
        If UBound(Elements) >= 1 Then DE1507 = Elements(1)
        If UBound(Elements) >= 2 Then DE4513 = Elements(2)
    End Sub

    Public Sub SegmentSELWrite(ByRef DE9308 As String, ByRef DE9303 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9302 As String, ByRef DE4517 As String)
        '*****************************************************
        'Segment SEL - Start part
        '*****************************************************
        Dim Segment As String

        ' An empty DE9308 means no SEL segment is written.
        If DE9308 <> "" Then
            ' DE9308 is passed through TratarTexto with 10 and DE9302 with 35, the rest with 3;
            ' the middle four values form one DEComp group.
            Segment = "SEL+" & DESimp(TratarTexto(DE9308, 10)) & _
                    DEComp(TratarTexto(DE9303, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE9302, 35)) & _
                    DESimp(TratarTexto(DE4517, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentSELRead(ByRef Segment As String, _
                              ByRef Delimiter As String, _
                              ByRef DE9308 As String, _
                              ByRef DE9303 As String, _
                              ByRef DE1131 As String, _
                              ByRef DE3055 As String, _
                              ByRef DE9302 As String, _
                              ByRef DE4517 As String)
        '*****************************************************
        'Segment SEL - End part
        '*****************************************************
        Dim Elements As Object
        Dim TextoSegmento As String

        TextoSegmento = Right(Segment, Len(Segment) - 4) 'take off the Segment-identifier
        Elements = Split(TextoSegmento, Delimiter)

        ' Positions 1 to 4 receive the four values that Write puts into one DEComp group, but here
        ' they are separate pieces of the same split.
        If UBound(Elements) >= 0 Then DE9308 = Elements(0)
        If UBound(Elements) >= 1 Then DE9303 = Elements(1)
        If UBound(Elements) >= 2 Then DE1131 = Elements(2)
        If UBound(Elements) >= 3 Then DE3055 = Elements(3)
        If UBound(Elements) >= 4 Then DE9302 = Elements(4)
        If UBound(Elements) >= 5 Then DE4517 = Elements(5)

    End Sub

    Public Sub SegmentSEQWrite(ByRef DE1245 As String, ByRef DE1050 As String, ByRef DE1159 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        '*****************************************************
        'Segment SEQ - Start part
        '*****************************************************
        Dim Segment As String

        ' Unlike the other Write methods here, there is no empty check, so an SEQ segment is
        ' emitted on every call even when all five values are empty.
        Segment = "SEQ+" & DESimp(TratarTexto(DE1245, 3)) & _
                DEComp(TratarTexto(DE1050, 6), TratarTexto(DE1159, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3)) & "'"
        EscribeSegmento(Segment)

    End Sub

    Public Sub SegmentSEQRead(ByRef Segment As String, _
                              ByRef Delimiter As String, _
                              ByRef DE1245 As String, _
                              ByRef DE1050 As String, _
                              ByRef DE1159 As String, _
                              ByRef DE1131 As String, _
                              ByRef DE3055 As String)
        '*****************************************************
        'Segment SEQ - End part
        '*****************************************************
        Dim Elements As Object
        Dim TextoSegmento As String

        TextoSegmento = Right(Segment, Len(Segment) - 4) 'take off the Segment-identifier
        Elements = Split(TextoSegmento, Delimiter)

        ' With "+", "SEQ+7" gives TextoSegmento "7" and a single piece, so UBound is 0, only
        ' DE1245 is set to "7", and the other four keep their prior values.
        If UBound(Elements) >= 0 Then DE1245 = Elements(0)
        If UBound(Elements) >= 1 Then DE1050 = Elements(1)
        If UBound(Elements) >= 2 Then DE1159 = Elements(2)
        If UBound(Elements) >= 3 Then DE1131 = Elements(3)
        If UBound(Elements) >= 4 Then DE3055 = Elements(4)

    End Sub

    Public Sub SegmentSFIWrite(ByRef DE7164 As String, _
                               ByRef DE4046 As String, ByRef DE4044 As String, _
                               ByRef DE4039 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                               ByRef DE4038 As String, ByRef DE4513 As String)
        '*****************************************************
        'Segment SFI - Start part
        '*****************************************************
        Dim Segment As String

        ' An empty DE7164 skips the SFI segment.
        If DE7164 <> "" Then
            ' DE4046 goes into its DEComp group untouched, while DE4044 is passed through
            ' TratarTexto with 70, the largest number used in this file.
            Segment = "SFI+" & DESimp(TratarTexto(DE7164, 12)) & _
                    DEComp(DE4046, TratarTexto(DE4044, 70)) & _
                    DEComp(TratarTexto(DE4039, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4038, 35)) & _
                    DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(Segment)
        End If

    End Sub

End Class
