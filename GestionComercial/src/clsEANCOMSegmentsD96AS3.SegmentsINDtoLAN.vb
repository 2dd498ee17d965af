Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD96AS3

    Public Sub SegmentINDWrite(ByRef DE5013 As String, ByRef DE5027 As String, _
    ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5030 As String, _
    ByRef DE5039 As String)
        '--- INDICATOR SECTION - DISTRIBUTION SCHEDULING & IDENTIFICATION SEGME ---
        '--- Position in D.96A E93.5 - Section 1.
        '--- Group 1 - MLN - Mandatory
        '--- Max Use = >1
        '--- Data Elements 
        '- DE 5013 - MLN -A - an..35 - Level 1 component indicator
        '- DE 5027 - CLG -A - an..3 - Section level code
        '- DE 1131 - SEG -C - an..3 - Code list identifier
        '- DE 3055 - SEG -C - an..3 - Code list responsible agency
        '- DE 5030 - SEG -C - an..6 - Code value
        '- DE 5039 - SEG -C - an..35 - Type of amendment


        Dim strSegment As String

        ' The data elements are built in this order: the first four fields as one composite, then
        ' DE5030 and DE5039 as a second composite. SegmentINDRead reads them back as indexes 0 to
        ' 5 in the same order.
        strSegment = "IND+" + _
                    DEComp(TratarTexto(DE5013, 3), _
        TratarTexto(DE5027, 3), _
        TratarTexto(DE1131, 3), _
        TratarTexto(DE3055, 3)) + _
                    DEComp(DE5030, _
        TratarTexto(DE5039, 3)) & "'"
        EscribeSegmento(strSegment)
    End Sub
    Public Sub SegmentINDRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE5013 As String, ByRef DE5027 As String, ByRef DE1131 As String, _
    ByRef DE3055 As String, ByRef DE5030 As String, ByRef DE5039 As String)
        'Remove the name of the segment and the deleimter sign (first 4 characters)
        Dim arrArray4Split As Object
        ' Drops the first four characters, the three-letter tag and the separator after it, so
        ' "IND+X" leaves "X". If Segment is Nothing or shorter than four characters, the length
        ' becomes negative and Right throws.
        Dim TextoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) ' quita IND seg.

        ' Fields are taken only by their position after one split on Delimiter. If TextoSegmento is
        ' empty, Split still returns one empty element, so DE5013 is set to "".
        arrArray4Split = Split(TextoSegmento, Delimiter)
        ' When the segment has fewer fields than parameters, the missing ones are not assigned.
        ' The caller's earlier values stay in them, so clear the variables before reusing them.
        If UBound(arrArray4Split) >= 0 Then DE5013 = arrArray4Split(0)
        If UBound(arrArray4Split) >= 1 Then DE5027 = arrArray4Split(1)
        If UBound(arrArray4Split) >= 2 Then DE1131 = arrArray4Split(2)
        If UBound(arrArray4Split) >= 3 Then DE3055 = arrArray4Split(3)
        If UBound(arrArray4Split) >= 4 Then DE5030 = arrArray4Split(4)
        ' Any terminator still on Segment stays attached to the last field that is present.
        If UBound(arrArray4Split) >= 5 Then DE5039 = arrArray4Split(5)
    End Sub

    Public Sub SegmentINPWrite(ByRef DE3301 As String, ByRef DE3285 As String, _
    ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String, _
    ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE4405 As String, _
    ByRef DE3036 As String, ByRef DE1229 As String)
        '--- INDIVIDUAL PRODUCT INFORMATION SEGMENT - ITEM DESCRIPTION SECTION ---
        '--- Position in D.96A E93.2 - Section 1.
        '--- Group 2 - MLN - Mandatory
        '--- Max Use = 1
        '--- Data Elements 
        '- DE 3301 - CTA -C - an..17 - Contact identifier
        '- DE 3285 - SEG -C - an..17 - Contact function code
        '- DE 4403 - MLN -C - an..3 - Requirement designator
        '- DE 4401 - MLN -C - an..3 - Product function code
        '- DE 1131 - SEG -C - an..3 - Code list identifier
        '- DE 3055 - SEG -A - an..3 - Code list responsible agency
        '- DE 4400 - MLN -C - an..35 - Product identifier
        '- DE 4405 - MLN -C - an..3 - Product identifier type
        '- DE 3036 - SG3 -B - an..35 - Item description
        '- DE 1229 - SG3 -B - an..3 - Change / reason code

        Dim strSegment As String

        ' The grouping is 2 + 5 + 2 components and then one simple element. SegmentINPRead expects
        ' this flattened order as indexes 0 to 9, so a change here must be made there as well.
        strSegment = "INP+" + _
        DEComp(TratarTexto(DE3301, 17), _
        TratarTexto(DE3285, 17)) + _
        DEComp(TratarTexto(DE4403, 3), _
        TratarTexto(DE4401, 3), _
        TratarTexto(DE1131, 3), _
        TratarTexto(DE3055, 3), _
        TratarTexto(DE4400, 35)) + _
        DEComp(TratarTexto(DE4405, 3), _
        TratarTexto(DE3036, 35)) + _
        DESimp(TratarTexto(DE1229, 3)) & "'"
        EscribeSegmento(strSegment)
    End Sub

    Public Sub SegmentINPRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE3301 As String, ByRef DE3285 As String, ByRef DE4403 As String, _
    ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
    ByRef DE4400 As String, ByRef DE4405 As String, ByRef DE3036 As String, _
    ByRef DE1229 As String)
        'Remove the name of the segment and the deleimter sign (first 4 characters)
        Dim arrArray4Split As Object
        ' The same four-character strip as in SegmentINDRead applies here, with the same failure
        ' on a segment shorter than four characters.
        Dim TextoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) ' quita INP seg.

        arrArray4Split = Split(TextoSegmento, Delimiter)
        If UBound(arrArray4Split) >= 0 Then DE3301 = arrArray4Split(0)
        If UBound(arrArray4Split) >= 1 Then DE3285 = arrArray4Split(1)
        If UBound(arrArray4Split) >= 2 Then DE4403 = arrArray4Split(2)
        If UBound(arrArray4Split) >= 3 Then DE4401 = arrArray4Split(3)
        If UBound(arrArray4Split) >= 4 Then DE1131 = arrArray4Split(4)
        If UBound(arrArray4Split) >= 5 Then DE3055 = arrArray4Split(5)
        If UBound(arrArray4Split) >= 6 Then DE4400 = arrArray4Split(6)
        If UBound(arrArray4Split) >= 7 Then DE4405 = arrArray4Split(7)
        If UBound(arrArray4Split) >= 8 Then DE3036 = arrArray4Split(8)
        ' The last field read keeps any terminator left on Segment.
        If UBound(arrArray4Split) >= 9 Then DE1229 = arrArray4Split(9)
    End Sub
    Public Sub SegmentINVWrite(ByRef DE4501 As String, ByRef DE7491 As String, _
    ByRef DE4499 As String, ByRef DE4503 As String, ByRef DE4403 As String, _
    ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
    ByRef DE4400 As String)
        '--- INVOICE SEGMENT GROUP - VAT OR DUTY PAYMENT DATA SECTION ---
        '--- Position in D.96A E93.2 - Section 1.
        '--- Group 8 - MLN - Mandatory
        '--- Max Use = 1
        '--- Data Elements 
        '- DE 4501 - MLN -A - an..3 - Tax type qualifier
        '- DE 7491 - MLN -A - an..3 - Trade class qualifier
        '- DE 4499 - MLN -A - an..3 - Duty or tax or fee rate basis qualifier
        '- DE 4503 - MLN -A - an..3 - Tax or duty category qualifier
        '- DE 4403 - MLN -C - an..3 - Requirement designator
        '- DE 4401 - MLN -C - an..3 - Product function code
        '- DE 1131 - SEG -C - an..3 - Code list identifier
        '- DE 3055 - SEG -A - an..3 - Code list responsible agency
        '- DE 4400 - MLN -C - an..35 - Product identifier


        Dim strSegment As String

        ' The first four simple elements are followed by one five-part composite. SegmentINVRead
        ' maps them to indexes 0-3 and 4-8.
        strSegment = "INV+" + _
        DESimp(TratarTexto(DE4501, 3)) + _
        DESimp(TratarTexto(DE7491, 3)) + _
        DESimp(TratarTexto(DE4499, 3)) + _
        DESimp(TratarTexto(DE4503, 3)) + _
        DEComp(TratarTexto(DE4403, 3), _
        TratarTexto(DE4401, 3), _
        TratarTexto(DE1131, 3), _
        TratarTexto(DE3055, 3), _
        TratarTexto(DE4400, 35)) & "'"
        EscribeSegmento(strSegment)
    End Sub

    Public Sub SegmentINVRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE4501 As String, ByRef DE7491 As String, ByRef DE4499 As String, _
    ByRef DE4503 As String, ByRef DE4403 As String, ByRef DE4401 As String, _
    ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4400 As String)
        'Remove the name of the segment and the deleimter sign (first 4 characters)
        Dim arrArray4Split As Object
        Dim TextoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) ' quita INV seg.

        arrArray4Split = Split(TextoSegmento, Delimiter)
        If UBound(arrArray4Split) >= 0 Then DE4501 = arrArray4Split(0)
        If UBound(arrArray4Split) >= 1 Then DE7491 = arrArray4Split(1)
        If UBound(arrArray4Split) >= 2 Then DE4499 = arrArray4Split(2)
        If UBound(arrArray4Split) >= 3 Then DE4503 = arrArray4Split(3)
        If UBound(arrArray4Split) >= 4 Then DE4403 = arrArray4Split(4)
        If UBound(arrArray4Split) >= 5 Then DE4401 = arrArray4Split(5)
        If UBound(arrArray4Split) >= 6 Then DE1131 = arrArray4Split(6)
        If UBound(arrArray4Split) >= 7 Then DE3055 = arrArray4Split(7)
        ' The last field read keeps any terminator left on Segment.
        If UBound(arrArray4Split) >= 8 Then DE4400 = arrArray4Split(8)
    End Sub
    Public Sub SegmentIRQWrite(ByRef DE4511 As String, ByRef DE1131 As String, _
    ByRef DE3055 As String, ByRef DE4510 As String)
        '--- Instruction to Recipient for Quality Data - Batch Related Information
        '--- Position in D.96A E93.2 - Section 1
        '--- Group 3 - MLN - Mandatory
        '--- Max Use = 999
        '--- Data Elements 
        '- DE 4511 - MLN -A - an..3 - Quality code qualifier
        '- DE 1131 - SEG -C - an..3 - Code list identifier
        '- DE 3055 - SEG -C - an..3 - Code list responsible agency
        '- DE 4510 - MLN -C - an..35 - Quality code value


        Dim strSegment As String

        ' All four fields go into a single composite, in the order SegmentIRQRead reads them as
        ' indexes 0 to 3.
        strSegment = "IRQ+" + _
                     DEComp(TratarTexto(DE4511, 3), _
        TratarTexto(DE1131, 3), _
        TratarTexto(DE3055, 3), _
        TratarTexto(DE4510, 35)) & "'"

        EscribeSegmento(strSegment)
    End Sub

    Public Sub SegmentIRQRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE4511 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4510 As String)
        'Remove the name of the segment and the delimiter sign (first 4 characters)
        Dim arrArray4Split As Object
        Dim TextoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) ' quita IRQ seg.

        arrArray4Split = Split(TextoSegmento, Delimiter)
        If UBound(arrArray4Split) >= 0 Then DE4511 = arrArray4Split(0)
        If UBound(arrArray4Split) >= 1 Then DE1131 = arrArray4Split(1)
        If UBound(arrArray4Split) >= 2 Then DE3055 = arrArray4Split(2)
        ' The last field read keeps any terminator left on Segment.
        If UBound(arrArray4Split) >= 3 Then DE4510 = arrArray4Split(3)
    End Sub
    Public Sub SegmentLANWrite(ByRef DE3455 As String, ByRef DE3453 As String, ByRef DE3452 As String)
        ' An empty language qualifier writes no segment at all. In VB, Nothing also compares equal
        ' to "", so an unset DE3455 is skipped too.
        If DE3455 <> "" Then
            '--- Language segment
            '--- Position in D.96A EAN005 - Section 1
            '--- Group 14 - MLN - Mandatory
            '--- Max Use = 1
            '--- Data Elements 
            '- DE 3455 - MLN -A - an..3 - Language qualifier
            '- DE 3453 - LAN -A - an..3 - Code list qualifier
            '- DE 3452 - LAN -A - an..35 - Language national lookup code


            Dim strSegment As String

            ' The qualifier is a simple element, followed by a two-part composite that
            ' SegmentLANRead reads as indexes 1 and 2.
            strSegment = "LAN+" + _
                         DESimp(TratarTexto(DE3455, 3)) + _
                        DEComp(TratarTexto(DE3453, 3), _
                        TratarTexto(DE3452, 35)) & "'"


            EscribeSegmento(strSegment)
        End If
    End Sub

    Public Sub SegmentLANRead(ByRef Segment As String, ByRef Delimiter As String, _
    ByRef DE3455 As String, ByRef DE3453 As String, ByRef DE3452 As String)
        'Remove the name of the segment and the deleimter sign (first 4 characters)
        Dim arrArray4Split As Object
        Dim TextoSegmento As String = Microsoft.VisualBasic.Right(Segment, Len(Segment) - 4) ' quita LAN seg.

        arrArray4Split = Split(TextoSegmento, Delimiter)
        If UBound(arrArray4Split) >= 0 Then DE3455 = arrArray4Split(0)
        If UBound(arrArray4Split) >= 1 Then DE3453 = arrArray4Split(1)
        ' The last field read keeps any terminator left on Segment.
        If UBound(arrArray4Split) >= 2 Then DE3452 = arrArray4Split(2)
    End Sub

End Class
