' Builds and parses five EANCOM segments: SCD, SEG, SEL, SEQ and SFI. Each Write sub starts from
' the segment tag and "+", then appends elements. It adds each single element through DESimp and
' each group through DEComp, most values first passing through TratarTexto with a number. It
' closes the string with an apostrophe and hands it to EscribeSegmento. Each Read sub drops the
' first four characters of the segment, splits the rest on the caller's delimiter and copies the
' pieces by position into its ByRef arguments; SFI has a Write sub only.
Partial Public Class clsEANCOMSegmentsD01BS3

#Region "SCD Structure component definition"
    ''' <summary>
    ''' Nothing reaches EscribeSegmento unless DE7497 is non-empty. The fifteen arguments form seven
    ''' elements in order: DE7497, a two-part group, a three-part group, DE4405, DE1222, a two-part
    ''' group and a five-part group. DE1222 alone goes to DESimp as given, with no TratarTexto call.
    ''' </summary>
    Public Sub SegmentSCDWrite(ByRef DE7497 As String, ByRef DE7512 As String, ByRef DE7405 As String, _
                              ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                              ByRef DE4405 As String, ByRef DE1222 As String, ByRef DE7164 As String, _
                              ByRef DE1050 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, _
                              ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)

        Dim strSCD As String

        If DE7497 <> "" Then
            strSCD = "SCD+" _
            & DESimp(TratarTexto(DE7497, 3)) _
            & DEComp(TratarTexto(DE7512, 35), TratarTexto(DE7405, 3)) _
            & DEComp(TratarTexto(DE3039, 35), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3)) _
            & DESimp(TratarTexto(DE4405, 3)) _
            & DESimp(DE1222) _
            & DEComp(TratarTexto(DE7164, 35), TratarTexto(DE1050, 10)) _
            & DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7036, 35), TratarTexto(DE7036_1, 35)) & "'"

            EscribeSegmento(strSCD)
        End If
    End Sub

    ''' <summary>
    ''' Reads SCD back as one flat list in the same fifteen-argument order. Split uses only the
    ''' given delimiter, so whether the parts of a group land in separate arguments depends on the
    ''' delimiter the caller passes. Arguments past the last piece keep whatever value they had
    ''' before the call.
    ''' </summary>
    Public Sub SegmentSCDRead(ByRef Segment As String, ByRef Delimiter As String, _
                              ByRef DE7497 As String, ByRef DE7512 As String, ByRef DE7405 As String, _
                              ByRef DE3039 As String, ByRef DE1131 As String, ByRef DE3055 As String, _
                              ByRef DE4405 As String, ByRef DE1222 As String, ByRef DE7164 As String, _
                              ByRef DE1050 As String, ByRef DE7037 As String, ByRef DE1131_1 As String, _
                              ByRef DE3055_1 As String, ByRef DE7036 As String, ByRef DE7036_1 As String)

        Dim data As String
        Dim Delimited

        ' Right with Len - 4 strips the three-letter tag and its separator, so Segment needs at
        ' least four characters. For example, "SCD+1+X" leaves "1+X", and splitting on "+" gives
        ' UBound 1, so only DE7497 = "1" and DE7512 = "X" are set.
        data = Right(Segment, Len(Segment) - 4)
        Delimited = Split(data, Delimiter)
        If UBound(Delimited) >= 0 Then DE7497 = Delimited(0)
        If UBound(Delimited) >= 1 Then DE7512 = Delimited(1)
        If UBound(Delimited) >= 2 Then DE7405 = Delimited(2)
        If UBound(Delimited) >= 3 Then DE3039 = Delimited(3)
        If UBound(Delimited) >= 4 Then DE1131 = Delimited(4)
        If UBound(Delimited) >= 5 Then DE3055 = Delimited(5)
        If UBound(Delimited) >= 6 Then DE4405 = Delimited(6)
        If UBound(Delimited) >= 7 Then DE1222 = Delimited(7)
        If UBound(Delimited) >= 8 Then DE7164 = Delimited(8)
        If UBound(Delimited) >= 9 Then DE1050 = Delimited(9)

        If UBound(Delimited) >= 10 Then DE7037 = Delimited(10)
        If UBound(Delimited) >= 11 Then DE1131_1 = Delimited(11)
        If UBound(Delimited) >= 12 Then DE3055_1 = Delimited(12)
        If UBound(Delimited) >= 13 Then DE7036 = Delimited(13)
        ' If Segment still ends with the apostrophe terminator, that character stays attached to
        ' the last piece assigned.
        If UBound(Delimited) >= 14 Then DE7036_1 = Delimited(14)
    End Sub

#End Region

#Region "SEG Segment identification"
    ''' <summary>
    ''' SEG is written only when DE9166 is non-empty, as three single elements, each passed to
    ''' TratarTexto with 3.
    ''' </summary>
    Public Sub SegmentSEGWrite(ByRef DE9166 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        Dim strSEG As String

        If DE9166 <> "" Then
            strSEG = "SEG+" & DESimp(TratarTexto(DE9166, 3)) & DESimp(TratarTexto(DE1507, 3)) & DESimp(TratarTexto(DE4513, 3)) & "'"

            EscribeSegmento(strSEG)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same positional copy as SCD. For example, "SEG+A+B" split on "+" fills DE9166 and
    ''' DE1507 and leaves DE4513 unchanged.
    ''' </summary>
    Public Sub SegmentSEGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9166 As String, ByRef DE1507 As String, ByRef DE4513 As String)
        Dim data As String
        Dim Delimited

        data = Right(Segment, Len(Segment) - 4)
        Delimited = Split(data, Delimiter)

        If UBound(Delimited) >= 0 Then DE9166 = Delimited(0)
        If UBound(Delimited) >= 1 Then DE1507 = Delimited(1)
        If UBound(Delimited) >= 2 Then DE4513 = Delimited(2)

    End Sub
#End Region

#Region "SEL Seal number"
    ''' <summary>
    ''' SEL has no empty check, so a segment is emitted on every call even when all arguments are
    ''' empty. The elements are DE9308, a four-part group, DE4517 and a two-part group.
    ''' </summary>
    Public Sub SegmentSELWrite(ByRef DE9308 As String, ByRef DE9303 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9302 As String, ByRef DE4517 As String, ByRef DE7402 As String, ByRef DE7402_1 As String)
        Dim strSEL As String

        strSEL = "SEL+" & DESimp(TratarTexto(DE9308, 35)) & DEComp(TratarTexto(DE9303, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9302, 35)) & DESimp(TratarTexto(DE4517, 3)) & DEComp(TratarTexto(DE7402, 35), TratarTexto(DE7402_1, 35)) & "'"

        EscribeSegmento(strSEL)

    End Sub

    ''' <summary>
    ''' Maps up to eight split pieces by position, in the same order SegmentSELWrite takes its
    ''' arguments.
    ''' </summary>
    Public Sub SegmentSELRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9308 As String, ByRef DE9303 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9302 As String, ByRef DE4517 As String, ByRef DE7402 As String, ByRef DE7402_1 As String)
        Dim data As String
        Dim Delimited

        data = Right(Segment, Len(Segment) - 4)
        Delimited = Split(data, Delimiter)

        If UBound(Delimited) >= 0 Then DE9308 = Delimited(0)
        If UBound(Delimited) >= 1 Then DE9303 = Delimited(1)
        If UBound(Delimited) >= 2 Then DE1131 = Delimited(2)
        If UBound(Delimited) >= 3 Then DE3055 = Delimited(3)
        If UBound(Delimited) >= 4 Then DE9302 = Delimited(4)
        If UBound(Delimited) >= 5 Then DE4517 = Delimited(5)
        If UBound(Delimited) >= 6 Then DE7402 = Delimited(6)
        If UBound(Delimited) >= 7 Then DE7402_1 = Delimited(7)
    End Sub
#End Region

#Region "SEQ Sequence details"
    ''' <summary>
    ''' Also written unconditionally: DE1229 as a single element, then DE1050, DE1159, DE1131 and
    ''' DE3055 as one four-part group.
    ''' </summary>
    Public Sub SegmentSEQWrite(ByRef DE1229 As String, ByRef DE1050 As String, ByRef DE1159 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim strSEQ As String

        strSEQ = "SEQ+" & DESimp(TratarTexto(DE1229, 3)) & DEComp(TratarTexto(DE1050, 10), TratarTexto(DE1159, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3)) & "'"

        EscribeSegmento(strSEQ)
    End Sub

    ''' <summary>
    ''' Reads SEQ's five arguments by position; missing pieces leave their arguments untouched.
    ''' </summary>
    Public Sub SegmentSEQRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1229 As String, ByRef DE1050 As String, ByRef DE1159 As String, ByRef DE1131 As String, ByRef DE3055 As String)
        Dim data As String
        Dim Delimited

        data = Right(Segment, Len(Segment) - 4)
        Delimited = Split(data, Delimiter)

        If UBound(Delimited) >= 0 Then DE1229 = Delimited(0)
        If UBound(Delimited) >= 1 Then DE1050 = Delimited(1)
        If UBound(Delimited) >= 2 Then DE1159 = Delimited(2)
        If UBound(Delimited) >= 3 Then DE1131 = Delimited(3)
        If UBound(Delimited) >= 4 Then DE3055 = Delimited(4)
    End Sub
#End Region

#Region "SFI Safety information"
    Public Sub SegmentSFIWrite(ByRef DE7164 As String, ByRef DE4046 As String, ByRef DE4044 As String, ByRef DE4039 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4038 As String, ByRef DE4513 As String)
        Dim strSFI As String

        ' The whole segment is skipped when DE7164 is empty.
        If DE7164 <> "" Then
            ' DE4046 goes into DEComp as given, without TratarTexto. The two groups are padded
            ' with six and two empty-string parts, so the first DEComp call receives eight parts
            ' and the second six.
            strSFI = "SFI+" & DESimp(TratarTexto(DE7164, 35)) & DEComp(DE4046, TratarTexto(DE4044, 70), "", "", "", "", "", "") & DEComp(TratarTexto(DE4039, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4038, 35), "", "") & DESimp(TratarTexto(DE4513, 3)) & "'"
            EscribeSegmento(strSFI)
        End If
    End Sub

#End Region
End Class
