' Builds EANCOM FTX, GDS, GEI and GID segment text and takes received segment text apart into
' separate values. Each Read method drops the first four characters of the segment, splits the
' rest on the caller's delimiter and copies the pieces, by position, into its ByRef outputs. Each
' Write method starts from the tag, such as "GDS+", and adds the values after passing them through
' TratarTexto, DEComp and DESimp. It then closes the text with an apostrophe and hands it to
' EscribeSegmento. The Read methods use no class state; only the Write methods depend on other
' members of this class.
Partial Public Class clsEANCOMSegmentsD01BS3

#Region " ////////// Segmentos //////////"

#Region "  FTX "

    ''' <summary>
    ''' Outputs are filled by position, whatever their names. For example, Segment "FTX+AAI+++texto"
    ''' with Delimiter "+" gives Datosentrada "AAI+++texto" and the pieces "AAI", "", "", "texto".
    ''' So DE4451 = "AAI", DE4453 = "", DE4441 = "" and DE1131 = "texto", and the outputs from
    ''' DE3055 on are left unchanged.
    ''' </summary>
    Public Sub SegmentFTXRead(ByRef Segment As String, ByRef Delimiter As String, _
                                    ByRef DE4451 As String, ByRef DE4453 As String, _
                                    ByRef DE4441 As String, _
                                    ByRef DE1131 As String, ByRef DE3055 As String, _
                                    ByRef DE4440 As String, ByRef DE4440_1 As String, ByRef DE4440_2 As String, _
                                    ByRef DE4440_3 As String, ByRef DE4440_4 As String, _
                                    ByRef DE3453 As String, _
                                    ByRef DE4447 As String)

        ' Campos is untyped, so it holds whatever array Split returns.
        Dim Datosentrada As String, Campos
        'FTX+AAI+'  = >DE4451
        '          <      >DE4453
        '          <      >DE4441

        '          <  +DE1131
        '          < :DE3055
        '          <  +DE4440
        '          < :DE4440
        '          < :DE4440
        '          < :DE4440
        '          < :DE4440
        '          < :DE4440
        '          <  +DE3453
        '          <  +DE4447
        Datosentrada = Right(Segment, Len(Segment) - 4)
        ' Only the one Delimiter is used to split, so components joined by a different separator
        ' stay together inside one field. This shifts the positions of every later output.
        Campos = Split(Datosentrada, Delimiter)

        ' Each output is assigned only when its index exists, so outputs past the last piece keep
        ' the value the caller passed in. An empty remainder still yields one empty piece, which
        ' lands in DE4451.
        If UBound(Campos) >= 0 Then DE4451 = Campos(0)
        If UBound(Campos) >= 1 Then DE4453 = Campos(1)
        If UBound(Campos) >= 2 Then DE4441 = Campos(2)
        If UBound(Campos) >= 3 Then DE1131 = Campos(3)
        If UBound(Campos) >= 4 Then DE3055 = Campos(4)
        If UBound(Campos) >= 5 Then DE4440 = Campos(5)
        If UBound(Campos) >= 6 Then DE4440_1 = Campos(6)
        If UBound(Campos) >= 7 Then DE4440_2 = Campos(7)
        If UBound(Campos) >= 8 Then DE4440_3 = Campos(8)
        If UBound(Campos) >= 9 Then DE4440_4 = Campos(9)
        If UBound(Campos) >= 10 Then DE3453 = Campos(10)
        ' Pieces after index 11 are ignored.
        If UBound(Campos) >= 11 Then DE4447 = Campos(11)

    End Sub

#End Region

#Region "  GDS "

    Public Sub SegmentGDSWrite(ByRef DE7085 As String, _
                                ByRef DE1131 As String, ByRef DE3055 As String)

        'GDS+  <  +DE7085
        '       < :DE1131
        '       < :DE3055

        Dim Segmento As String, ElementoCompuesto As String
        ' The four-character tag matches the four characters that SegmentGDSRead strips back off.
        Segmento = "GDS+"

        ' The three values go in as the first components of one composite element, and the last
        ' seven slots are passed as empty strings.
        ElementoCompuesto = DEComp(TratarTexto(DE7085, 3), TratarTexto(DE1131, 17), _
                               TratarTexto(DE3055, 3), "", "", "", "", "", "", "")

        ' The apostrophe terminates the segment before it is written.
        Segmento = Segmento & ElementoCompuesto & "'"
        EscribeSegmento(Segmento)
    End Sub

    Public Sub SegmentGDSRead(ByRef Segment As String, ByRef Delimiter As String, _
                                ByRef DE7085 As String, ByRef DE1131 As String, ByRef DE3055 As String)

        'GDS+  <  +DE7085
        '       < :DE1131
        '       < :DE3055

        Dim Datosentrada As String, Campos
        ' Right is given Len(Segment) - 4, so a Segment shorter than four characters gives a
        ' negative length, which raises an exception. A terminator left at the end of Segment
        ' stays attached to the last field.
        Datosentrada = Right(Segment, Len(Segment) - 4)
        Campos = Split(Datosentrada, Delimiter)

        ' Outputs are assigned the same way as in SegmentFTXRead: a missing position leaves its
        ' output unchanged.
        If UBound(Campos) >= 0 Then DE7085 = Campos(0)
        If UBound(Campos) >= 1 Then DE1131 = Campos(1)
        If UBound(Campos) >= 2 Then DE3055 = Campos(2)
    End Sub

#End Region

