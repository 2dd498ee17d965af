' Builds and parses the EANCOM segments PCI, PGI, PIA and PIT as delimited text. Each write
' routine joins a segment tag, values passed through TratarTexto, DESimp and DEComp, and a closing
' apostrophe, then hands the string to EscribeSegmento. Each read routine takes a whole segment
' string, drops its first four characters and splits the rest on a caller-given delimiter. It then
' copies the pieces, by position, into its ByRef arguments. The read routines use only their own
' arguments, so they need no set-up call before them.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class clsEANCOMSegmentsD93AS3

    ''' <summary>
    ''' Fills DE4233 from the first piece and the nine DE7102 arguments from the next pieces in
    ''' order, with DE8275 taken from piece twelve.
    ''' </summary>
    Public Sub SegmentPCIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4233 As String, _
                            ByRef DE7102 As String, ByRef DE7102_1 As String, ByRef DE7102_2 As String, ByRef DE7102_3 As String, ByRef DE7102_4 As String, _
                            ByRef DE7102_5 As String, ByRef DE7102_6 As String, ByRef DE7102_7 As String, ByRef DE7102_8 As String, ByRef DE7102_9 As String, _
                            ByRef DE8275 As String)
        ' Declared as Object, so UBound and indexing are resolved at run time, which Option Strict
        ' Off permits.
        Dim arrCorte As Object
        Dim strCorte As String

        ' Removes the three-letter tag and the separator after it, so "PCI+A+B" leaves "A+B". A
        ' Segment shorter than four characters gives a negative length, and VB.Right then throws
        ' ArgumentException.
        strCorte = VB.Right(Segment, Len(Segment) - 4)
        arrCorte = Split(strCorte, Delimiter)

        ' Each guard stops an index error on short segments. Arguments past the last piece keep
        ' whatever the caller passed in. For example, "PCI+ABC" split on "+" gives one piece,
        ' UBound 0, so only DE4233 changes. An empty remainder still yields one empty piece, so
        ' DE4233 becomes "".
        If UBound(arrCorte) >= 0 Then
            DE4233 = arrCorte(0)
        End If
        If UBound(arrCorte) >= 1 Then
            DE7102 = arrCorte(1)
        End If
        If UBound(arrCorte) >= 2 Then
            DE7102_1 = arrCorte(2)
        End If
        If UBound(arrCorte) >= 3 Then
            DE7102_2 = arrCorte(3)
        End If
        If UBound(arrCorte) >= 4 Then
            DE7102_3 = arrCorte(4)
        End If
        If UBound(arrCorte) >= 5 Then
            DE7102_4 = arrCorte(5)
        End If
        If UBound(arrCorte) >= 6 Then
            DE7102_5 = arrCorte(6)
        End If
        If UBound(arrCorte) >= 7 Then
            DE7102_6 = arrCorte(7)
        End If
        If UBound(arrCorte) >= 8 Then
            DE7102_7 = arrCorte(8)
        End If
        If UBound(arrCorte) >= 9 Then
            DE7102_8 = arrCorte(9)
        End If
        If UBound(arrCorte) >= 10 Then
            DE7102_9 = arrCorte(10)
        End If
        If UBound(arrCorte) >= 11 Then
            DE8275 = arrCorte(11)
        End If
    End Sub
    ''' <summary>
    ''' Writes nothing when DE5379 is empty, so the segment is optional and driven by its first
    ''' element.
    ''' </summary>
    Public Sub SegmentPGIWrite(ByRef DE5379 As String, ByRef DE5389 As String, ByRef DE5388 As String)
        If DE5379 = "" Then Exit Sub
        ' DEComp always gets ten arguments, and unused positions are padded with "". DE5388 goes
        ' through TratarTexto with 35, while the other values use 3.
        EscribeSegmento("PGI+" & DESimp(TratarTexto(DE5379, 3)) & DEComp(TratarTexto(DE5389, 3), TratarTexto(DE5388, 35), "", "", "", "", "", "", "", "") & "'")
    End Sub
    ''' <summary>
    ''' Uses the same positional split as SegmentPCIRead: piece 0 fills DE5379, piece 1 fills DE5389
    ''' and piece 2 fills DE5388.
    ''' </summary>
    Public Sub SegmentPGIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5379 As String, _
                            ByRef DE5389 As String, ByRef DE5388 As String)
        Dim arrCorte As Object
        Dim strCorte As String

        strCorte = VB.Right(Segment, Len(Segment) - 4)
        arrCorte = Split(strCorte, Delimiter)

        If UBound(arrCorte) >= 0 Then
            DE5379 = arrCorte(0)
        End If
        If UBound(arrCorte) >= 1 Then
            DE5389 = arrCorte(1)
        End If
        If UBound(arrCorte) >= 2 Then
            DE5388 = arrCorte(2)
        End If

    End Sub
    ''' <summary>
    ''' Takes DE4347 plus five groups of four values, and each group becomes one DEComp call.
    ''' </summary>
    Public Sub SegmentPIAWrite(ByRef DE4347 As String, _
                              ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                              ByRef DE7140_1 As String, ByRef DE7143_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
                              ByRef DE7140_2 As String, ByRef DE7143_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, _
                              ByRef DE7140_3 As String, ByRef DE7143_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, _
                              ByRef DE7140_4 As String, ByRef DE7143_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        ' An empty DE4347 skips the whole segment, even if any of the groups hold values.
        If DE4347 = "" Then Exit Sub
        ' In each group, the DE7140 value uses 35 as TratarTexto's second argument and the other
        ' three use 3. The groups are appended in order _0 to _4 before the closing apostrophe.
        EscribeSegmento("PIA+" & DESimp(TratarTexto(DE4347, 3)) & DEComp(TratarTexto(DE7140, 35), TratarTexto(DE7143, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE7140_1, 35), TratarTexto(DE7143_1, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE7140_2, 35), TratarTexto(DE7143_2, 3), TratarTexto(DE1131_2, 3), TratarTexto(DE3055_2, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE7140_3, 35), TratarTexto(DE7143_3, 3), TratarTexto(DE1131_3, 3), TratarTexto(DE3055_3, 3), "", "", "", "", "", "") & DEComp(TratarTexto(DE7140_4, 35), TratarTexto(DE7143_4, 3), TratarTexto(DE1131_4, 3), TratarTexto(DE3055_4, 3), "", "", "", "", "", "") & "'")

    End Sub
    ''' <summary>
    ''' Piece 0 fills DE4347. Pieces 1 to 20 fill the five groups in order, four per group: piece 1
    ''' goes to DE7140, piece 5 to DE7140_1, and piece 17 to DE7140_4.
    ''' </summary>
    Public Sub SegmentPIARead(ByRef Segment As String, ByRef Delimiter As String, _
                             ByRef DE4347 As String, _
                             ByRef DE7140 As String, ByRef DE7143 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                             ByRef DE7140_1 As String, ByRef DE7143_1 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, _
                             ByRef DE7140_2 As String, ByRef DE7143_2 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, _
                             ByRef DE7140_3 As String, ByRef DE7143_3 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, _
                             ByRef DE7140_4 As String, ByRef DE7143_4 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String)
        Dim arrCorte As Object
        Dim strCorte As String

        strCorte = VB.Right(Segment, Len(Segment) - 4)
        arrCorte = Split(strCorte, Delimiter)

        If UBound(arrCorte) >= 0 Then
            DE4347 = arrCorte(0)
        End If
        If UBound(arrCorte) >= 1 Then
            DE7140 = arrCorte(1)
        End If
        If UBound(arrCorte) >= 2 Then
            DE7143 = arrCorte(2)
        End If
        If UBound(arrCorte) >= 3 Then
            DE1131 = arrCorte(3)
        End If
        If UBound(arrCorte) >= 4 Then
            DE3055 = arrCorte(4)
        End If
        If UBound(arrCorte) >= 5 Then
            DE7140_1 = arrCorte(5)
        End If
        If UBound(arrCorte) >= 6 Then
            DE7143_1 = arrCorte(6)
        End If
        If UBound(arrCorte) >= 7 Then
            DE1131_1 = arrCorte(7)
        End If
        If UBound(arrCorte) >= 8 Then
            DE3055_1 = arrCorte(8)
        End If
        If UBound(arrCorte) >= 9 Then
            DE7140_2 = arrCorte(9)
        End If
        If UBound(arrCorte) >= 10 Then
            DE7143_2 = arrCorte(10)
        End If
        If UBound(arrCorte) >= 11 Then
            DE1131_2 = arrCorte(11)
        End If
        If UBound(arrCorte) >= 12 Then
            DE3055_2 = arrCorte(12)
        End If
        If UBound(arrCorte) >= 13 Then
            DE7140_3 = arrCorte(13)
        End If
        If UBound(arrCorte) >= 14 Then
            DE7143_3 = arrCorte(14)
        End If
        If UBound(arrCorte) >= 15 Then
            DE1131_3 = arrCorte(15)
        End If
        If UBound(arrCorte) >= 16 Then
            DE3055_3 = arrCorte(16)
        End If
        If UBound(arrCorte) >= 17 Then
            DE7140_4 = arrCorte(17)
        End If
        If UBound(arrCorte) >= 18 Then
            DE7143_4 = arrCorte(18)
        End If
        If UBound(arrCorte) >= 19 Then
            DE1131_4 = arrCorte(19)
        End If
        If UBound(arrCorte) >= 20 Then
            DE3055_4 = arrCorte(20)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the PGI and PIA writers, this routine has no empty-value check, so a PIT segment is
    ''' written on every call.
    ''' </summary>
    Public Sub SegmentPITWrite(ByRef DE1082 As String, ByRef DE1229 As String, ByRef DE5377 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7011 As String, ByRef DE5495 As String, ByRef DE1222 As String, ByRef DE7083 As String)
        ' DE1082 and DE1222 go to DESimp without passing through TratarTexto. The other single
        ' values use 3, and DE5377, DE1131 and DE3055 form one DEComp group padded to ten
        ' arguments.
        EscribeSegmento("PIT+" & DESimp(DE1082) & DESimp(TratarTexto(DE1229, 3)) & DEComp(TratarTexto(DE5377, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE7011, 3)) & DESimp(TratarTexto(DE5495, 3)) & DESimp(DE1222) & DESimp(TratarTexto(DE7083, 3)) & "'")
    End Sub
End Class
