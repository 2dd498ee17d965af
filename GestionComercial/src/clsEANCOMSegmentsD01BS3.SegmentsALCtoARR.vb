Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Segmento ALC
    ''' </summary>
    ''' <param name="DE5463">58 (C)    Qualifier of the Allowance or Charge</param>
    ''' <param name="DE1230">109 (C)   Allowance or charge number</param>
    ''' <param name="DE5189">1300 (C)  Special Services Code, coded</param>
    ''' <param name="DE4471">1634 (C)  Settlement Means, coded</param>
    ''' <param name="DE1227">1633 (C)  Calculation Sequence, coded</param>
    ''' <param name="DE7161">From  818</param>
    ''' <param name="DE1131">Code list qualifier</param>
    ''' <param name="DE3055">Code list responsible agency, coded</param>
    ''' <param name="DE7160">From  1559</param>
    ''' <param name="DE7160_1">From  1559</param>
    Public Sub SegmentALCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5463 As String, ByRef DE1230 As String, ByRef DE5189 As String, ByRef DE4471 As String, ByRef DE1227 As String, ByRef DE7161 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7160 As String, ByRef DE7160_1 As String)
        Dim strSplit
        ' Drop the three-letter tag and the separator after it, so "ALC+A+1" becomes "A+1".
        ' Segment must be at least four characters long, because Right raises an error on a
        ' negative length.
        Dim strAux As String = Right(Segment, Len(Segment) - 4)
        ' The reads index one flat list, so simple elements and composite components are told
        ' apart only by position. This works only when a single delimiter separates all of them in
        ' the text passed in.
        strSplit = Split(strAux, Delimiter)
        ' Fields beyond the end of the segment are not assigned, so those ByRef arguments keep
        ' whatever the caller passed in. Clear them first when the same variables are reused
        ' across segments.
        If UBound(strSplit) >= 0 Then DE5463 = strSplit(0)
        If UBound(strSplit) >= 1 Then DE1230 = strSplit(1)
        If UBound(strSplit) >= 2 Then DE5189 = strSplit(2)
        If UBound(strSplit) >= 3 Then DE4471 = strSplit(3)
        If UBound(strSplit) >= 4 Then DE1227 = strSplit(4)
        If UBound(strSplit) >= 5 Then DE7161 = strSplit(5)
        If UBound(strSplit) >= 6 Then DE1131 = strSplit(6)
        If UBound(strSplit) >= 7 Then DE3055 = strSplit(7)
        If UBound(strSplit) >= 8 Then DE7160 = strSplit(8)
        ' Nothing strips a trailing "'" here, so a terminated segment leaves it on the last field
        ' present.
        If UBound(strSplit) >= 9 Then DE7160_1 = strSplit(9)
    End Sub

    ''' <summary>
    ''' Segmento ALI
    ''' </summary>
    ''' <param name="DE3239">3239 (C)  Country, Coded</param>
    ''' <param name="DE9213">9213 (C)  Country of Origin, Coded</param>
    ''' <param name="DE4183">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_1">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_2">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_3">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_4">4183 (C)  Special Condition, Coded</param>
    Public Sub SegmentALIWrite(ByRef DE3239 As String, ByRef DE9213 As String, ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, ByRef DE4183_3 As String, ByRef DE4183_4 As String)
        Dim Etiqueta As String = "ALI+"
        Dim strSegment As String
        ' This element order is the same order SegmentALIRead expects, index 0 to 6. Every element
        ' is limited to three characters.
        strSegment = Etiqueta _
            & DESimp(TratarTexto(DE3239, 3)) _
            & DESimp(TratarTexto(DE9213, 3)) _
            & DESimp(TratarTexto(DE4183, 3)) _
            & DESimp(TratarTexto(DE4183_1, 3)) _
            & DESimp(TratarTexto(DE4183_2, 3)) _
            & DESimp(TratarTexto(DE4183_3, 3)) _
            & DESimp(TratarTexto(DE4183_4, 3)) _
            & "'"
        ' The closing "'" is the EDIFACT segment terminator, so one call writes one complete
        ' segment.
        EscribeSegmento(strSegment)
    End Sub
    ''' <summary>
    ''' Segmento ALI
    ''' </summary>
    ''' <param name="DE3239">3239 (C)  Country, Coded</param>
    ''' <param name="DE9213">9213 (C)  Country of Origin, Coded</param>
    ''' <param name="DE4183">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_1">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_2">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_3">4183 (C)  Special Condition, Coded</param>
    ''' <param name="DE4183_4">4183 (C)  Special Condition, Coded</param>
    Public Sub SegmentALIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3239 As String, ByRef DE9213 As String, ByRef DE4183 As String, ByRef DE4183_1 As String, ByRef DE4183_2 As String, ByRef DE4183_3 As String, ByRef DE4183_4 As String)
        Dim strSplit
        ' The tag is not checked, so a segment of another type is split just the same and fills
        ' the fields by position.
        Dim strAux As String = Right(Segment, Len(Segment) - 4)
        strSplit = Split(strAux, Delimiter)
        If UBound(strSplit) >= 0 Then DE3239 = strSplit(0)
        If UBound(strSplit) >= 1 Then DE9213 = strSplit(1)
        If UBound(strSplit) >= 2 Then DE4183 = strSplit(2)
        If UBound(strSplit) >= 3 Then DE4183_1 = strSplit(3)
        If UBound(strSplit) >= 4 Then DE4183_2 = strSplit(4)
        If UBound(strSplit) >= 5 Then DE4183_3 = strSplit(5)
        If UBound(strSplit) >= 6 Then DE4183_4 = strSplit(6)
    End Sub


    ''' <summary>
    ''' Segmento APP
    ''' </summary>
    ''' <param name="DE9051">9051 (M)  Approval Category, Coded</param>
    ''' <param name="DE9049">9049 (M)  Approval Qualifier, Coded</param>
    ''' <param name="DE1131">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE9048">9048 (C)  Approval Number</param>
    Public Sub SegmentAPPWrite(ByRef DE9051 As String, ByRef DE9049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9048 As String)
        Dim Etiqueta As String
        Etiqueta = "APP+"
        Dim strSegment As String
        ' The four APP components go into one composite, and the unused component slots are left
        ' empty. Read back, they fall at indexes 1 to 4 after the category at index 0.
        strSegment = Etiqueta _
                    & Me.DESimp(TratarTexto(DE9051, 3)) _
                    & Me.DEComp(TratarTexto(DE9049, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9048, 35), , , , , , ) _
                    & "'"
        EscribeSegmento(strSegment)
    End Sub
    ''' <summary>
    ''' Segmento APP
    ''' </summary>
    ''' <param name="DE9051">9051 (M)  Approval Category, Coded</param>
    ''' <param name="DE9049">9049 (M)  Approval Qualifier, Coded</param>
    ''' <param name="DE1131">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE9048">9048 (C)  Approval Number</param>
    Public Sub SegmentAPPRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9051 As String, ByRef DE9049 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9048 As String)
        Dim strSplit
        ' As in the other reads, the first four characters are dropped without checking, which
        ' assumes a three-letter tag followed by one separator.
        Dim strAux As String = Right(Segment, Len(Segment) - 4)
        strSplit = Split(strAux, Delimiter)
        If UBound(strSplit) >= 0 Then DE9051 = strSplit(0)
        If UBound(strSplit) >= 1 Then DE9049 = strSplit(1)
        If UBound(strSplit) >= 2 Then DE1131 = strSplit(2)
        If UBound(strSplit) >= 3 Then DE3055 = strSplit(3)
        If UBound(strSplit) >= 4 Then DE9048 = strSplit(4)
    End Sub


    ''' <summary>
    ''' Segmento APR
    ''' </summary>
    ''' <param name="DE4043">4043 (M)  Validity Period Qualifier, Coded</param>
    ''' <param name="DE5394">5394 (M)  Relative Time Position Qualifier, Coded</param>
    ''' <param name="DE5393">5393 (M)  Relative Time Position</param>
    ''' <param name="DE4295">4295 (M)  Period Type Qualifier, Coded</param>
    ''' <param name="DE1131">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE4294">4294 (C)  Contract Duration Period</param>
    Public Sub SegmentAPRWrite(ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
        Dim Etiqueta As String
        Etiqueta = "APR+"
        Dim strSegment As String
        ' APR writes three elements: the qualifier, a two-part relative time composite and a
        ' four-part period composite. Read back, these are seven flat fields at indexes 0 to 6.
        strSegment = Etiqueta _
                    & Me.DESimp(TratarTexto(DE4043, 3)) _
                    & Me.DEComp(DE5394, TratarTexto(DE5393, 3), , , , , , , , ) _
                    & Me.DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4294, 35), , , , , , ) _
                    & "'"
        EscribeSegmento(strSegment)
    End Sub
    ''' <summary>
    ''' Segmento APR
    ''' </summary>
    ''' <param name="DE4043">4043 (M)  Validity Period Qualifier, Coded</param>
    ''' <param name="DE5394">5394 (M)  Relative Time Position Qualifier, Coded</param>
    ''' <param name="DE5393">5393 (M)  Relative Time Position</param>
    ''' <param name="DE4295">4295 (M)  Period Type Qualifier, Coded</param>
    ''' <param name="DE1131">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE4294">4294 (C)  Contract Duration Period</param>
    Public Sub SegmentAPRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
        Dim strSplit
        ' The field positions read here must follow the component order used in SegmentAPRWrite.
        ' Reordering either method breaks the other.
        Dim strAux As String = Right(Segment, Len(Segment) - 4)
        strSplit = Split(strAux, Delimiter)
        If UBound(strSplit) >= 0 Then DE4043 = strSplit(0)
        If UBound(strSplit) >= 1 Then DE5394 = strSplit(1)
        If UBound(strSplit) >= 2 Then DE5393 = strSplit(2)
        If UBound(strSplit) >= 3 Then DE4295 = strSplit(3)
        If UBound(strSplit) >= 4 Then DE1131 = strSplit(4)
        If UBound(strSplit) >= 5 Then DE3055 = strSplit(5)
        If UBound(strSplit) >= 6 Then DE4294 = strSplit(6)
    End Sub


    ''' <summary>
    ''' Segmento ARD
    ''' </summary>
    ''' <param name="DE5007">5007 (M)  Tax Duty Fee Account Code, Coded</param>
    ''' <param name="DE1131">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE5006">5006 (C)  Tax Duty Fee Account Number</param>
    ''' <param name="DE5105">5105 (C)  Account Holder Qualifier</param>
    ''' <param name="DE1131_1">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055_1">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE5104">5104 (C)  Account Holder Identification</param>
    Public Sub SegmentARDWrite(ByRef DE5007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5006 As String, ByRef DE5105 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5104 As String)
        Dim Etiqueta As String
        Etiqueta = "ARD+"
        Dim strSegment As String
        ' ARD holds two four-part composites. The account number and the holder identification
        ' allow up to 70 characters each, and the code-list qualifiers up to 17.
        strSegment = Etiqueta _
                    & Me.DEComp(TratarTexto(DE5007, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE5006, 70), , , , , , ) _
                    & Me.DEComp(TratarTexto(DE5105, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE5104, 70), , , , , , ) _
                    & "'"
        EscribeSegmento(strSegment)
    End Sub
    ''' <summary>
    ''' Segmento ARD
    ''' </summary>
    ''' <param name="DE5007">5007 (M)  Tax Duty Fee Account Code, Coded</param>
    ''' <param name="DE1131">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE5006">5006 (C)  Tax Duty Fee Account Number</param>
    ''' <param name="DE5105">5105 (C)  Account Holder Qualifier</param>
    ''' <param name="DE1131_1">1131 (C)  Code List Qualifier</param>
    ''' <param name="DE3055_1">3055 (C)  Code List Agency Qualifier</param>
    ''' <param name="DE5104">5104 (C)  Account Holder Identification</param>
    Public Sub SegmentARDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5007 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5006 As String, ByRef DE5105 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5104 As String)
        Dim strSplit
        ' The eight fields map to the two composites in write order, indexes 0 to 3 and then 4 to
        ' 7.
        Dim strAux As String = Right(Segment, Len(Segment) - 4)
        strSplit = Split(strAux, Delimiter)
        If UBound(strSplit) >= 0 Then DE5007 = strSplit(0)
        If UBound(strSplit) >= 1 Then DE1131 = strSplit(1)
        If UBound(strSplit) >= 2 Then DE3055 = strSplit(2)
        If UBound(strSplit) >= 3 Then DE5006 = strSplit(3)
        If UBound(strSplit) >= 4 Then DE5105 = strSplit(4)
        If UBound(strSplit) >= 5 Then DE1131_1 = strSplit(5)
        If UBound(strSplit) >= 6 Then DE3055_1 = strSplit(6)
        If UBound(strSplit) >= 7 Then DE5104 = strSplit(7)
    End Sub


    ''' <summary>
    ''' Segmento ARR
    ''' </summary>
    ''' <param name="DE7164">7164 (M)  Action Request/notification description, Coded</param>
    ''' <param name="DE1050">1050 (M)  Sequence Number</param>
    ''' <param name="DE9424">9424 (C)  Action Request/notification description</param>
    Public Sub SegmentARRWrite(ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE9424 As String)
        Dim Etiqueta As String
        Etiqueta = "ARR+"
        Dim strSegment As String
        ' The coded description (35 characters) and sequence number (10) share one composite. The
        ' free-text description follows as its own composite of up to 512 characters.
        strSegment = Etiqueta _
                    & Me.DEComp(TratarTexto(DE7164, 35), TratarTexto(DE1050, 10), , , , , , , , ) _
                    & Me.DEComp(TratarTexto(DE9424, 512), , , , , , , , , ) _
                    & "'"
        EscribeSegmento(strSegment)
    End Sub
    ''' <summary>
    ''' Segmento ARR
    ''' </summary>
    ''' <param name="DE7164">7164 (M)  Action Request/notification description, Coded</param>
    ''' <param name="DE1050">1050 (M)  Sequence Number</param>
    ''' <param name="DE9424">9424 (C)  Action Request/notification description</param>
    Public Sub SegmentARRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7164 As String, ByRef DE1050 As String, ByRef DE9424 As String)
        Dim strSplit
        ' The three ARR fields come back as indexes 0 to 2, the first two from the composite and
        ' the third from the separate element.
        Dim strAux As String = Right(Segment, Len(Segment) - 4)
        strSplit = Split(strAux, Delimiter)
        If UBound(strSplit) >= 0 Then DE7164 = strSplit(0)
        If UBound(strSplit) >= 1 Then DE1050 = strSplit(1)
        If UBound(strSplit) >= 2 Then DE9424 = strSplit(2)
    End Sub


End Class
