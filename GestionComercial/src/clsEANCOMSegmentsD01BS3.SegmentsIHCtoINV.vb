' Converts between the application's string fields and five EANCOM segment types: IHC, IMD, IND,
' INP and INV. Each Read method drops the leading four characters (the tag and its separator),
' splits the rest on one caller-supplied delimiter and copies the pieces, by position, into its
' ByRef parameters. Each Write method builds a complete segment text and hands it to
' EscribeSegmento. To build that text, it starts with the tag and "+", appends each field as
' DESimp or DEComp output after passing it through TratarTexto with a length argument, and closes
' with the "'" terminator. Option Strict Off lets the Read methods index and measure the Object
' array that Split returns.
Option Strict Off
Option Explicit On

Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Example: with Segment "IHC+A:B:C" and Delimiter ":", DE3289 = "A", DE3311 = "B" and DE1131 =
    ''' "C". DE3055 and DE3310 keep whatever the caller passed in.
    ''' </summary>
    Public Sub SegmentIHCRead(ByRef Segment As String, ByRef Delimiter As String _
        , ByRef DE3289 As String, ByRef DE3311 As String, ByRef DE1131 As String _
        , ByRef DE3055 As String, ByRef DE3310 As String)
        '*******************************************
        '** Import data from an IHC Segment       **
        '*******************************************

        Dim Campos As Object
        Dim TextoSegmento As String

        ' Removes the fixed four-character prefix without checking what it contains. A Segment
        ' shorter than four characters gives Right a negative length, which raises an exception.
        TextoSegmento = Right(Segment, Len(Segment) - 4)

        ' The split uses a single delimiter, so positions count every field in sequence, across
        ' simple and composite elements alike. Split does not strip anything else, so any
        ' terminator still in Segment ends up in the last field.
        Campos = Split(TextoSegmento, Delimiter)
        ' Each assignment is guarded by UBound, so a segment with fewer fields than parameters
        ' fills only the leading ones. A segment that is exactly its four-character prefix yields
        ' one empty field, which clears DE3289.
        If UBound(Campos) >= 0 Then
            DE3289 = Campos(0)
        End If
        If UBound(Campos) >= 1 Then
            DE3311 = Campos(1)
        End If
        If UBound(Campos) >= 2 Then
            DE1131 = Campos(2)
        End If
        If UBound(Campos) >= 3 Then
            DE3055 = Campos(3)
        End If
        If UBound(Campos) >= 4 Then
            DE3310 = Campos(4)
        End If

    End Sub

    ''' <summary>
    ''' Parameters follow the same order as SegmentIMDRead's output, one per field position. Empty
    ''' strings fill the unused slots of each ten-slot DEComp call. The first composite fills three
    ''' slots and the second fills six.
    ''' </summary>
    Public Sub SegmentIMDWrite(ByRef DE7077 As String, ByRef DE7081 As String _
        , ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE7009 As String _
        , ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE7008 As String _
        , ByRef DE7008_1 As String, ByRef DE3453 As String, ByRef DE7383 As String)
        '*******************************************
        '** Write data to a IMD Segment           **
        '*******************************************
        Dim tmpSegment As String
        ' The element order is fixed: DE7077, the two composites, then DE7383. Reordering these
        ' calls changes the field positions that SegmentIMDRead relies on.
        tmpSegment = "IMD+" _
            & DESimp(TratarTexto(DE7077, 3)) _
            & DEComp(TratarTexto(DE7081, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") _
            & DEComp(TratarTexto(DE7009, 17), TratarTexto(DE1131_1, 17), TratarTexto(DE3055_1, 3), TratarTexto(DE7008, 256), TratarTexto(DE7008_1, 256), TratarTexto(DE3453, 3), "", "", "", "") _
            & DESimp(TratarTexto(DE7383, 3)) _
            & "'"
        EscribeSegmento(tmpSegment)


    End Sub

    ''' <summary>
    ''' Reads up to eleven positions, 0 to 10, in the same order that SegmentIMDWrite takes its
    ''' parameters. DE1131_1 and DE3055_1 sit at positions 5 and 6, after DE7009.
    ''' </summary>
    Public Sub SegmentIMDRead(ByRef Segment As String, ByRef Delimiter As String _
        , ByRef DE7077 As String, ByRef DE7081 As String, ByRef DE1131 As String _
        , ByRef DE3055 As String, ByRef DE7009 As String, ByRef DE1131_1 As String _
        , ByRef DE3055_1 As String, ByRef DE7008 As String, ByRef DE7008_1 As String _
        , ByRef DE3453 As String, ByRef DE7383 As String)
        '*******************************************
        '** Import data from an IMD Segment       **
        '*******************************************

        Dim Campos As Object
        Dim TextoSegmento As String

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then
            DE7077 = Campos(0)
        End If
        If UBound(Campos) >= 1 Then
            DE7081 = Campos(1)
        End If
        If UBound(Campos) >= 2 Then
            DE1131 = Campos(2)
        End If
        If UBound(Campos) >= 3 Then
            DE3055 = Campos(3)
        End If
        If UBound(Campos) >= 4 Then
            DE7009 = Campos(4)
        End If
        If UBound(Campos) >= 5 Then
            DE1131_1 = Campos(5)
        End If
        If UBound(Campos) >= 6 Then
            DE3055_1 = Campos(6)
        End If
        If UBound(Campos) >= 7 Then
            DE7008 = Campos(7)
        End If
        If UBound(Campos) >= 8 Then
            DE7008_1 = Campos(8)
        End If
        If UBound(Campos) >= 9 Then
            DE3453 = Campos(9)
        End If
        If UBound(Campos) >= 10 Then
            DE7383 = Campos(10)
        End If

    End Sub

    ''' <summary>
    ''' The segment holds two composites and no simple elements. The first composite fills four
    ''' slots (lengths 3, 17, 17, 3) and the second fills two (lengths 35, 3).
    ''' </summary>
    Public Sub SegmentINDWrite(ByRef DE5013 As String, ByRef DE5027 As String _
        , ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE5030 As String _
        , ByRef DE5039 As String)
        '*******************************************
        '** Write data to a IND Segment           **
        '*******************************************
        Dim tmpSegment As String
        tmpSegment = "IND+" _
            & DEComp(TratarTexto(DE5013, 3), TratarTexto(DE5027, 17), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), "", "", "", "", "", "") _
            & DEComp(TratarTexto(DE5030, 35), TratarTexto(DE5039, 3), "", "", "", "", "", "", "", "") _
            & "'"
        EscribeSegmento(tmpSegment)


    End Sub

    ''' <summary>
    ''' Positions 0 to 5 line up with SegmentINDWrite's parameter order. A missing trailing field
    ''' leaves the matching parameter unchanged.
    ''' </summary>
    Public Sub SegmentINDRead(ByRef Segment As String, ByRef Delimiter As String _
        , ByRef DE5013 As String, ByRef DE5027 As String, ByRef DE1131 As String _
        , ByRef DE3055 As String, ByRef DE5030 As String, ByRef DE5039 As String)
        '*******************************************
        '** Import data from an IND Segment       **
        '*******************************************

        Dim Campos As Object
        Dim TextoSegmento As String

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then
            DE5013 = Campos(0)
        End If
        If UBound(Campos) >= 1 Then
            DE5027 = Campos(1)
        End If
        If UBound(Campos) >= 2 Then
            DE1131 = Campos(2)
        End If
        If UBound(Campos) >= 3 Then
            DE3055 = Campos(3)
        End If
        If UBound(Campos) >= 4 Then
            DE5030 = Campos(4)
        End If
        If UBound(Campos) >= 5 Then
            DE5039 = Campos(5)
        End If

    End Sub

    ''' <summary>
    ''' Three composites come before one simple element, DE1229. The middle composite carries five
    ''' values, with DE4400 given length 35. The outer two composites carry two values each.
    ''' </summary>
    Public Sub SegmentINPWrite(ByRef DE3301 As String, ByRef DE3285 As String _
        , ByRef DE4403 As String, ByRef DE4401 As String, ByRef DE1131 As String _
        , ByRef DE3055 As String, ByRef DE4400 As String, ByRef DE4405 As String _
        , ByRef DE3036 As String, ByRef DE1229 As String)
        '*******************************************
        '** Write data to a INP Segment           **
        '*******************************************
        Dim tmpSegment As String
        tmpSegment = "INP+" _
            & DEComp(TratarTexto(DE3301, 35), TratarTexto(DE3285, 35), "", "", "", "", "", "", "", "") _
            & DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4400, 35), "", "", "", "", "") _
            & DEComp(TratarTexto(DE4405, 3), TratarTexto(DE3036, 35), "", "", "", "", "", "", "", "") _
            & DESimp(TratarTexto(DE1229, 3)) _
            & "'"
        EscribeSegmento(tmpSegment)


    End Sub

    ''' <summary>
    ''' Ten positions, 0 to 9, follow SegmentINPWrite's parameter order. DE1229 is the last one
    ''' read.
    ''' </summary>
    Public Sub SegmentINPRead(ByRef Segment As String, ByRef Delimiter As String _
        , ByRef DE3301 As String, ByRef DE3285 As String, ByRef DE4403 As String _
        , ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String _
        , ByRef DE4400 As String, ByRef DE4405 As String, ByRef DE3036 As String _
        , ByRef DE1229 As String)
        '*******************************************
        '** Import data from an INP Segment       **
        '*******************************************

        Dim Campos As Object
        Dim TextoSegmento As String

        TextoSegmento = Right(Segment, Len(Segment) - 4)

        Campos = Split(TextoSegmento, Delimiter)
        If UBound(Campos) >= 0 Then
            DE3301 = Campos(0)
        End If
        If UBound(Campos) >= 1 Then
            DE3285 = Campos(1)
        End If
        If UBound(Campos) >= 2 Then
            DE4403 = Campos(2)
        End If
        If UBound(Campos) >= 3 Then
            DE4401 = Campos(3)
        End If
        If UBound(Campos) >= 4 Then
            DE1131 = Campos(4)
        End If
        If UBound(Campos) >= 5 Then
            DE3055 = Campos(5)
        End If
        If UBound(Campos) >= 6 Then
            DE4400 = Campos(6)
        End If
        If UBound(Campos) >= 7 Then
            DE4405 = Campos(7)
        End If
        If UBound(Campos) >= 8 Then
            DE3036 = Campos(8)
        End If
        If UBound(Campos) >= 9 Then
            DE1229 = Campos(9)
        End If

    End Sub

    ''' <summary>
    ''' Four simple elements, each with length 3, come before one five-value composite. That
    ''' composite is built with the same slot layout and lengths as INP's middle composite.
    ''' </summary>
    Public Sub SegmentINVWrite(ByRef DE4501 As String, ByRef DE7491 As String _
        , ByRef DE4499 As String, ByRef DE4503 As String, ByRef DE4403 As String _
        , ByRef DE4401 As String, ByRef DE1131 As String, ByRef DE3055 As String _
        , ByRef DE4400 As String)
        '*******************************************
        '** Write data to a INV Segment           **
        '*******************************************
        Dim tmpSegment As String
        tmpSegment = "INV+" _
            & DESimp(TratarTexto(DE4501, 3)) _
            & DESimp(TratarTexto(DE7491, 3)) _
            & DESimp(TratarTexto(DE4499, 3)) _
            & DESimp(TratarTexto(DE4503, 3)) _
            & DEComp(TratarTexto(DE4403, 3), TratarTexto(DE4401, 3), TratarTexto(DE1131, 17), TratarTexto(DE3055, 3), TratarTexto(DE4400, 35), "", "", "", "", "") _
            & "'"
        EscribeSegmento(tmpSegment)


    End Sub

End Class
