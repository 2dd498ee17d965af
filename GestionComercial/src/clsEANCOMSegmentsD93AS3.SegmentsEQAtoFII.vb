' Builds and parses the text of the EQA, EQD, EQN, ERC, ERP, FCA and FII segments for this partial
' class. Each Write routine starts with the tag and a plus sign. It adds simple elements through
' DESimp and composite elements through DEComp, passing most values through TratarTexto with a
' number for each element. It then ends the text with an apostrophe and hands it to
' EscribeSegmento. The Read routines take a received segment and a delimiter, drop its first four
' characters, split the rest and copy the pieces into the ByRef arguments purely by position.
Partial Public Class clsEANCOMSegmentsD93AS3
#Region "Segmentos"
    '*********************EQA****************
    '             EQUIPMENT
    ',  To specify or identify handling equipment.
    'A
    Public Sub SegmentEQAWrite(ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim strEQA As String
        ' A blank first element suppresses the whole segment: nothing reaches EscribeSegmento, and
        ' the caller gets no signal that it was skipped.
        If DE8053 = "" Then Exit Sub
        ' DEComp is always called with ten arguments, and the unused trailing ones are passed as
        ' empty strings. Here only three carry data, with TratarTexto given 17 for DE8260 and 3
        ' for the two codes.
        strEQA = "EQA+" & DESimp(TratarTexto(DE8053, 3)) & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'"
        EscribeSegmento(strEQA)
    End Sub
    Public Sub SegmentEQARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim strSplitArrayTmp As Object

        ' Right with Len(Segment) - 4 keeps everything after a four-character prefix such as
        ' "EQA+". If the segment is shorter than four characters, the length goes negative and
        ' Right raises an ArgumentException.
        strSplitArrayTmp = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        ' Each guard copies a piece only if the split produced it. Arguments past the last piece
        ' keep whatever value the caller passed in, so callers should reset them before reading.
        If UBound(strSplitArrayTmp) >= 0 Then DE8053 = strSplitArrayTmp(0)
        If UBound(strSplitArrayTmp) >= 1 Then DE8260 = strSplitArrayTmp(1)
        If UBound(strSplitArrayTmp) >= 2 Then DE1131 = strSplitArrayTmp(2)
        If UBound(strSplitArrayTmp) >= 3 Then DE3055 = strSplitArrayTmp(3)

    End Sub
    'Z
    '*********************FIN EQA****************

    '*********************EQD****************
    '             EQUIPMENT DETAILS
    ',  To specify equipment details.
    'A
    Public Sub SegmentEQDWrite(ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8155 As String, _
                                ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8154 As String, ByRef DE8077 As String, ByRef DE8249 As String, _
                                ByRef DE8169 As String)
        Dim strEQD As String
        ' Same rule as EQA: an empty DE8053 means no EQD segment is written at all.
        If DE8053 = "" Then Exit Sub
        ' After the simple DE8053, two composites follow. The second packs four values, ending
        ' with DE8154 given 35, then six empty fillers. The last three codes are appended as
        ' separate simple elements.
        strEQD = "EQD+" _
                        & DESimp(TratarTexto(DE8053, 3)) _
                        & DEComp(TratarTexto(DE8260, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
                        & DEComp(TratarTexto(DE8155, 4), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE8154, 35), "", "", "", "", "", "") _
                        & DESimp(TratarTexto(DE8077, 3)) _
                        & DESimp(TratarTexto(DE8249, 3)) _
                        & DESimp(TratarTexto(DE8169, 3)) & "'"
        EscribeSegmento(strEQD)

    End Sub
    Public Sub SegmentEQDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8053 As String, ByRef DE8260 As String, ByRef DE1131 As String, _
            ByRef DE3055 As String, ByRef DE8155 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8154 As String, ByRef DE8077 As String, _
             ByRef DE8249 As String, ByRef DE8169 As String)
        Dim strSplitArrayTmp As Object

        ' Pieces 0 to 10 are assigned in the order the Write routine emits its values. For
        ' example, DE8077 is taken from index 8 only when the split yields at least nine pieces.
        strSplitArrayTmp = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(strSplitArrayTmp) >= 0 Then DE8053 = strSplitArrayTmp(0)
        If UBound(strSplitArrayTmp) >= 1 Then DE8260 = strSplitArrayTmp(1)
        If UBound(strSplitArrayTmp) >= 2 Then DE1131 = strSplitArrayTmp(2)
        If UBound(strSplitArrayTmp) >= 3 Then DE3055 = strSplitArrayTmp(3)
        If UBound(strSplitArrayTmp) >= 4 Then DE8155 = strSplitArrayTmp(4)
        If UBound(strSplitArrayTmp) >= 5 Then DE1131_1 = strSplitArrayTmp(5)
        If UBound(strSplitArrayTmp) >= 6 Then DE3055_1 = strSplitArrayTmp(6)
        If UBound(strSplitArrayTmp) >= 7 Then DE8154 = strSplitArrayTmp(7)
        If UBound(strSplitArrayTmp) >= 8 Then DE8077 = strSplitArrayTmp(8)
        If UBound(strSplitArrayTmp) >= 9 Then DE8249 = strSplitArrayTmp(9)
        If UBound(strSplitArrayTmp) >= 10 Then DE8169 = strSplitArrayTmp(10)

    End Sub
    'Z
    '*********************FIN EQD****************

    '*********************EQN****************
    '             NUMBER OF UNITS
    ',  To specify the number of units in total / of the same type.
    'A
    Public Sub SegmentEQNWrite(ByRef DE6350 As String, ByRef DE6353 As String)
        Dim strEQN As String

        ' Unlike the other Write routines here, there is no guard, so EQN is emitted even when
        ' both values are empty. DE6350 also reaches DEComp as received, without passing through
        ' TratarTexto.
        strEQN = "EQN+" & DEComp(DE6350, TratarTexto(DE6353, 3), "", "", "", "", "", "", "", "") & "'"
        EscribeSegmento(strEQN)
    End Sub
    Public Sub SegmentEQNRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6350 As String, ByRef DE6353 As String)
        Dim strSplitArrayTmp As Object

        ' Worked example: Segment "EQN+5:CN" with Delimiter ":" becomes "5:CN" and splits into
        ' ("5", "CN"). UBound is 1, so DE6350 = "5" and DE6353 = "CN".
        strSplitArrayTmp = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(strSplitArrayTmp) >= 0 Then DE6350 = strSplitArrayTmp(0)
        If UBound(strSplitArrayTmp) >= 1 Then DE6353 = strSplitArrayTmp(1)

    End Sub
    'Z
    '*********************FIN EQN****************


    '*********************ERC****************
    '             APPLICATION ERROR INFORMATION
    ',  To identify an application error.
    'A
    Public Sub SegmentERCWrite(ByRef DE9321 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim strERC As String
        ' ERC carries only one composite, and a blank DE9321 drops the segment entirely.
        If DE9321 = "" Then Exit Sub
        strERC = "ERC+" & DEComp(TratarTexto(DE9321, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'"
        EscribeSegmento(strERC)
    End Sub
    Public Sub SegmentERCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9321 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim strSplitArrayTmp As Object

        strSplitArrayTmp = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(strSplitArrayTmp) >= 0 Then DE9321 = strSplitArrayTmp(0)
        If UBound(strSplitArrayTmp) >= 1 Then DE1131 = strSplitArrayTmp(1)
        If UBound(strSplitArrayTmp) >= 2 Then DE3055 = strSplitArrayTmp(2)

    End Sub
    'Z
    '*********************FIN ERC****************

    '*********************ERP****************
    '             ERROR POINT DETAILS
    ',  To specify the point in the functional group or message 
    ', at which the error was detected.
    'A
    Public Sub SegmentERPWrite(ByRef DE1049 As String, ByRef DE1052 As String, ByRef DE1054 As String)
        Dim strERP As String
        If DE1049 = "" Then Exit Sub
        ' DE1052 goes through TratarTexto with 35, while DE1054 is passed to DEComp unchanged.
        strERP = "ERP+" & DEComp(TratarTexto(DE1049, 3), TratarTexto(DE1052, 35), DE1054, "", "", "", "", "", "", "") & "'"
        EscribeSegmento(strERP)
    End Sub
    Public Sub SegmentERPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1049 As String, ByRef DE1052 As String, ByRef DE1054 As String)
        Dim strSplitArrayTmp As Object

        strSplitArrayTmp = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        ' Three positional pieces map to DE1049, DE1052 and DE1054 in the same order that
        ' SegmentERPWrite places them.
        If UBound(strSplitArrayTmp) >= 0 Then DE1049 = strSplitArrayTmp(0)
        If UBound(strSplitArrayTmp) >= 1 Then DE1052 = strSplitArrayTmp(1)
        If UBound(strSplitArrayTmp) >= 2 Then DE1054 = strSplitArrayTmp(2)

    End Sub
    'Z
    '*********************FIN ERP****************

    '*********************FCA****************
    '             FINANCIAL CHARGES ALLOCATION
    ',  To allocate financial charges.
    'A
    Public Sub SegmentFCAWrite(ByRef DE4471 As String, ByRef DE3434 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3194 As String, ByRef DE6345 As String)
        Dim strFCA As String
        If DE4471 = "" Then Exit Sub
        ' One simple element is followed by a composite of five values: two identifiers given 17
        ' and three codes given 3. The remaining five DEComp slots are padded with empty strings.
        strFCA = "FCA+" & DESimp(TratarTexto(DE4471, 3)) _
        & DEComp(TratarTexto(DE3434, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3194, 17), TratarTexto(DE6345, 3), "", "", "", "", "") _
        & "'"

        EscribeSegmento(strFCA)
    End Sub
    Public Sub SegmentFCARead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4471 As String, ByRef DE3434 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3194 As String, ByRef DE6345 As String)
        Dim strSplitArrayTmp As Object

        ' The six pieces map in order to DE4471 through DE6345, following the sequence
        ' SegmentFCAWrite emits.
        strSplitArrayTmp = Split(Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(strSplitArrayTmp) >= 0 Then DE4471 = strSplitArrayTmp(0)
        If UBound(strSplitArrayTmp) >= 1 Then DE3434 = strSplitArrayTmp(1)
        If UBound(strSplitArrayTmp) >= 2 Then DE1131 = strSplitArrayTmp(2)
        If UBound(strSplitArrayTmp) >= 3 Then DE3055 = strSplitArrayTmp(3)
        If UBound(strSplitArrayTmp) >= 4 Then DE3194 = strSplitArrayTmp(4)
        If UBound(strSplitArrayTmp) >= 5 Then DE6345 = strSplitArrayTmp(5)

    End Sub
    'Z
    '*********************FIN FCA****************

    '*********************FII****************
    '             FINANCIAL INSTITUTION INFORMATION
    ',  To identify a financial institution_
    'Q
    Public Sub SegmentFIIWrite(ByRef DE3035 As String, ByRef DE3194 As String, ByRef DE3192 As String, ByRef DE3192_1 As String, ByRef DE6345 As String, ByRef DE3433 As String, _
                ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3434 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE3432 As String, _
                ByRef DE3436 As String, ByRef DE3207 As String)

        Dim strFII As String
        ' An empty DE3035 skips the FII segment completely.
        If DE3035 = "" Then Exit Sub
        ' The layout is a simple DE3035, then a four-value composite (identifier 17, two names 35,
        ' code 3). Next comes an eight-value composite whose last two values are given 70, and
        ' finally the simple DE3207. The second composite leaves only its last two DEComp slots
        ' empty.
        strFII = "FII+" _
                       & DESimp(TratarTexto(DE3035, 3)) _
                       & DEComp(TratarTexto(DE3194, 17), TratarTexto(DE3192, 35), TratarTexto(DE3192_1, 35), TratarTexto(DE6345, 3), "", "", "", "", "", "") _
                       & DEComp(TratarTexto(DE3433, 11), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE3434, 17), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE3432, 70), TratarTexto(DE3436, 70), "", "") _
                       & DESimp(TratarTexto(DE3207, 3)) & "'"
        EscribeSegmento(strFII)
    End Sub
#End Region
End Class
