' Converts three EANCOM segments, DAM, DGS and DII, between their text form and lists of ByRef
' data-element variables. The write methods build one segment string in a fixed order, passing
' each value through TratarTexto and wrapping it with DESimp or DEComp. They close the string with
' an apostrophe and hand it to EscribeSegmento. The read methods go the other way: they drop the
' first four characters, split the rest on the caller's delimiter and copy the fields by position
' into the outputs. Option Strict Off is what lets the reads index a split result held in an
' Object and assign its items to String parameters.
Option Strict Off
Option Explicit On
Partial Public Class clsEANCOMSegmentsD96AS3

    ''' <summary>
    ''' Fills up to 17 outputs by position, so field 0 goes to DE7493 and field 16 goes to DE1228.
    ''' Outputs past the number of fields found keep the value the caller passed in. Fields beyond
    ''' index 16 are discarded.
    ''' </summary>
    Public Sub SegmentDAMRead(ByRef Segment As String, ByRef Delimiter As String, _
                                   ByRef DE7493 As String, _
                                   ByRef DE7501 As String, _
                                   ByRef DE1131 As String, _
                                   ByRef DE3055 As String, _
                                   ByRef DE7500 As String, _
                                   ByRef DE7503 As String, _
                                   ByRef DE1131_1 As String, _
                                   ByRef DE3055_1 As String, _
                                   ByRef DE7502 As String, _
                                   ByRef DE7509 As String, _
                                   ByRef DE1131_2 As String, _
                                   ByRef DE3055_2 As String, _
                                   ByRef DE7508 As String, _
                                   ByRef DE1229 As String, _
                                   ByRef DE1131_3 As String, _
                                   ByRef DE3055_3 As String, _
                                   ByRef DE1228 As String)

        Dim SegmentoCompleto As String

        Dim AuxiliarSegmentoArray As Object

        ' Removes the four-character prefix, which is the tag plus the character after it. For
        ' example, "DII+A+B" has length 7, so Right keeps the last 3 characters, "A+B". Segment
        ' must be at least four characters long, because Right rejects a negative length.
        SegmentoCompleto = Right(Segment, Len(Segment) - 4)

        ' Split uses only the single Delimiter given, so each index below is a position in that
        ' one flat list of fields, not a position within a composite.
        AuxiliarSegmentoArray = Split(SegmentoCompleto, Delimiter)

        ' Each UBound guard copies a field only when the array reaches that index. A short segment
        ' therefore leaves the later outputs unchanged instead of raising an index error.
        If UBound(AuxiliarSegmentoArray) >= 0 Then DE7493 = AuxiliarSegmentoArray(0)
        If UBound(AuxiliarSegmentoArray) >= 1 Then DE7501 = AuxiliarSegmentoArray(1)
        If UBound(AuxiliarSegmentoArray) >= 2 Then DE1131 = AuxiliarSegmentoArray(2)
        If UBound(AuxiliarSegmentoArray) >= 3 Then DE3055 = AuxiliarSegmentoArray(3)
        If UBound(AuxiliarSegmentoArray) >= 4 Then DE7500 = AuxiliarSegmentoArray(4)
        If UBound(AuxiliarSegmentoArray) >= 5 Then DE7503 = AuxiliarSegmentoArray(5)
        If UBound(AuxiliarSegmentoArray) >= 6 Then DE1131_1 = AuxiliarSegmentoArray(6)
        If UBound(AuxiliarSegmentoArray) >= 7 Then DE3055_1 = AuxiliarSegmentoArray(7)
        If UBound(AuxiliarSegmentoArray) >= 8 Then DE7502 = AuxiliarSegmentoArray(8)
        If UBound(AuxiliarSegmentoArray) >= 9 Then DE7509 = AuxiliarSegmentoArray(9)
        If UBound(AuxiliarSegmentoArray) >= 10 Then DE1131_2 = AuxiliarSegmentoArray(10)
        If UBound(AuxiliarSegmentoArray) >= 11 Then DE3055_2 = AuxiliarSegmentoArray(11)
        If UBound(AuxiliarSegmentoArray) >= 12 Then DE7508 = AuxiliarSegmentoArray(12)
        If UBound(AuxiliarSegmentoArray) >= 13 Then DE1229 = AuxiliarSegmentoArray(13)
        If UBound(AuxiliarSegmentoArray) >= 14 Then DE1131_3 = AuxiliarSegmentoArray(14)
        If UBound(AuxiliarSegmentoArray) >= 15 Then DE3055_3 = AuxiliarSegmentoArray(15)
        If UBound(AuxiliarSegmentoArray) >= 16 Then DE1228 = AuxiliarSegmentoArray(16)

    End Sub

    ''' <summary>
    ''' The concatenation order fixes where each value lands in the segment. SegmentDGSRead assigns
    ''' its twenty outputs in this same order, so a change to one needs the matching change to the
    ''' other. Each DEComp call receives ten arguments, and empty strings fill the unused slots.
    ''' DE7124 and DE7106 go into DEComp without passing through TratarTexto, unlike every other
    ''' value here.
    ''' </summary>
    Public Sub SegmentDGSWrite(ByRef DE8273 As String, _
                                   ByRef DE8351 As String, _
                                   ByRef DE8078 As String, _
                                   ByRef DE8092 As String, _
                                   ByRef DE7124 As String, _
                                   ByRef DE7088 As String, _
                                   ByRef DE7106 As String, _
                                   ByRef DE6411 As String, _
                                   ByRef DE8339 As String, _
                                   ByRef DE8364 As String, _
                                   ByRef DE8410 As String, _
                                   ByRef DE8126 As String, _
                                   ByRef DE8158 As String, _
                                   ByRef DE8186 As String, _
                                   ByRef DE8246 As String, _
                                   ByRef DE8246_1 As String, _
                                   ByRef DE8246_2 As String, _
                                   ByRef DE8255 As String, _
                                   ByRef DE8325 As String, _
                                   ByRef DE8211 As String)

        Dim Segment As String

        ' The second argument to TratarTexto differs per element, for example 3 for DE8273 and 10
        ' for DE8092. Keep each number paired with its element when reordering or adding elements.
        Segment = "DGS+" & DESimp(TratarTexto(DE8273, 3)) & _
        DEComp(TratarTexto(DE8351, 7), TratarTexto(DE8078, 7), TratarTexto(DE8092, 10), "", "", "", "", "", "", "") & _
        DEComp(DE7124, TratarTexto(DE7088, 8), "", "", "", "", "", "", "", "") & _
        DEComp(DE7106, TratarTexto(DE6411, 3), "", "", "", "", "", "", "", "") & _
        DESimp(TratarTexto(DE8339, 3)) & _
        DESimp(TratarTexto(DE8364, 6)) & _
        DESimp(TratarTexto(DE8410, 4)) & _
        DESimp(TratarTexto(DE8126, 10)) & _
        DEComp(TratarTexto(DE8158, 4), TratarTexto(DE8186, 4), "", "", "", "", "", "", "", "") & _
        DEComp(TratarTexto(DE8246, 4), TratarTexto(DE8246_1, 4), TratarTexto(DE8246_2, 4), "", "", "", "", "", "", "") & _
        DESimp(TratarTexto(DE8255, 3)) & _
        DESimp(TratarTexto(DE8325, 3)) & _
        DESimp(TratarTexto(DE8211, 3)) & _
        "'"
        ' The closing apostrophe is already appended when EscribeSegmento receives the text, so
        ' callers must not add another.
        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Outputs follow the parameter order of SegmentDGSWrite, from field 0 into DE8273 through
    ''' field 19 into DE8211. Trailing fields that are absent leave their outputs as passed in.
    ''' </summary>
    Public Sub SegmentDGSRead(ByRef Segment As String, ByRef Delimiter As String, _
                                   ByRef DE8273 As String, _
                                   ByRef DE8351 As String, _
                                   ByRef DE8078 As String, _
                                   ByRef DE8092 As String, _
                                   ByRef DE7124 As String, _
                                   ByRef DE7088 As String, _
                                   ByRef DE7106 As String, _
                                   ByRef DE6411 As String, _
                                   ByRef DE8339 As String, _
                                   ByRef DE8364 As String, _
                                   ByRef DE8410 As String, _
                                   ByRef DE8126 As String, _
                                   ByRef DE8158 As String, _
                                   ByRef DE8186 As String, _
                                   ByRef DE8246 As String, _
                                   ByRef DE8246_1 As String, _
                                   ByRef DE8246_2 As String, _
                                   ByRef DE8255 As String, _
                                   ByRef DE8325 As String, _
                                   ByRef DE8211 As String)

        Dim SegmentoCompleto As String

        Dim AuxiliarSegmentoArray As Object

        SegmentoCompleto = Right(Segment, Len(Segment) - 4)

        AuxiliarSegmentoArray = Split(SegmentoCompleto, Delimiter)

        If UBound(AuxiliarSegmentoArray) >= 0 Then DE8273 = AuxiliarSegmentoArray(0)
        If UBound(AuxiliarSegmentoArray) >= 1 Then DE8351 = AuxiliarSegmentoArray(1)
        If UBound(AuxiliarSegmentoArray) >= 2 Then DE8078 = AuxiliarSegmentoArray(2)
        If UBound(AuxiliarSegmentoArray) >= 3 Then DE8092 = AuxiliarSegmentoArray(3)
        If UBound(AuxiliarSegmentoArray) >= 4 Then DE7124 = AuxiliarSegmentoArray(4)
        If UBound(AuxiliarSegmentoArray) >= 5 Then DE7088 = AuxiliarSegmentoArray(5)
        If UBound(AuxiliarSegmentoArray) >= 6 Then DE7106 = AuxiliarSegmentoArray(6)
        If UBound(AuxiliarSegmentoArray) >= 7 Then DE6411 = AuxiliarSegmentoArray(7)
        If UBound(AuxiliarSegmentoArray) >= 8 Then DE8339 = AuxiliarSegmentoArray(8)
        If UBound(AuxiliarSegmentoArray) >= 9 Then DE8364 = AuxiliarSegmentoArray(9)
        If UBound(AuxiliarSegmentoArray) >= 10 Then DE8410 = AuxiliarSegmentoArray(10)
        If UBound(AuxiliarSegmentoArray) >= 11 Then DE8126 = AuxiliarSegmentoArray(11)
        If UBound(AuxiliarSegmentoArray) >= 12 Then DE8158 = AuxiliarSegmentoArray(12)
        If UBound(AuxiliarSegmentoArray) >= 13 Then DE8186 = AuxiliarSegmentoArray(13)
        If UBound(AuxiliarSegmentoArray) >= 14 Then DE8246 = AuxiliarSegmentoArray(14)
        If UBound(AuxiliarSegmentoArray) >= 15 Then DE8246_1 = AuxiliarSegmentoArray(15)
        If UBound(AuxiliarSegmentoArray) >= 16 Then DE8246_2 = AuxiliarSegmentoArray(16)
        If UBound(AuxiliarSegmentoArray) >= 17 Then DE8255 = AuxiliarSegmentoArray(17)
        If UBound(AuxiliarSegmentoArray) >= 18 Then DE8325 = AuxiliarSegmentoArray(18)
        ' Index 19 is the last one read, so any further fields are ignored.
        If UBound(AuxiliarSegmentoArray) >= 19 Then DE8211 = AuxiliarSegmentoArray(19)

    End Sub

    ''' <summary>
    ''' Writes nothing at all unless both DE1056 and DE1058 hold text. The other four values are
    ''' optional and only shape the segment when it is written.
    ''' </summary>
    Public Sub SegmentDIIWrite(ByRef DE1056 As String, _
                                   ByRef DE1058 As String, _
                                   ByRef DE9148 As String, _
                                   ByRef DE1476 As String, _
                                   ByRef DE3453 As String, _
                                   ByRef DE4513 As String)

        Dim Segment As String

        ' In VB a Nothing string compares equal to "", so Nothing in either required value also
        ' skips the segment. And evaluates both sides, which does no harm here because both are
        ' plain comparisons.
        If DE1056 <> "" And DE1058 <> "" Then
            ' Only DESimp is used, with no composites. This is why SegmentDIIRead can map fields 0
            ' to 5 directly onto the six parameters in this order.
            Segment = "DII+" & DESimp(TratarTexto(DE1056, 9)) & _
      DESimp(TratarTexto(DE1058, 9)) & _
      DESimp(TratarTexto(DE9148, 3)) & _
      DESimp(TratarTexto(DE1476, 2)) & _
      DESimp(TratarTexto(DE3453, 3)) & _
      DESimp(TratarTexto(DE4513, 3)) & _
      "'"

            ' EscribeSegmento is reached only inside the guard, so a skipped DII produces no
            ' output and raises no error.
            EscribeSegmento(Segment)
        End If

    End Sub

    ''' <summary>
    ''' For example, Segment "DII+A+B" with Delimiter "+" gives the fields {"A","B"} with UBound 1.
    ''' That sets DE1056 = "A" and DE1058 = "B", while DE9148 through DE4513 keep their incoming
    ''' values.
    ''' </summary>
    Public Sub SegmentDIIRead(ByRef Segment As String, ByRef Delimiter As String, _
                                   ByRef DE1056 As String, _
                                   ByRef DE1058 As String, _
                                   ByRef DE9148 As String, _
                                   ByRef DE1476 As String, _
                                   ByRef DE3453 As String, _
                                   ByRef DE4513 As String)

        Dim SegmentoCompleto As String

        Dim AuxiliarSegmentoArray As Object

        SegmentoCompleto = Right(Segment, Len(Segment) - 4)

        AuxiliarSegmentoArray = Split(SegmentoCompleto, Delimiter)

        ' The same positional guards apply as in the other reads. Field 0 is the first value after
        ' the four-character prefix that was removed.
        If UBound(AuxiliarSegmentoArray) >= 0 Then DE1056 = AuxiliarSegmentoArray(0)
        If UBound(AuxiliarSegmentoArray) >= 1 Then DE1058 = AuxiliarSegmentoArray(1)
        If UBound(AuxiliarSegmentoArray) >= 2 Then DE9148 = AuxiliarSegmentoArray(2)
        If UBound(AuxiliarSegmentoArray) >= 3 Then DE1476 = AuxiliarSegmentoArray(3)
        If UBound(AuxiliarSegmentoArray) >= 4 Then DE3453 = AuxiliarSegmentoArray(4)
        ' Field 5 is the last one read, so any extra fields in the segment are discarded.
        If UBound(AuxiliarSegmentoArray) >= 5 Then DE4513 = AuxiliarSegmentoArray(5)

    End Sub

End Class
