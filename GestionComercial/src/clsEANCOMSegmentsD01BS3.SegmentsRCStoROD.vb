' Turns field values into EANCOM segment strings for the RCS to ROD tags and reads such strings
' back into fields. Each Write method joins a fixed tag, the values built by DESimp or DEComp
' (most of them first passed through TratarTexto) and a closing apostrophe, then hands the
' finished string to EscribeSegmento. Each Read method drops the first four characters, splits the
' rest on the caller's delimiter and copies the pieces by position into its ByRef arguments. A
' Read method must get a segment that still carries its tag, and its output order matches the
' order its Write method uses.
Partial Public Class clsEANCOMSegmentsD01BS3

    Public Sub SegmentRCSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7293 As String, ByRef DE7295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7294 As String, ByRef DE1229 As String, ByRef DE3207 As String)

        ' Right keeps all but the first four characters, which drops the tag and the character
        ' after it, so "RCS+A:B" becomes "A:B". Segment must be at least four characters long, or
        ' Right gets a negative length and throws.
        Dim Datos As String = Right(Segment, Len(Segment) - 4)
        Dim Elementos
        Elementos = Split(Datos, Delimiter)

        ' Each output is assigned only when its index exists, so a short segment leaves later
        ' arguments holding whatever the caller passed in. For example, "A:B" split on ":" gives
        ' UBound 1, which sets DE7293 to "A" and DE7295 to "B" and leaves the other five
        ' untouched. Pieces past index 6 are ignored.
        If UBound(Elementos) >= 0 Then DE7293 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE7295 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE1131 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE3055 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE7294 = Elementos(4)
        If UBound(Elementos) >= 5 Then DE1229 = Elementos(5)
        If UBound(Elementos) >= 6 Then DE3207 = Elementos(6)

    End Sub

    Public Sub SegmentRELWrite(ByRef DE9141 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)


        ' No REL segment is written when DE9141 is empty, even if the other arguments hold values.
        If DE9141 <> "" Then
            Dim Segment As String
            ' DE9141 is written on its own through DESimp, and the remaining four values go into
            ' one DEComp call. The empty strings fill that call's other six slots. The second
            ' argument given to TratarTexto differs for each element.
            Segment = "REL+" & DESimp(TratarTexto(DE9141, 3)) & DEComp(TratarTexto(DE9143, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE9142, 35), "", "", "", "", "", "") & "'"
            Me.EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentRELRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9141 As String, ByRef DE9143 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9142 As String)

        Dim Datos As String = Right(Segment, Len(Segment) - 4)
        Dim Elementos
        Elementos = Split(Datos, Delimiter)

        If UBound(Elementos) >= 0 Then DE9141 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE9143 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE1131 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE3055 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE9142 = Elementos(4)

    End Sub

    Public Sub SegmentRFFWrite(ByRef DE1153 As String, ByRef DE1154 As String, ByRef DE1156 As String, ByRef DE4000 As String, ByRef DE1060 As String)

        ' The segment is skipped entirely when DE1153 is empty. All five values go into a single
        ' DEComp group.
        If DE1153 <> "" Then
            Dim Segment As String

            Segment = "RFF+" & DEComp(TratarTexto(DE1153, 3), TratarTexto(DE1154, 70), TratarTexto(DE1156, 6), TratarTexto(DE4000, 35), TratarTexto(DE1060, 6), "", "", "", "", "") & "'"
            Me.EscribeSegmento(Segment)

        End If

    End Sub

    Public Sub SegmentRFFRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1153 As String, ByRef DE1154 As String, ByRef DE1156 As String, ByRef DE4000 As String, ByRef DE1060 As String)

        Dim Datos As String = Right(Segment, Len(Segment) - 4)
        Dim Elementos
        Elementos = Split(Datos, Delimiter)

        If UBound(Elementos) >= 0 Then DE1153 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE1154 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE1156 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE4000 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE1060 = Elementos(4)

    End Sub

    Public Sub SegmentRJLWrite(ByRef DE1171 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1170 As String, ByRef DE4475 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4474 As String)

        Dim Segment As String

        ' Unlike REL, RFF and RNG, RJL has no guard, so a segment is written even when every value
        ' is empty. Two DEComp groups of four values each are concatenated in the order DE1171
        ' group, then DE4475 group.
        Segment = "RJL+" & DEComp(TratarTexto(DE1171, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE1170, 35), "", "", "", "", "", "") & DEComp(TratarTexto(DE4475, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE4474, 35), "", "", "", "", "", "") & "'"
        Me.EscribeSegmento(Segment)

    End Sub

    Public Sub SegmentRJLRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1171 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1170 As String, ByRef DE4475 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4474 As String)

        Dim Datos As String = Right(Segment, Len(Segment) - 4)
        Dim Elementos
        Elementos = Split(Datos, Delimiter)

        ' The whole remainder is split on one delimiter, so indices 0 to 3 map to the first group
        ' and 4 to 7 to the second. This holds only if the split yields the pieces in that flat
        ' order.
        If UBound(Elementos) >= 0 Then DE1171 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE1131 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE3055 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE1170 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE4475 = Elementos(4)
        If UBound(Elementos) >= 5 Then DE1131_1 = Elementos(5)
        If UBound(Elementos) >= 6 Then DE3055_1 = Elementos(6)
        If UBound(Elementos) >= 7 Then DE4474 = Elementos(7)

    End Sub

    Public Sub SegmentRNGWrite(ByRef DE6167 As String, ByRef DE6411 As String, ByRef DE6162 As String, ByRef DE6152 As String)

        If DE6167 <> "" Then
            Dim Segment As String
            ' DE6162 and DE6152 go to DEComp as given, without the TratarTexto call applied to
            ' every other value in this segment.
            Segment = "RNG+" & DESimp(TratarTexto(DE6167, 3)) & DEComp(TratarTexto(DE6411, 3), DE6162, DE6152, "", "", "", "", "", "", "") & "'" '    DE6162 Cantidad del rango,  DE6152 Cantidad límite del rango
            Me.EscribeSegmento(Segment)
        End If

    End Sub

    Public Sub SegmentRNGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6167 As String, ByRef DE6411 As String, ByRef DE6162 As String, ByRef DE6152 As String)

        Dim Datos As String = Right(Segment, Len(Segment) - 4)
        Dim Elementos
        Elementos = Split(Datos, Delimiter)

        If UBound(Elementos) >= 0 Then DE6167 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE6411 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE6162 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE6152 = Elementos(3)

    End Sub

    Public Sub SegmentRODWrite(ByRef DE7179 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7177 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7176 As String)

        Dim Segment As String

        ' The first group carries three values and the second carries four, so SegmentRODRead maps
        ' indices 0 to 2 to the first group and 3 to 6 to the second. Like RJL, the segment is
        ' always written.
        Segment = "ROD+" & DEComp(TratarTexto(DE7179, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7177, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7176, 70), "", "", "", "", "", "") & "'"
        Me.EscribeSegmento(Segment)

    End Sub

    Public Sub SegmentRODRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7179 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7177 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7176 As String)

        Dim Datos As String = Right(Segment, Len(Segment) - 4)
        Dim Elementos
        Elementos = Split(Datos, Delimiter)

        ' Same positional rule as the other readers. With seven pieces the last one, index 6, goes
        ' to DE7176. With fewer pieces the trailing outputs keep the caller's values.
        If UBound(Elementos) >= 0 Then DE7179 = Elementos(0)
        If UBound(Elementos) >= 1 Then DE1131 = Elementos(1)
        If UBound(Elementos) >= 2 Then DE3055 = Elementos(2)
        If UBound(Elementos) >= 3 Then DE7177 = Elementos(3)
        If UBound(Elementos) >= 4 Then DE1131_1 = Elementos(4)
        If UBound(Elementos) >= 5 Then DE3055_1 = Elementos(5)
        If UBound(Elementos) >= 6 Then DE7176 = Elementos(6)

    End Sub

End Class
