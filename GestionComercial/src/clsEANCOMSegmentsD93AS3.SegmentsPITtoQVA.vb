' Builds and parses the PIT, PRC, PRI, PSD, QTY and QVA segments as delimited text; PIT is only
' parsed. Each Write routine joins a literal tag and "+", the DEComp and DESimp results over its
' values, and a closing apostrophe, then passes the string to EscribeSegmento. Most values first
' go through TratarTexto with a numeric argument. Each Read routine drops the first four
' characters, splits the rest on the caller's delimiter and copies the pieces into its ByRef
' outputs by position.
Partial Public Class clsEANCOMSegmentsD93AS3

            ''' <summary>
            ''' Fills up to nine outputs, DE1082 from piece 0 through DE7083 from piece 8. An output
            ''' whose piece is absent keeps the value it came in with, so a reused variable can keep
            ''' a stale value from an earlier segment.
            ''' </summary>
            Public Sub SegmentPITRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE5377 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7011 As String, ByRef DE5495 As String, ByRef DE1222 As String, ByRef DE7083 As String)

                Dim AuxSegment As String
                Dim TempAux As Object
                ' Len - 4 removes the three-letter tag and the character after it. A Segment
                ' shorter than four characters gives a negative length, and Right raises an error
                ' for that.
                AuxSegment = Right(Segment, Len(Segment) - 4)
                ' Only the leading four characters are removed, so a terminator left on Segment
                ' ends up in the last piece.
                TempAux = Split(AuxSegment, Delimiter)
                ' Each UBound test stops the assignments at the number of pieces present. For
                ' example, "PIT+1:A" split on ":" gives {"1","A"}, UBound 1, so only DE1082 and
                ' DE1229 change.
                If UBound(TempAux) >= 0 Then DE1082 = TempAux(0)
                If UBound(TempAux) >= 1 Then DE1229 = TempAux(1)
                If UBound(TempAux) >= 2 Then DE5377 = TempAux(2)
                If UBound(TempAux) >= 3 Then DE1131 = TempAux(3)
                If UBound(TempAux) >= 4 Then DE3055 = TempAux(4)
                If UBound(TempAux) >= 5 Then DE7011 = TempAux(5)
                If UBound(TempAux) >= 6 Then DE5495 = TempAux(6)
                If UBound(TempAux) >= 7 Then DE1222 = TempAux(7)
                If UBound(TempAux) >= 8 Then DE7083 = TempAux(8)

            End Sub


            Public Sub SegmentPRCWrite(ByRef DE7187 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7186 As String, ByRef DE7186_1 As String)

                ' An empty DE7187 suppresses the whole PRC segment, and the other arguments are
                ' then ignored.
                If DE7187 <> "" Then
                    Dim BufStr As String

                    ' DEComp always receives ten arguments, with empty strings filling the slots
                    ' after DE7186_1. TratarTexto gets 17 for DE7187, 3 for the two codes and 35
                    ' for each DE7186 value.
                    BufStr = "PRC+" & DEComp(TratarTexto(DE7187, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7186, 35), TratarTexto(DE7186_1, 35), "", "", "", "", "") & "'"
                    EscribeSegmento(BufStr)
                End If

            End Sub

            ''' <summary>
            ''' Example: "PRC+AB:1::X" split on ":" sets DE7187 "AB", DE1131 "1", DE3055 "" and
            ''' DE7186 "X". DE7186_1 keeps its incoming value.
            ''' </summary>
            Public Sub SegmentPRCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7187 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7186 As String, ByRef DE7186_1 As String)

                Dim AuxSegment As String
                Dim TempAux As Object
                AuxSegment = Right(Segment, Len(Segment) - 4)
                TempAux = Split(AuxSegment, Delimiter)
                If UBound(TempAux) >= 0 Then DE7187 = TempAux(0)
                If UBound(TempAux) >= 1 Then DE1131 = TempAux(1)
                If UBound(TempAux) >= 2 Then DE3055 = TempAux(2)
                If UBound(TempAux) >= 3 Then DE7186 = TempAux(3)
                If UBound(TempAux) >= 4 Then DE7186_1 = TempAux(4)

            End Sub


            'Precio. Información de precio
            Public Sub SegmentPRIWrite(ByRef DE5125 As String, ByRef DE5118 As String, ByRef DE5375 As String, ByRef DE5387 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE5213 As String)

                Dim BufStr As String

                ' No value is tested first, so PRI is emitted on every call. DE5118 and DE5284
                ' reach DEComp unchanged, and DE5213 follows as a separate DESimp element.
                BufStr = "PRI+" & DEComp(TratarTexto(DE5125, 3), DE5118, TratarTexto(DE5375, 3), TratarTexto(DE5387, 3), DE5284, TratarTexto(DE6411, 3), "", "", "", "") & DESimp(TratarTexto(DE5213, 3)) & "'"
                EscribeSegmento(BufStr)

            End Sub

            ''' <summary>
            ''' Pieces beyond the seventh are ignored.
            ''' </summary>
            Public Sub SegmentPRIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5125 As String, ByRef DE5118 As String, ByRef DE5375 As String, ByRef DE5387 As String, ByRef DE5284 As String, ByRef DE6411 As String, ByRef DE5213 As String)

                Dim AuxSegment As String
                Dim TempAux As Object
                AuxSegment = Right(Segment, Len(Segment) - 4)
                TempAux = Split(AuxSegment, Delimiter)
                If UBound(TempAux) >= 0 Then DE5125 = TempAux(0)
                If UBound(TempAux) >= 1 Then DE5118 = TempAux(1)
                If UBound(TempAux) >= 2 Then DE5375 = TempAux(2)
                If UBound(TempAux) >= 3 Then DE5387 = TempAux(3)
                If UBound(TempAux) >= 4 Then DE5284 = TempAux(4)
                If UBound(TempAux) >= 5 Then DE6411 = TempAux(5)
                If UBound(TempAux) >= 6 Then DE5213 = TempAux(6)

            End Sub

            Public Sub SegmentPSDWrite(ByRef DE4407 As String, ByRef DE7039 As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE7045 As String, ByRef DE7047 As String, ByRef DE3237 As String, ByRef DE3236 As String)

                Dim BufStr As String

                ' Five parts in fixed order: two single elements, a composite of DE6071, DE6072
                ' and DE6411, two more single elements, then a composite of DE3237 and DE3236.
                ' DE6072 alone skips TratarTexto, and the segment is written on every call.
                BufStr = "PSD+" & DESimp(TratarTexto(DE4407, 3)) & DESimp(TratarTexto(DE7039, 3)) & DEComp(TratarTexto(DE6071, 3), DE6072, TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE7045, 3)) & DESimp(TratarTexto(DE7047, 3)) & DEComp(TratarTexto(DE3237, 3), TratarTexto(DE3236, 35), "", "", "", "", "", "", "", "") & "'"
                EscribeSegmento(BufStr)

            End Sub

            Public Sub SegmentPSDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4407 As String, ByRef DE7039 As String, ByRef DE6071 As String, ByRef DE6072 As String, ByRef DE6411 As String, ByRef DE7045 As String, ByRef DE7047 As String, ByRef DE3237 As String, ByRef DE3236 As String)
                Dim AuxSegment As String
                Dim TempAux As Object
                AuxSegment = Right(Segment, Len(Segment) - 4)
                TempAux = Split(AuxSegment, Delimiter)
                If UBound(TempAux) >= 0 Then DE4407 = TempAux(0)
                If UBound(TempAux) >= 1 Then DE7039 = TempAux(1)
                If UBound(TempAux) >= 2 Then DE6071 = TempAux(2)
                If UBound(TempAux) >= 3 Then DE6072 = TempAux(3)
                If UBound(TempAux) >= 4 Then DE6411 = TempAux(4)
                If UBound(TempAux) >= 5 Then DE7045 = TempAux(5)
                If UBound(TempAux) >= 6 Then DE7047 = TempAux(6)
                If UBound(TempAux) >= 7 Then DE3237 = TempAux(7)
                If UBound(TempAux) >= 8 Then DE3236 = TempAux(8)
            End Sub

            Public Sub SegmentQTYWrite(ByRef DE6063 As String, ByRef DE6060 As String, ByRef DE6411 As String)
                ' Both DE6063 and DE6060 must be non-empty, otherwise no QTY segment is written.
                ' DE6411 alone never triggers output.
                If DE6063 <> "" And DE6060 <> "" Then
                    Dim BufStr As String

                    ' DE6060 is passed to DEComp as given, without TratarTexto.
                    BufStr = "QTY+" & DEComp(TratarTexto(DE6063, 3), DE6060, TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & "'"
                    EscribeSegmento(BufStr)
                End If

            End Sub

            ''' <summary>
            ''' Example: "QTY+21:48:PCE" with Delimiter ":" leaves "21:48:PCE". It splits into three
            ''' pieces and sets DE6063 "21", DE6060 "48" and DE6411 "PCE".
            ''' </summary>
            Public Sub SegmentQTYRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6063 As String, ByRef DE6060 As String, ByRef DE6411 As String)
                Dim AuxSegment As String
                Dim TempAux As Object
                AuxSegment = Right(Segment, Len(Segment) - 4)
                TempAux = Split(AuxSegment, Delimiter)
                If UBound(TempAux) >= 0 Then DE6063 = TempAux(0)
                If UBound(TempAux) >= 1 Then DE6060 = TempAux(1)
                If UBound(TempAux) >= 2 Then DE6411 = TempAux(2)
            End Sub

            Public Sub SegmentQVAWrite(ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE4294 As String)

                Dim BufStr As String

                ' DE6064 is passed untouched while the other four go through TratarTexto. The
                ' segment is written even when every argument is empty.
                BufStr = "QVA+" & DEComp(DE6064, TratarTexto(DE6063, 3), "", "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4221, 3)) & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "", "", "") & "'"
                EscribeSegmento(BufStr)

            End Sub

            ''' <summary>
            ''' A Segment of exactly four characters leaves an empty string, which Split returns as
            ''' one empty piece. DE6064 then becomes "" and the other outputs keep their values.
            ''' </summary>
            Public Sub SegmentQVARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6064 As String, ByRef DE6063 As String, ByRef DE4221 As String, ByRef DE4295 As String, ByRef DE4294 As String)
                Dim AuxSegment As String
                Dim TempAux As Object
                AuxSegment = Right(Segment, Len(Segment) - 4)
                TempAux = Split(AuxSegment, Delimiter)
                If UBound(TempAux) >= 0 Then DE6064 = TempAux(0)
                If UBound(TempAux) >= 1 Then DE6063 = TempAux(1)
                If UBound(TempAux) >= 2 Then DE4221 = TempAux(2)
                If UBound(TempAux) >= 3 Then DE4295 = TempAux(3)
                If UBound(TempAux) >= 4 Then DE4294 = TempAux(4)
            End Sub


End Class