#Region "  GEI "

    Public Sub SegmentGEIWrite(ByRef DE9649 As String, _
                                ByRef DE7365 As String, _
                                ByRef DE1131 As String, ByRef DE3055 As String, _
                                ByRef DE7364 As String, _
                                ByRef DE7187 As String)

        'GEI+  <  +DE9649
        '       < :DE7365

        '       < :DE1131
        '       < :DE3055
        '       < :DE7364

        '       < :DE7187

        Dim Segmento As String
        ' With an empty DE9649, nothing at all is written, even when the other values are filled.
        If DE9649 = "" Then Exit Sub
        ' The layout is one simple element, then a composite with four filled slots and six empty
        ' ones, then a second simple element, all after the "GEI+" tag.
        Segmento = "GEI+" & DESimp(TratarTexto(DE9649, 3)) & _
                       DEComp(TratarTexto(DE7365, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7364, 35), "", "", "", "", "", "") & _
                       DESimp(TratarTexto(DE7187, 17)) & "'"
        EscribeSegmento(Segmento)
    End Sub

    Public Sub SegmentGEIRead(ByRef Segment As String, ByRef Delimiter As String, _
                                ByRef DE9649 As String, _
                                ByRef DE7365 As String, _
                                ByRef DE1131 As String, ByRef DE3055 As String, _
                                ByRef DE7364 As String, _
                                ByRef DE7187 As String)

        'GEI+  <  +DE9649
        '       < :DE7365

        '       < :DE1131
        '       < :DE3055
        '       < :DE7364

        '       < :DE7187

        Dim Datosentrada As String, Campos
        ' Parsing follows the same strip-four-then-split pattern, so its positions match the order
        ' used by SegmentGEIWrite.
        Datosentrada = Right(Segment, Len(Segment) - 4)
        Campos = Split(Datosentrada, Delimiter)

        ' DE9649 through DE7187 take pieces 0 to 5 in order.
        If UBound(Campos) >= 0 Then DE9649 = Campos(0)
        If UBound(Campos) >= 1 Then DE7365 = Campos(1)
        If UBound(Campos) >= 2 Then DE1131 = Campos(2)
        If UBound(Campos) >= 3 Then DE3055 = Campos(3)
        If UBound(Campos) >= 4 Then DE7364 = Campos(4)
        If UBound(Campos) >= 5 Then DE7187 = Campos(5)

    End Sub

#End Region

#Region "  GID "

    Public Sub SegmentGIDWrite(ByRef DE1496 As String, _
                                ByRef DE7224 As String, ByRef DE7065 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7064 As String, ByRef DE7233 As String, _
                                ByRef DE7224_1 As String, ByRef DE7065_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7064_1 As String, ByRef DE7233_1 As String, _
                                ByRef DE7224_2 As String, ByRef DE7065_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE7064_2 As String, ByRef DE7233_2 As String, _
                                ByRef DE7224_3 As String, ByRef DE7065_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7064_3 As String, ByRef DE7233_3 As String, _
                                ByRef DE7224_4 As String, ByRef DE7065_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE7064_4 As String, ByRef DE7233_4 As String)

        '<GID+  <  +DE1496
        '       < ++DE7224
        '       < :DE7065
        '       < :DE1131
        '       < :DE3055
        '       < :DE7064
        '       < :DE7233

        '       < +DE7224
        '       < :DE7065
        '       < :DE1131
        '       < :DE3055
        '       < :DE7064
        '       < :DE7233

        '       < +DE7224
        '       < :DE7065
        '       < :DE1131
        '       < :DE3055
        '       < :DE7064
        '       < :DE7233

        '       < +DE7224
        '       < :DE7065
        '       < :DE1131
        '       < :DE3055
        '       < :DE7064
        '       < :DE7233

        '       < +DE7224
        '       < :DE7065
        '       < :DE1131
        '       < :DE3055
        '       < :DE7064
        '       < :DE7233>

        Dim Segmento As String
        ' Five composites are always appended, one for each numbered group, with no early exit, so
        ' all-empty groups still produce composites. DE1496 and each DE7224 value go straight to
        ' DESimp or DEComp, while the other values pass through TratarTexto first.
        Segmento = "GID+" & DESimp(DE1496) & _
                       DEComp(DE7224, TratarTexto(DE7065, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE7064, 35), TratarTexto(DE7233, 3), _
                                                                                        "", "", "", "") & _
                       DEComp(DE7224_1, TratarTexto(DE7065_1, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7064_1, 35), TratarTexto(DE7233_1, 3), _
                                                                                        "", "", "", "") & _
                       DEComp(DE7224_2, TratarTexto(DE7065_2, 17), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), TratarTexto(DE7064_2, 35), TratarTexto(DE7233_2, 3), _
                                                                                        "", "", "", "") & _
                       DEComp(DE7224_3, TratarTexto(DE7065_3, 17), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), TratarTexto(DE7064_3, 35), TratarTexto(DE7233_3, 3), _
                                                                                        "", "", "", "") & _
                       DEComp(DE7224_4, TratarTexto(DE7065_4, 17), TratarTexto(DE1131_4, 17), TratarTexto(DE3055_4, 3), TratarTexto(DE7064_4, 35), TratarTexto(DE7233_4, 3), _
                                                                                        "", "", "", "") & "'"
        ' The segment is handed on only after all five groups have been joined and terminated.
        EscribeSegmento(Segmento)

    End Sub

#End Region

#End Region

End Class
