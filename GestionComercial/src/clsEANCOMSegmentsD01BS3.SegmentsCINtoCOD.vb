' Builds and parses EANCOM segments from CIN through COD. Each Write method assembles one segment
' string and each Read method splits a received segment back into its data elements. A Write
' method passes each value through TratarTexto, wraps simple elements with DESimp and composite
' ones with DEComp, joins the results after the four-character tag, appends the "'" terminator and
' hands the text to EscribeSegmento. A Read method drops the first four characters, splits the
' rest on the caller's delimiter and copies the pieces by position into its ByRef outputs. CLA,
' CLI, CMP and CNT write nothing unless their required values are non-empty, while CNI and COD
' write on every call.
Partial Public Class clsEANCOMSegmentsD01BS3

    '******************************************************************************************************************************************
    '* SegmentCINRead
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCINRead(ByRef Segment As String, _
                                       ByRef Delimiter As String, _
                                       ByRef DE6415 As String, _
                                       ByRef DE6413 As String, _
                                       ByRef DE1131 As String, _
                                       ByRef DE3055 As String, _
                                       ByRef DE6412 As String, _
                                       ByRef DE4049 As String, _
                                       ByRef DE1131_1 As String, _
                                       ByRef DE3055_1 As String, _
                                       ByRef DE4048 As String)

        '*
        '* Init
        '*======================================================================
        Dim Vec As Object

        '* Tomo solo la parte Data (Quito los 4 primeros caracteres)
        Dim Data As String
        ' Right keeps Len(Segment) - 4 characters, which drops the tag and its separator, such as
        ' "CIN+". A Segment shorter than four characters gives a negative length, and Right
        ' rejects that with an exception. Split then cuts the remainder at every occurrence of
        ' Delimiter, so the n-th piece goes to the n-th output whether it came from a simple or a
        ' composite element.
        Data = Right(Segment, Len(Segment) - 4)

        '* Dividir el Segmento en sus componentes
        Vec = Split(Data, Delimiter)

        '* Volcar en las variables
        If UBound(Vec) >= 0 Then DE6415 = Vec(0)
        ' An output is assigned only when Split produced a piece at that index, so any output
        ' beyond the last piece keeps the value the caller passed in. For example, "CIN+A+B" with
        ' "+" yields {"A","B"}: DE6415 becomes "A", DE6413 becomes "B", and DE1131 through DE4048
        ' are left as they were.
        If UBound(Vec) >= 1 Then DE6413 = Vec(1)
        If UBound(Vec) >= 2 Then DE1131 = Vec(2)
        If UBound(Vec) >= 3 Then DE3055 = Vec(3)
        If UBound(Vec) >= 4 Then DE6412 = Vec(4)
        If UBound(Vec) >= 5 Then DE4049 = Vec(5)
        If UBound(Vec) >= 6 Then DE1131_1 = Vec(6)
        If UBound(Vec) >= 7 Then DE3055_1 = Vec(7)
        ' Pieces after the ninth are ignored. If Segment still carries its "'" terminator, that
        ' character stays on the last piece assigned.
        If UBound(Vec) >= 8 Then DE4048 = Vec(8)

    End Sub

    '******************************************************************************************************************************************
    '* SegmentCLAWrite
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCLAWrite(ByRef DE4059 As String, _
                                       ByRef DE4069 As String, _
                                       ByRef DE1131 As String, _
                                       ByRef DE3055 As String, _
                                       ByRef DE4068 As String)


        '*
        '* Init
        '*======================================================================
        Dim EANCOMSegment As String
        ' These locals are filled only inside the DE4059 check. DataElement(5) declares six slots,
        ' and only slots 0 and 1 take part in the output.
        Dim SegCod As String
        Dim DataElement(5) As String
        Dim Comp(9) As String

        '*
        '* Segmento obligatorio
        '*======================================================================
        If Not DE4059 = "" Then


            '* Zona comun del segmento
            '==========================
            SegCod = "CLA+"

            '* Data element 1 (Simple element)
            '==========================
            DataElement(0) = DESimp(TratarTexto(DE4059, 3))

            '* Data element 2 (Composite element)
            '==========================
            Comp(0) = TratarTexto(DE4069, 17)
            ' The four data-bearing components are DE4069, DE1131, DE3055 and DE4068, each with
            ' its own size argument to TratarTexto (17, 17, 3, 70). Slots 4 to 9 are set to empty
            ' strings, so DEComp always receives ten arguments.
            Comp(1) = TratarTexto(DE1131, 17)
            Comp(2) = TratarTexto(DE3055, 3)
            Comp(3) = TratarTexto(DE4068, 70)
            Comp(4) = ""
            Comp(5) = ""
            Comp(6) = ""
            Comp(7) = ""
            Comp(8) = ""
            Comp(9) = ""
            ' The tag, DataElement(0) and DataElement(1) are concatenated with nothing between
            ' them. Any separator in the final text must therefore come from what DESimp and
            ' DEComp return.
            DataElement(1) = DEComp(Comp(0), Comp(1), Comp(2), Comp(3), Comp(4), _
                               Comp(5), Comp(6), Comp(7), Comp(8), Comp(9))

            '* Generar el Segmento
            '==========================
            EANCOMSegment = _
                            SegCod & DataElement(0) & DataElement(1) _
                            & "'"

            ' This line is reached only when DE4059 is non-empty. An empty DE4059 means no CLA
            ' segment is written at all, even if the other four values are set.
            EscribeSegmento(EANCOMSegment)

        End If


    End Sub

    '******************************************************************************************************************************************
    '* SegmentCLARead
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCLARead(ByRef Segment As String, _
                                       ByRef Delimiter As String, _
                                       ByRef DE4059 As String, _
                                       ByRef DE4069 As String, _
                                       ByRef DE1131 As String, _
                                       ByRef DE3055 As String, _
                                       ByRef DE4068 As String)

        '*
        '* Init
        '*======================================================================
        Dim Vec As Object

        '* Tomo solo la parte Data (Quito los 4 primeros caracteres)
        Dim Data As String
        ' The first four characters ("CLA+") are dropped and the rest is split on Delimiter. A
        ' Segment under four characters makes Right throw before any output is touched.
        Data = Right(Segment, Len(Segment) - 4)

        '* Dividir el Segmento en sus componentes
        Vec = Split(Data, Delimiter)

        '* Volcar en las variables
        If UBound(Vec) >= 0 Then DE4059 = Vec(0)
        ' The five outputs follow the same order in which SegmentCLAWrite takes its arguments.
        ' Trailing pieces that are absent leave their outputs unchanged, and pieces past the fifth
        ' are ignored.
        If UBound(Vec) >= 1 Then DE4069 = Vec(1)
        If UBound(Vec) >= 2 Then DE1131 = Vec(2)
        If UBound(Vec) >= 3 Then DE3055 = Vec(3)
        If UBound(Vec) >= 4 Then DE4068 = Vec(4)

    End Sub

    '******************************************************************************************************************************************
    '* SegmentCLIWrite
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCLIWrite(ByRef DE9441 As String, _
                                       ByRef DE9437 As String, _
                                       ByRef DE1131 As String, _
                                       ByRef DE3055 As String, _
                                       ByRef DE9436 As String)


        '*
        '* Init
        '*======================================================================
        Dim EANCOMSegment As String
        ' The structure mirrors SegmentCLAWrite, with tag "CLI+" and DE9441 as the value that
        ' decides whether anything is written.
        Dim SegCod As String
        Dim DataElement(5) As String
        Dim Comp(9) As String

        '*
        '* Segmento obligatorio
        '*======================================================================
        If Not DE9441 = "" Then


            '* Zona comun del segmento
            '==========================
            SegCod = "CLI+"

            '* Data element 1 (Simple element)
            '==========================
            DataElement(0) = DESimp(TratarTexto(DE9441, 3))

            '* Data element 2 (Composite element)
            '==========================
            Comp(0) = TratarTexto(DE9437, 17)
            ' Components 0 to 3 carry DE9437, DE1131, DE3055 and DE9436 with sizes 17, 17, 3 and
            ' 70. Slots 4 to 9 stay empty so DEComp is called with its full ten arguments.
            Comp(1) = TratarTexto(DE1131, 17)
            Comp(2) = TratarTexto(DE3055, 3)
            Comp(3) = TratarTexto(DE9436, 70)
            Comp(4) = ""
            Comp(5) = ""
            Comp(6) = ""
            Comp(7) = ""
            Comp(8) = ""
            Comp(9) = ""
            DataElement(1) = DEComp(Comp(0), Comp(1), Comp(2), Comp(3), Comp(4), _
                               Comp(5), Comp(6), Comp(7), Comp(8), Comp(9))

            '* Generar el Segmento
            '==========================
            EANCOMSegment = _
                            SegCod & DataElement(0) & DataElement(1) _
                            & "'"

            ' This is skipped entirely when DE9441 is empty. Empty values in the other four
            ' arguments do not prevent the write.
            EscribeSegmento(EANCOMSegment)

        End If


    End Sub

    '******************************************************************************************************************************************
    '* SegmentCLIRead
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCLIRead(ByRef Segment As String, _
                                       ByRef Delimiter As String, _
                                       ByRef DE9441 As String, _
                                       ByRef DE9437 As String, _
                                       ByRef DE1131 As String, _
                                       ByRef DE3055 As String, _
                                       ByRef DE9436 As String)

        '*
        '* Init
        '*======================================================================
        Dim Vec As Object

        '* Tomo solo la parte Data (Quito los 4 primeros caracteres)
        Dim Data As String
        ' The four-character "CLI+" prefix is removed before splitting. This requires Segment to
        ' be at least four characters long.
        Data = Right(Segment, Len(Segment) - 4)

        '* Dividir el Segmento en sus componentes
        Vec = Split(Data, Delimiter)

        '* Volcar en las variables
        If UBound(Vec) >= 0 Then DE9441 = Vec(0)
        ' Outputs are assigned in write order. For "CLI+A+B" with "+", DE9441 becomes "A", DE9437
        ' becomes "B", and DE1131, DE3055 and DE9436 are unchanged.
        If UBound(Vec) >= 1 Then DE9437 = Vec(1)
        If UBound(Vec) >= 2 Then DE1131 = Vec(2)
        If UBound(Vec) >= 3 Then DE3055 = Vec(3)
        If UBound(Vec) >= 4 Then DE9436 = Vec(4)

    End Sub

    '******************************************************************************************************************************************
    '* SegmentCMPWrite
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCMPWrite(ByRef DE9146 As String, ByRef DE1507 As String, ByRef DE4513 As String)


        '*
        '* Init
        '*======================================================================
        Dim EANCOMSegment As String
        ' DataElement(4) gives slots 0 to 4. This method fills slots 1 to 3 and joins them in that
        ' order after "CMP+".
        Dim SegCod As String
        Dim DataElement(4) As String

        '*
        '* Segmento obligatorio
        '*======================================================================
        If Not DE9146 = "" Then

            '* Zona comun del segmento
            '==========================
            SegCod = "CMP+"

            '* Data element 1 (Simple element)
            '==========================
            DataElement(1) = DESimp(TratarTexto(DE9146, 4))

            '* Data element 2 (Simple element)
            '==========================
            DataElement(2) = DESimp(TratarTexto(DE1507, 3))

            '* Data element 3 (Simple element)
            '==========================
            DataElement(3) = DESimp(TratarTexto(DE4513, 3))

            '* Generar el Segmento
            '==========================
            EANCOMSegment = _
                            SegCod & DataElement(1) & DataElement(2) & _
                            DataElement(3) & "'"

            ' The segment holds three simple elements after the tag. DE1507 and DE4513 are written
            ' even when they are empty, because only DE9146 is checked.
            EscribeSegmento(EANCOMSegment)

        End If


    End Sub

    '******************************************************************************************************************************************
    '* SegmentCMPRead
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCMPRead(ByRef Segment As String, _
                                       ByRef Delimiter As String, _
                                       ByRef DE9146 As String, _
                                       ByRef DE1507 As String, _
                                       ByRef DE4513 As String)

        '*
        '* Init
        '*======================================================================
        Dim Vec As Object

        '* Tomo solo la parte Data (Quito los 4 primeros caracteres)
        Dim Data As String
        ' For "CMP+A+B+C" with delimiter "+", Data is "A+B+C" and the three outputs receive "A",
        ' "B" and "C". With "CMP+A", only DE9146 changes.
        Data = Right(Segment, Len(Segment) - 4)

        '* Dividir el Segmento en sus componentes
        Vec = Split(Data, Delimiter)

        '* Volcar en las variables
        If UBound(Vec) >= 0 Then DE9146 = Vec(0)
        If UBound(Vec) >= 1 Then DE1507 = Vec(1)
        ' A fourth or later piece is ignored.
        If UBound(Vec) >= 2 Then DE4513 = Vec(2)

    End Sub

    '******************************************************************************************************************************************
    '* SegmentCNIWrite
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCNIWrite(ByRef DE1490 As String, _
                                       ByRef DE1004 As String, _
                                       ByRef DE1373 As String, _
                                       ByRef DE1366 As String, _
                                       ByRef DE3453 As String, _
                                       ByRef DE1056 As String, _
                                       ByRef DE1060 As String, _
                                       ByRef DE1312 As String)


        '*
        '* Init
        '*======================================================================
        Dim EANCOMSegment As String
        ' No argument is checked here, so a CNI segment is built and written on every call, even
        ' when every argument is empty. DE1490 and DE1312 go to DESimp directly, without passing
        ' through TratarTexto.
        Dim SegCod As String
        Dim DataElement(7) As String
        Dim Comp(9) As String

        '* Zona comun del segmento
        '==========================
        SegCod = "CNI+"

        '* Data element 1 (Simple element)
        '==========================
        DataElement(1) = DESimp(DE1490)

        '* Data element 2 (Composite element)
        '==========================
        Comp(0) = TratarTexto(DE1004, 35)
        ' Six components carry data, with sizes 35, 3, 70, 3, 9 and 6. Slots 6 to 9 are empty so
        ' DEComp gets its ten arguments.
        Comp(1) = TratarTexto(DE1373, 3)
        Comp(2) = TratarTexto(DE1366, 70)
        Comp(3) = TratarTexto(DE3453, 3)
        Comp(4) = TratarTexto(DE1056, 9)
        Comp(5) = TratarTexto(DE1060, 6)
        Comp(6) = ""
        Comp(7) = ""
        Comp(8) = ""
        Comp(9) = ""
        ' The composite sits between the two simple elements. The output order is tag, DE1490,
        ' composite, DE1312, then the terminator.
        DataElement(2) = DEComp(Comp(0), Comp(1), Comp(2), Comp(3), Comp(4), _
                           Comp(5), Comp(6), Comp(7), Comp(8), Comp(9))

        '* Data element 3 (Simple element)
        '==========================
        DataElement(3) = DESimp(DE1312)

        '* Generar el Segmento
        '==========================
        EANCOMSegment = _
                        SegCod & DataElement(1) & DataElement(2) _
                        & DataElement(3) & "'"
        ' This call is unconditional, so each call to SegmentCNIWrite emits exactly one segment.
        EscribeSegmento(EANCOMSegment)

    End Sub

    '******************************************************************************************************************************************
    '* SegmentCNIRead
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCNIRead(ByRef Segment As String, _
                                       ByRef Delimiter As String, _
                                       ByRef DE1490 As String, _
                                       ByRef DE1004 As String, _
                                       ByRef DE1373 As String, _
                                       ByRef DE1366 As String, _
                                       ByRef DE3453 As String, _
                                       ByRef DE1056 As String, _
                                       ByRef DE1060 As String, _
                                       ByRef DE1312 As String)

        '*
        '* Init
        '*======================================================================
        Dim Vec As Object

        '* Tomo solo la parte Data (Quito los 4 primeros caracteres)
        Dim Data As String
        ' The "CNI+" prefix is removed, and the remainder is cut at every Delimiter into up to
        ' eight pieces.
        Data = Right(Segment, Len(Segment) - 4)

        '* Dividir el Segmento en sus componentes
        Vec = Split(Data, Delimiter)

        '* Volcar en las variables
        If UBound(Vec) >= 0 Then DE1490 = Vec(0)
        ' Pieces map to DE1490 through DE1312 in the same order as the writer's arguments. Outputs
        ' without a matching piece are not modified.
        If UBound(Vec) >= 1 Then DE1004 = Vec(1)
        If UBound(Vec) >= 2 Then DE1373 = Vec(2)
        If UBound(Vec) >= 3 Then DE1366 = Vec(3)
        If UBound(Vec) >= 4 Then DE3453 = Vec(4)
        If UBound(Vec) >= 5 Then DE1056 = Vec(5)
        If UBound(Vec) >= 6 Then DE1060 = Vec(6)
        ' A ninth or later piece is ignored.
        If UBound(Vec) >= 7 Then DE1312 = Vec(7)

    End Sub

    '******************************************************************************************************************************************
    '* SegmentCNTWrite
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCNTWrite(ByRef DE6069 As String, ByRef DE6066 As String, ByRef DE6411 As String)


        '*
        '* Init
        '*======================================================================
        Dim EANCOMSegment As String
        ' DataElement(7) and Comp(9) are sized larger than needed. Only DataElement(1) and Comp
        ' slots 0 and 2 to 9 are assigned here.
        Dim SegCod As String
        Dim DataElement(7) As String
        Dim Comp(9) As String

        ' Comparison binds tighter than Not, and Not binds tighter than And, so the condition
        ' reads as DE6069 <> "" And DE6066 <> "". Both values must be present, while DE6411 may be
        ' empty.
        If Not DE6069 = "" And Not DE6066 = "" Then

            '* Zona comun del segmento
            '==========================
            SegCod = "CNT+"

            '* Data element 1 (Composite element)
            '==========================
            Comp(0) = TratarTexto(DE6069, 3)
            ' The composite is ordered DE6069, DE6066, DE6411. DE6066 is passed to DEComp as
            ' received rather than through TratarTexto, and slots 3 to 9 are empty.
            Comp(2) = TratarTexto(DE6411, 3)
            Comp(3) = ""
            Comp(4) = ""
            Comp(5) = ""
            Comp(6) = ""
            Comp(7) = ""
            Comp(8) = ""
            Comp(9) = ""
            DataElement(1) = DEComp(Comp(0), DE6066, Comp(2), Comp(3), Comp(4), _
                               Comp(5), Comp(6), Comp(7), Comp(8), Comp(9))

            '* Generar el Segmento
            '==========================
            EANCOMSegment = _
                            SegCod & DataElement(1) & "'"

            ' Only one data element follows the tag, so the output is "CNT+", the composite, then
            ' "'". Nothing is written when either required value is empty.
            EscribeSegmento(EANCOMSegment)

        End If


    End Sub

    '******************************************************************************************************************************************
    '* SegmentCNTRead
    '*
    '*
    '******************************************************************************************************************************************
    Public Sub SegmentCNTRead(ByRef Segment As String, _
                                       ByRef Delimiter As String, _
                                       ByRef DE6069 As String, _
                                       ByRef DE6066 As String, _
                                       ByRef DE6411 As String)

        '*
        '* Init
        '*======================================================================
        Dim Vec As Object

        '* Tomo solo la parte Data (Quito los 4 primeros caracteres)
        Dim Data As String
        ' The "CNT+" prefix is stripped and the rest is split on Delimiter. A Segment shorter than
        ' four characters makes Right throw.
        Data = Right(Segment, Len(Segment) - 4)

        '* Dividir el Segmento en sus componentes
        Vec = Split(Data, Delimiter)

        '* Volcar en las variables
        If UBound(Vec) >= 0 Then DE6069 = Vec(0)
        ' For "CNT+2+10" with "+", DE6069 becomes "2" and DE6066 becomes "10", and DE6411 keeps
        ' its incoming value.
        If UBound(Vec) >= 1 Then DE6066 = Vec(1)
        If UBound(Vec) >= 2 Then DE6411 = Vec(2)


    End Sub

    ''' <summary>
    ''' This takes two groups of four values, one group per composite element, and the arguments
    ''' ending in _1 belong to the second group. No argument is checked, so a COD segment is written
    ''' on every call.
    ''' </summary>
    Public Sub SegmentCODWrite(ByRef DE7505 As String, _
                                       ByRef DE1131 As String, _
                                       ByRef DE3055 As String, _
                                       ByRef DE7504 As String, _
                                       ByRef DE7507 As String, _
                                       ByRef DE1131_1 As String, _
                                       ByRef DE3055_1 As String, _
                                       ByRef DE7506 As String)


        '*
        '* Init
        '*======================================================================
        Dim EANCOMSegment As String
        ' DataElement(7) has eight slots. Only slots 1 and 7 are filled, and they are emitted in
        ' that order.
        Dim SegCod As String
        Dim DataElement(7) As String
        ' Comp(10) has eleven slots. This method uses indexes 1 to 10, so slot 0 is never passed
        ' to DEComp.
        Dim Comp(10) As String

        '* Zona comun del segmento
        '==========================
        SegCod = "COD+"

        '* Data element 1 (Composite element)
        '==========================
        Comp(1) = TratarTexto(DE7505, 3)
        ' The first composite is DE7505, DE1131, DE3055 and DE7504, with sizes 3, 17, 3 and 35.
        ' The remaining six slots are empty.
        Comp(2) = TratarTexto(DE1131, 17)
        Comp(3) = TratarTexto(DE3055, 3)
        Comp(4) = TratarTexto(DE7504, 35)
        Comp(5) = ""
        Comp(6) = ""
        Comp(7) = ""
        Comp(8) = ""
        Comp(9) = ""
        Comp(10) = ""
        DataElement(1) = DEComp(Comp(1), Comp(2), Comp(3), Comp(4), Comp(5), _
                           Comp(6), Comp(7), Comp(8), Comp(9), Comp(10))

        '* Data element 2 (Composite element)
        Comp(1) = TratarTexto(DE7507, 3)
        ' Comp is reused for the second composite, and every slot from 1 to 10 is reassigned
        ' before the second DEComp call. If any slot were left out here, DataElement(7) would
        ' repeat the first composite's value in that position.
        Comp(2) = TratarTexto(DE1131_1, 17)
        Comp(3) = TratarTexto(DE3055_1, 3)
        Comp(4) = TratarTexto(DE7506, 35)
        Comp(5) = ""
        Comp(6) = ""
        Comp(7) = ""
        Comp(8) = ""
        Comp(9) = ""
        Comp(10) = ""
        DataElement(7) = DEComp(Comp(1), Comp(2), Comp(3), Comp(4), Comp(5), _
                           Comp(6), Comp(7), Comp(8), Comp(9), Comp(10))


        '* Generar el Segmento
        '==========================
        EANCOMSegment = _
                        SegCod & DataElement(1) & DataElement(7) & "'"
        ' DataElement(1) and DataElement(7) are joined with nothing between them. Any separator
        ' between the two composites comes from DEComp's output.
        EscribeSegmento(EANCOMSegment)

    End Sub


End Class
