' Builds and parses three related segments (GIN, GIR and GIS) as plain strings. Each writer checks
' its required inputs, then joins a tag, a simple element and composite elements built by DESimp
' and DEComp from TratarTexto-limited values. It closes the text with an apostrophe and hands it
' to EscribeSegmento. Each reader cuts off the four-character tag and splits the rest on the
' caller's delimiter. It then copies fields by position into its ByRef arguments.
Partial Public Class clsEANCOMSegmentsD93AS3

    Public Sub SegmentGINWrite(ByRef DE7405 As String, ByRef DE7402 As String, ByRef DE7402_1 As String, ByRef DE7402_2 As String, ByRef DE7402_3 As String, ByRef DE7402_4 As String, ByRef DE7402_5 As String, ByRef DE7402_6 As String, ByRef DE7402_7 As String, ByRef DE7402_8 As String, ByRef DE7402_9 As String)

        Dim Segment As String

        ' Both the first value and the first 7402 value must be non-empty, otherwise nothing is
        ' written at all. The remaining 7402 values are optional.
        If DE7405 <> "" And DE7402 <> "" Then
            ' The ten 7402 values are emitted as five composites of two filled components each,
            ' with the other eight component slots passed as empty strings. Values go in with a
            ' limit of 35 and the leading simple value with 3.
            Segment = "GIN+" + _
                        DESimp(TratarTexto(DE7405, 3)) + _
                        DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7402_1, 35), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_2, 35), TratarTexto(DE7402_3, 35), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_4, 35), TratarTexto(DE7402_5, 35), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_6, 35), TratarTexto(DE7402_7, 35), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_8, 35), TratarTexto(DE7402_9, 35), "", "", "", "", "", "", "", "") + _
                        "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentGINRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7405 As String, ByRef DE7402 As String, ByRef DE7402_1 As String, ByRef DE7402_2 As String, ByRef DE7402_3 As String, ByRef DE7402_4 As String, ByRef DE7402_5 As String, ByRef DE7402_6 As String, ByRef DE7402_7 As String, ByRef DE7402_8 As String, ByRef DE7402_9 As String)
        Dim vCad As String
        Dim Campos
        ' Segment must hold at least the four tag characters, because a shorter string makes Len
        ' minus 4 negative and Right raises an exception.
        vCad = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)
        Campos = Microsoft.VisualBasic.Split(vCad, Delimiter)
        ' Only fields that exist are copied, so arguments past the last field keep whatever value
        ' the caller passed in. For example, "GIN+BJ+123" split on "+" sets DE7405 to "BJ" and
        ' DE7402 to "123", leaving DE7402_1 to DE7402_9 unchanged.
        If UBound(Campos) >= 0 Then DE7405 = Campos(0)
        If UBound(Campos) >= 1 Then DE7402 = Campos(1)
        If UBound(Campos) >= 2 Then DE7402_1 = Campos(2)
        If UBound(Campos) >= 3 Then DE7402_2 = Campos(3)
        If UBound(Campos) >= 4 Then DE7402_3 = Campos(4)
        If UBound(Campos) >= 5 Then DE7402_4 = Campos(5)
        If UBound(Campos) >= 6 Then DE7402_5 = Campos(6)
        If UBound(Campos) >= 7 Then DE7402_6 = Campos(7)
        If UBound(Campos) >= 8 Then DE7402_7 = Campos(8)
        If UBound(Campos) >= 9 Then DE7402_8 = Campos(9)
        If UBound(Campos) >= 10 Then DE7402_9 = Campos(10)
    End Sub


    Public Sub SegmentGIRWrite(ByRef DE7297 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE7402_1 As String, ByRef DE7405_1 As String, ByRef DE7402_2 As String, ByRef DE7405_2 As String, ByRef DE7402_3 As String, ByRef DE7405_3 As String, ByRef DE7402_4 As String, ByRef DE7405_4 As String)

        Dim Segment As String

        ' Output is written only when the first value and the first 7402 are present. The later
        ' pairs may be empty.
        If DE7297 <> "" And DE7402 <> "" Then
            ' Each composite pairs a 7402 value (limit 35) with the 7405 value at the same suffix
            ' (limit 3), so the arguments are read in alternating order.
            Segment = "GIR+" + _
                        DESimp(TratarTexto(DE7297, 3)) + _
                        DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7405, 3), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_1, 35), TratarTexto(DE7405_1, 3), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_2, 35), TratarTexto(DE7405_2, 3), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_3, 35), TratarTexto(DE7405_3, 3), "", "", "", "", "", "", "", "") + _
                        DEComp(TratarTexto(DE7402_4, 35), TratarTexto(DE7405_4, 3), "", "", "", "", "", "", "", "") + _
                        "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentGIRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7297 As String, ByRef DE7402 As String, ByRef DE7405 As String, ByRef DE7402_1 As String, ByRef DE7405_1 As String, ByRef DE7402_2 As String, ByRef DE7405_2 As String, ByRef DE7402_3 As String, ByRef DE7405_3 As String, ByRef DE7402_4 As String, ByRef DE7405_4 As String)
        Dim vCad As String
        Dim Campos
        vCad = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)
        Campos = Microsoft.VisualBasic.Split(vCad, Delimiter)
        ' Fields map in the same alternating order as the writer's arguments: 7402 at odd
        ' positions and 7405 at even positions after the first field.
        If UBound(Campos) >= 0 Then DE7297 = Campos(0)
        If UBound(Campos) >= 1 Then DE7402 = Campos(1)
        If UBound(Campos) >= 2 Then DE7405 = Campos(2)
        If UBound(Campos) >= 3 Then DE7402_1 = Campos(3)
        If UBound(Campos) >= 4 Then DE7405_1 = Campos(4)
        If UBound(Campos) >= 5 Then DE7402_2 = Campos(5)
        If UBound(Campos) >= 6 Then DE7405_2 = Campos(6)
        If UBound(Campos) >= 7 Then DE7402_3 = Campos(7)
        If UBound(Campos) >= 8 Then DE7405_3 = Campos(8)
        If UBound(Campos) >= 9 Then DE7402_4 = Campos(9)
        If UBound(Campos) >= 10 Then DE7405_4 = Campos(10)
    End Sub


    Public Sub SegmentGISWrite(ByRef DE7365 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7187 As String)
        Dim Segment As String
        ' Only DE7365 is required, and the other three values may be empty.
        If DE7365 <> "" Then
            ' All four values share a single composite, with 7187 allowed 17 characters and the
            ' others 3, and the last six component slots passed empty.
            Segment = "GIS+" + _
                        DEComp(TratarTexto(DE7365, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7187, 17), "", "", "", "", "", "") + _
                        "'"
            EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentGISRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7365 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7187 As String)
        Dim vCad As String
        Dim Campos
        vCad = Microsoft.VisualBasic.Right(Segment, Microsoft.VisualBasic.Len(Segment) - 4)
        Campos = Microsoft.VisualBasic.Split(vCad, Delimiter)
        ' Up to four fields are taken by position, and any extra fields beyond the fourth are
        ' ignored.
        If UBound(Campos) >= 0 Then DE7365 = Campos(0)
        If UBound(Campos) >= 1 Then DE1131 = Campos(1)
        If UBound(Campos) >= 2 Then DE3055 = Campos(2)
        If UBound(Campos) >= 3 Then DE7187 = Campos(3)

    End Sub


End Class
