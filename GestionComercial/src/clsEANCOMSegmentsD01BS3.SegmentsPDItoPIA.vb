' Builds and parses the EANCOM segments PDI, PER, PGI and PIA as flat strings. Each Write method
' starts from the tag plus "+", appends a simple element through DESimp and one or more composites
' through DEComp, closes with the apostrophe terminator and passes the text to EscribeSegmento, so
' segments come out in the order the caller invokes these methods. Each Read method drops the
' first four characters, splits the rest on one caller-supplied delimiter and copies the pieces by
' position into its ByRef arguments. The PGI and PIA writers emit nothing when their first element
' is empty, while PDI and PER always emit.
Partial Public Class clsEANCOMSegmentsD01BS3

#Region "   Programación de los segmentos   "

    ''' <summary>
    ''' Writes a PDI segment with one simple element and two four-component composites. Every value
    ''' goes through TratarTexto with its own numeric argument (3, 17 or 35) before assembly, and
    ''' each DEComp call receives ten values, of which the last six are always empty strings.
    ''' </summary>
    Public Sub SegmentPDIWrite(ByRef DE3499 As String,
                               ByRef DE3479 As String,
                               ByRef DE1131 As String,
                               ByRef DE3055 As String,
                               ByRef DE3478 As String,
                               ByRef DE3483 As String,
                               ByRef DE1131_1 As String,
                               ByRef DE3055_1 As String,
                               ByRef DE3482 As String)

        'La descripcion del segmento

        Dim Segment As String = "PDI+" _
                              + DESimp(TratarTexto(DE3499, 3)) _
                              + DEComp(TratarTexto(DE3479, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE3478, 35), _
                                       "", "", "", "", "", "") _
                              + DEComp(TratarTexto(DE3483, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE3482, 35), _
                                       "", "", "", "", "", "") _
                              + "'"

        ' No emptiness check comes before this call, so a PDI segment is written even when every
        ' argument is empty.
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Parses a PDI segment into nine values; Segment must be at least four characters long because
    ''' Right is given Len(Segment) - 4. A single Delimiter splits every boundary, so the pieces are
    ''' taken in flat order: index 0 is the simple element, 1 to 4 the first composite and 5 to 8
    ''' the second.
    ''' </summary>
    Public Sub SegmentPDIRead(ByRef Segment As String,
                              ByRef Delimiter As String,
                              ByRef DE3499 As String,
                              ByRef DE3479 As String,
                              ByRef DE1131 As String,
                              ByRef DE3055 As String,
                              ByRef DE3478 As String,
                              ByRef DE3483 As String,
                              ByRef DE1131_1 As String,
                              ByRef DE3055_1 As String,
                              ByRef DE3482 As String)

        'descomponemos DEtexto en subDE's
        Dim subDE = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' Each guard assigns only when the split produced that index, and arguments past the last
        ' piece keep the value the caller passed in. For example, "PDI+5:A" split on ":" yields
        ' two pieces, so only DE3499 and DE3479 change.
        If UBound(subDE) >= 0 Then
            DE3499 = subDE(0)
        End If
        If UBound(subDE) >= 1 Then
            DE3479 = subDE(1)
        End If
        If UBound(subDE) >= 2 Then
            DE1131 = subDE(2)
        End If
        If UBound(subDE) >= 3 Then
            DE3055 = subDE(3)
        End If
        If UBound(subDE) >= 4 Then
            DE3478 = subDE(4)
        End If
        If UBound(subDE) >= 5 Then
            DE3483 = subDE(5)
        End If
        If UBound(subDE) >= 6 Then
            DE1131_1 = subDE(6)
        End If
        If UBound(subDE) >= 7 Then
            DE3055_1 = subDE(7)
        End If
        If UBound(subDE) >= 8 Then
            DE3482 = subDE(8)
        End If

    End Sub

    ''' <summary>
    ''' Writes a PER segment with one simple element and a single composite whose components go to
    ''' TratarTexto with 3, 17, 3 and 35. It is written unconditionally, like PDI.
    ''' </summary>
    Public Sub SegmentPERWrite(ByRef DE2023 As String,
                               ByRef DE2025 As String,
                               ByRef DE1131 As String,
                               ByRef DE3055 As String,
                               ByRef DE2024 As String)

        'La descripcion del segmento

        Dim Segment As String = "PER+" _
                              + DESimp(TratarTexto(DE2023, 3)) _
                              + DEComp(TratarTexto(DE2025, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE2024, 35), _
                                       "", "", "", "", "", "") _
                              + "'"

        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Uses the same positional parse as SegmentPDIRead with five targets: index 0 fills DE2023 and
    ''' indices 1 to 4 fill the composite, and Segment must again be at least four characters long.
    ''' </summary>
    Public Sub SegmentPERRead(ByRef Segment As String,
                              ByRef Delimiter As String,
                              ByRef DE2023 As String,
                              ByRef DE2025 As String,
                              ByRef DE1131 As String,
                              ByRef DE3055 As String,
                              ByRef DE2024 As String)

        'descomponemos DEtexto en subDE's
        Dim subDE = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' With Segment "PER+IC:::X" and Delimiter ":", the remainder "IC:::X" splits into IC, "",
        ' "" and X. DE2023 becomes IC, DE2025 and DE1131 become empty, DE3055 becomes X, and
        ' DE2024 is left as passed in.
        If UBound(subDE) >= 0 Then
            DE2023 = subDE(0)
        End If
        If UBound(subDE) >= 1 Then
            DE2025 = subDE(1)
        End If
        If UBound(subDE) >= 2 Then
            DE1131 = subDE(2)
        End If
        If UBound(subDE) >= 3 Then
            DE3055 = subDE(3)
        End If
        If UBound(subDE) >= 4 Then
            DE2024 = subDE(4)
        End If

    End Sub

#End Region

#Region "  Añadido  "

    ''' <summary>
    ''' Writes a PGI segment only when DE5379 is non-empty, so an empty first element suppresses the
    ''' whole segment even if the composite holds values. The first component uses 25 as its
    ''' TratarTexto argument where PDI and PER use 3.
    ''' </summary>
    Public Sub SegmentPGIWrite(ByRef DE5379 As String,
                               ByRef DE5389 As String,
                               ByRef DE1131 As String,
                               ByRef DE3055 As String,
                               ByRef DE5388 As String)

        'La descripcion del segmento
        If DE5379 <> "" Then
            Dim Segment As String = "PGI+" _
                                  + DESimp(TratarTexto(DE5379, 3)) _
                                  + DEComp(TratarTexto(DE5389, 25), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE5388, 35), _
                                           "", "", "", "", "", "") _
                                  + "'"

            EscribeSegmento(Segment)
        End If

    End Sub

    ''' <summary>
    ''' Follows SegmentPGIWrite's layout, with index 0 going to DE5379 and indices 1 to 4 to the
    ''' composite. Unlike the writer, it has no emptiness check and always assigns whatever the
    ''' split provides.
    ''' </summary>
    Public Sub SegmentPGIRead(ByRef Segment As String,
                              ByRef Delimiter As String,
                              ByRef DE5379 As String,
                              ByRef DE5389 As String,
                              ByRef DE1131 As String,
                              ByRef DE3055 As String,
                              ByRef DE5388 As String)

        'descomponemos DEtexto en subDE's
        Dim subDE = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' A segment cut after the simple element, such as "PGI+1", yields one piece, which leaves
        ' the four composite outputs unchanged.
        If UBound(subDE) >= 0 Then
            DE5379 = subDE(0)
        End If
        If UBound(subDE) >= 1 Then
            DE5389 = subDE(1)
        End If
        If UBound(subDE) >= 2 Then
            DE1131 = subDE(2)
        End If
        If UBound(subDE) >= 3 Then
            DE3055 = subDE(3)
        End If
        If UBound(subDE) >= 4 Then
            DE5388 = subDE(4)
        End If

    End Sub

    ''' <summary>
    ''' Writes a PIA segment with one simple element followed by five composites, each ordered 7140,
    ''' 7143, 1131, 3055 with TratarTexto arguments 35, 3, 17 and 3. Only DE4347 gates output: when
    ''' it is empty nothing is written, whatever the twenty composite values hold.
    ''' </summary>
    Public Sub SegmentPIAWrite(ByRef DE4347 As String,
                               ByRef DE7140 As String,
                               ByRef DE7143 As String,
                               ByRef DE1131 As String,
                               ByRef DE3055 As String,
                               ByRef DE7140_1 As String,
                               ByRef DE7143_1 As String,
                               ByRef DE1131_1 As String,
                               ByRef DE3055_1 As String,
                               ByRef DE7140_2 As String,
                               ByRef DE7143_2 As String,
                               ByRef DE1131_2 As String,
                               ByRef DE3055_2 As String,
                               ByRef DE7140_3 As String,
                               ByRef DE7143_3 As String,
                               ByRef DE1131_3 As String,
                               ByRef DE3055_3 As String,
                               ByRef DE7140_4 As String,
                               ByRef DE7143_4 As String,
                               ByRef DE1131_4 As String,
                               ByRef DE3055_4 As String)

        'La descripcion del segmento

        If DE4347 <> "" Then
            ' DEComp is called for all five groups whether or not a group has values, and whatever
            ' it returns for an empty group is placed in sequence before the terminator.
            Dim Segment As String = "PIA+" _
                                  + DESimp(TratarTexto(DE4347, 3)) _
                                  + DEComp(TratarTexto(DE7140, 35), TratarTexto(DE7143, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), _
                                           "", "", "", "", "", "") _
                                  + DEComp(TratarTexto(DE7140_1, 35), TratarTexto(DE7143_1, 3), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), _
                                           "", "", "", "", "", "") _
                                  + DEComp(TratarTexto(DE7140_2, 35), TratarTexto(DE7143_2, 3), TratarTexto(DE1131_2, 17), TratarTexto(DE3055_2, 3), _
                                           "", "", "", "", "", "") _
                                  + DEComp(TratarTexto(DE7140_3, 35), TratarTexto(DE7143_3, 3), TratarTexto(DE1131_3, 17), TratarTexto(DE3055_3, 3), _
                                           "", "", "", "", "", "") _
                                  + DEComp(TratarTexto(DE7140_4, 35), TratarTexto(DE7143_4, 3), TratarTexto(DE1131_4, 17), TratarTexto(DE3055_4, 3), _
                                           "", "", "", "", "", "") _
                                  + "'"

            EscribeSegmento(Segment)
        End If

    End Sub

#End Region

End Class
