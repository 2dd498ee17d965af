' Builds and parses the EANCOM segments DGS, DIM, DLI and DLM as text inside the partial class
' clsEANCOMSegmentsD93AS3. Each Write method joins the segment tag and a plus sign with simple
' elements from DESimp and composite elements from DEComp, ends the string with an apostrophe and
' passes it to EscribeSegmento. Most values first go through TratarTexto with a size figure. Each
' Read method drops the first four characters, splits the rest on the caller's delimiter and
' copies fields by position into its ByRef parameters. The DIM and DLI writers emit nothing unless
' their first two values are non-empty.
Option Explicit On

Partial Public Class clsEANCOMSegmentsD93AS3




#Region "DGS"
    ''' <summary>
    ''' Always emits one DGS segment, even when every argument is empty, because no guard checks the
    ''' inputs. The ByRef parameters are only read here and never assigned.
    ''' </summary>
    Public Sub SegmentDGSWrite(ByRef DE8273 As String,
                               ByRef DE8351 As String,
                               ByRef DE8078 As String,
                             ByRef DE8092 As String,
                             ByRef DE7124 As String,
                             ByRef DE7088 As String,
                             ByRef DE7106 As String,
                             ByRef DE6411 As String,
                             ByRef DE8339 As String,
                             ByRef DE8364 As String,
                             ByRef DE8410 As String,
                             ByRef DE8126 As String,
                             ByRef DE8158 As String,
                             ByRef DE8186 As String,
                             ByRef DE8246 As String,
                             ByRef DE8246_1 As String,
                             ByRef DE8246_2 As String,
                             ByRef DE8255 As String,
                             ByRef DE8325 As String,
                             ByRef DE8211 As String)

        Dim Segment As String


        ' Every DEComp call receives ten components, and the unused slots are filled with empty
        ' strings. DE7124 and DE7106 go in as given, without TratarTexto, while the other values
        ' each carry their own size figure to TratarTexto, such as 3, 4, 7, 8 or 10.
        Segment = "DGS+" &
                    DESimp(TratarTexto(DE8273, 3)) &
                    DEComp(TratarTexto(DE8351, 7),
                           TratarTexto(DE8078, 7),
                           TratarTexto(DE8092, 10),
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "") &
                    DEComp(DE7124,
                           TratarTexto(DE7088, 8),
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "") &
                    DEComp(DE7106,
                           TratarTexto(DE6411, 3),
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "") &
                    DESimp(TratarTexto(DE8339, 3)) &
                    DESimp(TratarTexto(DE8364, 6)) &
                    DESimp(TratarTexto(DE8410, 4)) &
                    DESimp(TratarTexto(DE8126, 10)) &
                    DEComp(TratarTexto(DE8158, 4),
                           TratarTexto(DE8186, 4),
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "") &
                    DEComp(TratarTexto(DE8246, 4),
                           TratarTexto(DE8246_1, 4),
                           TratarTexto(DE8246_2, 4),
                           "",
                           "",
                           "",
                           "",
                           "",
                           "",
                           "") &
                    DESimp(TratarTexto(DE8255, 3)) &
                    DESimp(TratarTexto(DE8325, 3)) &
                    DESimp(TratarTexto(DE8211, 3)) &
                    "'"

        ' The finished string, tag through closing apostrophe, is the only output of this method.
        EscribeSegmento(Segment)

    End Sub
    ''' <summary>
    ''' The mapping is purely positional: field n after the split goes to the n-th data element
    ''' parameter, from DE8273 at index 0 to DE8211 at index 19. The reader does not split
    ''' composites and simple elements separately, so the caller's Delimiter decides which pieces
    ''' land at which index.
    ''' </summary>
    Public Sub SegmentDGSRead(ByRef Segment As String,
                              ByRef Delimiter As String,
                               ByRef DE8273 As String,
                               ByRef DE8351 As String,
                               ByRef DE8078 As String,
                             ByRef DE8092 As String,
                             ByRef DE7124 As String,
                             ByRef DE7088 As String,
                             ByRef DE7106 As String,
                             ByRef DE6411 As String,
                             ByRef DE8339 As String,
                             ByRef DE8364 As String,
                             ByRef DE8410 As String,
                             ByRef DE8126 As String,
                             ByRef DE8158 As String,
                             ByRef DE8186 As String,
                             ByRef DE8246 As String,
                             ByRef DE8246_1 As String,
                             ByRef DE8246_2 As String,
                             ByRef DE8255 As String,
                             ByRef DE8325 As String,
                             ByRef DE8211 As String)

        Dim AuxString As String
        Dim Campos

        ' Assumes the segment starts with a three-letter tag and one separator, such as "DGS+". A
        ' segment shorter than four characters gives Right a negative length, which raises an
        ' error.
        AuxString = Right(Segment, Len(Segment) - 4)

        Campos = Split(AuxString, Delimiter)
        ' Each UBound guard makes missing trailing fields leave the matching ByRef argument
        ' untouched, so the caller's previous value survives. For example, a split of only three
        ' fields sets DE8273, DE8351 and DE8078, and nothing else.
        If UBound(Campos) >= 0 Then DE8273 = Campos(0)
        If UBound(Campos) >= 1 Then DE8351 = Campos(1)
        If UBound(Campos) >= 2 Then DE8078 = Campos(2)
        If UBound(Campos) >= 3 Then DE8092 = Campos(3)

        If UBound(Campos) >= 4 Then DE7124 = Campos(4)
        If UBound(Campos) >= 5 Then DE7088 = Campos(5)

        If UBound(Campos) >= 6 Then DE7106 = Campos(6)
        If UBound(Campos) >= 7 Then DE6411 = Campos(7)

        If UBound(Campos) >= 8 Then DE8339 = Campos(8)
        If UBound(Campos) >= 9 Then DE8364 = Campos(9)
        If UBound(Campos) >= 10 Then DE8410 = Campos(10)
        If UBound(Campos) >= 11 Then DE8126 = Campos(11)
        If UBound(Campos) >= 12 Then DE8158 = Campos(12)
        If UBound(Campos) >= 13 Then DE8186 = Campos(13)

        If UBound(Campos) >= 14 Then DE8246 = Campos(14)
        If UBound(Campos) >= 15 Then DE8246_1 = Campos(15)
        If UBound(Campos) >= 16 Then DE8246_2 = Campos(16)

        If UBound(Campos) >= 17 Then DE8255 = Campos(17)
        If UBound(Campos) >= 18 Then DE8325 = Campos(18)
        If UBound(Campos) >= 19 Then DE8211 = Campos(19)


    End Sub
#End Region

#Region "DIM"
    ''' <summary>
    ''' Writes the segment only when both DE6145 and DE6411 hold text. Otherwise the call is a
    ''' silent no-op.
    ''' </summary>
    Public Sub SegmentDIMWrite(ByRef DE6145 As String,
                             ByRef DE6411 As String,
                             ByRef DE6168 As String,
                             ByRef DE6140 As String,
                             ByRef DE6008 As String)

        Dim Segment As String


        If DE6145 <> "" And DE6411 <> "" Then

            ' Only DE6145 and DE6411 are passed through TratarTexto. DE6168, DE6140 and DE6008
            ' enter the composite exactly as supplied, after DE6411.
            Segment = "DIM+" &
            DESimp(TratarTexto(DE6145, 3)) &
            DEComp(TratarTexto(DE6411, 3),
                   DE6168,
                   DE6140,
                   DE6008,
                   "",
                   "",
                   "",
                   "",
                   "",
                   "") &
                        "'"

            EscribeSegmento(Segment)

        End If

    End Sub
    ''' <summary>
    ''' Same positional scheme as the DGS reader, with five fields for the five parameters. Extra
    ''' fields beyond index 4 are ignored.
    ''' </summary>
    Public Sub SegmentDIMRead(ByRef Segment As String,
                              ByRef Delimiter As String,
                              ByRef DE6145 As String,
                             ByRef DE6411 As String,
                             ByRef DE6168 As String,
                             ByRef DE6140 As String,
                             ByRef DE6008 As String)

        Dim AuxString As String
        Dim Campos

        ' Same four-character strip as the other readers, so the segment must be at least four
        ' characters long.
        AuxString = Right(Segment, Len(Segment) - 4)

        Campos = Split(AuxString, Delimiter)
        If UBound(Campos) >= 0 Then DE6145 = Campos(0)
        If UBound(Campos) >= 1 Then DE6411 = Campos(1)
        If UBound(Campos) >= 2 Then DE6168 = Campos(2)
        If UBound(Campos) >= 3 Then DE6140 = Campos(3)
        If UBound(Campos) >= 4 Then DE6008 = Campos(4)


    End Sub
#End Region

#Region "DLI"
    ''' <summary>
    ''' Like DIM, this writes nothing unless both inputs are non-empty. DE1082 is emitted as given,
    ''' without TratarTexto.
    ''' </summary>
    Public Sub SegmentDLIWrite(ByRef DE1073 As String,
                             ByRef DE1082 As String)

        Dim Segment As String


        If DE1073 <> "" And DE1082 <> "" Then

            Segment = "DLI+" &
            DESimp(TratarTexto(DE1073, 3)) &
            DESimp(DE1082) &
                         "'"

            EscribeSegmento(Segment)

        End If

    End Sub
    ''' <summary>
    ''' Worked example: a Segment of "DLI+A+7" with Delimiter "+" has length 7, so Right keeps
    ''' "A+7". Split gives "A" and "7", which go to DE1073 and DE1082.
    ''' </summary>
    Public Sub SegmentDLIRead(ByRef Segment As String,
                           ByRef Delimiter As String,
                           ByRef DE1073 As String,
                             ByRef DE1082 As String)

        Dim AuxString As String
        Dim Campos

        AuxString = Right(Segment, Len(Segment) - 4)

        Campos = Split(AuxString, Delimiter)
        If UBound(Campos) >= 0 Then DE1073 = Campos(0)
        If UBound(Campos) >= 1 Then DE1082 = Campos(1)

    End Sub
#End Region

#Region "DLM"
    ''' <summary>
    ''' Always emits a DLM segment with no emptiness check. It has one simple element, then two
    ''' composites, then one more simple element.
    ''' </summary>
    Public Sub SegmentDLMWrite(ByRef DE4455 As String,
                             ByRef DE4403 As String,
                             ByRef DE4401 As String,
                             ByRef DE1131 As String,
                             ByRef DE3055 As String,
                             ByRef DE4400 As String,
                             ByRef DE7161 As String,
                             ByRef DE1131_1 As String,
                             ByRef DE3055_1 As String,
                             ByRef DE7160 As String,
                             ByRef DE4457 As String)

        Dim Segment As String


        ' In both composites the free-text values DE4400 and DE7160 use a size figure of 35, while
        ' the coded values use 3. The first composite fills five of its ten slots and the second
        ' fills four.
        Segment = "DLM+" &
                    DESimp(TratarTexto(DE4455, 3)) &
                    DEComp(TratarTexto(DE4403, 3),
                           TratarTexto(DE4401, 3),
                           TratarTexto(DE1131, 3),
                           TratarTexto(DE3055, 3),
                           TratarTexto(DE4400, 35),
                           "",
                           "",
                           "",
                           "",
                           "") &
           DEComp(TratarTexto(DE7161, 3),
                  TratarTexto(DE1131_1, 3),
                  TratarTexto(DE3055_1, 3),
                  TratarTexto(DE7160, 35),
                  "",
                  "",
                  "",
                  "",
                  "",
                  "") &
                   DESimp(TratarTexto(DE4457, 3)) &
                   "'"

        ' Writes the segment once per call, so calling this twice emits two DLM segments.
        EscribeSegmento(Segment)

    End Sub

#End Region

End Class
