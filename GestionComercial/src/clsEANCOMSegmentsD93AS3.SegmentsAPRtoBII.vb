' Builds and parses the APR, ARD, ATT, AUT, BGM and BII segments. Each writer joins a
' four-character tag ("APR+" and so on) with its data elements, run through TratarTexto, DESimp
' and DEComp, and closes the string with an apostrophe before handing it to EscribeSegmento. Each
' reader does the reverse with no class state. It drops the first four characters of the segment,
' splits the rest on the caller's delimiter, and copies the tokens by position into its ByRef
' outputs. Writer and reader of the same tag list their elements in the same order, so token
' indexes follow the writer's parameter order.
Option Strict Off
Option Explicit On
Partial Public Class clsEANCOMSegmentsD93AS3

	'
	'   SEGMENT APR
	'

	'   WRITTER of APR segments
	Public Sub SegmentAPRWrite(ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
		Dim Segment As String
		
		' APR is always written, even when every input is empty. DEComp is always given ten
		' arguments; unused components are padded with "". Each TratarTexto call gets its own
		' number: 3 for most elements and 35 for DE4294.
		Segment = "APR+" & DESimp(TratarTexto(DE4043, 3)) & DEComp(DE5394, TratarTexto(DE5393, 3), "", "", "", "", "", "", "", "") & DEComp(TratarTexto(DE4295, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4294, 35), "", "", "", "", "", "") & "'"
		
		Call EscribeSegmento(Segment)
		
	End Sub
	
	'   READER of APR segments
	Public Sub SegmentAPRRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4043 As String, ByRef DE5394 As String, ByRef DE5393 As String, ByRef DE4295 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4294 As String)
		Dim Tokens As Object
		
		' Segment must be at least four characters long, or the length passed to Right goes
		' negative. Only one delimiter is used, so components and elements are not told apart. Any
		' terminator still in Segment stays on the last token.
		Tokens = Split(Right(Segment, Len(Segment) - 4), Delimiter)
		
		' An output is assigned only when its index exists, so missing trailing tokens leave the
		' caller's earlier values untouched. Tokens past the last expected index are ignored.
		If UBound(Tokens) >= 0 Then DE4043 = Tokens(0)
		If UBound(Tokens) >= 1 Then DE5394 = Tokens(1)
		If UBound(Tokens) >= 2 Then DE5393 = Tokens(2)
		If UBound(Tokens) >= 3 Then DE4295 = Tokens(3)
		If UBound(Tokens) >= 4 Then DE1131 = Tokens(4)
		If UBound(Tokens) >= 5 Then DE3055 = Tokens(5)
		If UBound(Tokens) >= 6 Then DE4294 = Tokens(6)
		
	End Sub
	
	'
	'   SEGMENT ARD
	'
	
	'   WRITTER of ARD segments
	Public Sub SegmentARDWrite(ByRef DE5007 As String, ByRef DE1131 As String, ByRef DE3055 As String)
		Dim Segment As String
		
		' ARD has only one composite, with three components. It is written unconditionally.
		Segment = "ARD+" & DEComp(TratarTexto(DE5007, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & "'"
		
		Call EscribeSegmento(Segment)
		
	End Sub
	
	'   READER of ARD segments
	Public Sub SegmentARDRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE5007 As String, ByRef DE1131 As String, ByRef DE3055 As String)
		Dim Tokens As Object
		
		Tokens = Split(Right(Segment, Len(Segment) - 4), Delimiter)
		
		' With Segment "ARD+X" and delimiter "+", Tokens holds one entry, so only DE5007 changes
		' to "X". DE1131 and DE3055 keep whatever the caller passed in.
		If UBound(Tokens) >= 0 Then DE5007 = Tokens(0)
		If UBound(Tokens) >= 1 Then DE1131 = Tokens(1)
		If UBound(Tokens) >= 2 Then DE3055 = Tokens(2)
		
	End Sub
	
	'
	'   SEGMENT ATT
	'
	
	'   WRITTER of ATT segments
	Public Sub SegmentATTWrite(ByRef DE9017 As String, ByRef DE9021 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9019 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9018 As String)
		Dim Segment As String
		
		' An empty DE9017 suppresses the whole ATT segment, whatever the other arguments hold.
		If DE9017 <> "" Then
			' The two composites reuse the same element numbers, which is why the second set of
			' inputs carries the _1 suffix.
			Segment = "ATT+" & DESimp(TratarTexto(DE9017, 3)) & DEComp(TratarTexto(DE9021, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE9019, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), TratarTexto(DE9018, 35), "", "", "", "", "", "") & "'"
			
			Call EscribeSegmento(Segment)
		End If
		
	End Sub
	
	'   READER of ATT segments
	Public Sub SegmentATTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9017 As String, ByRef DE9021 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE9019 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE9018 As String)
		Dim Tokens As Object
		
		Tokens = Split(Right(Segment, Len(Segment) - 4), Delimiter)
		
		' The reader returns eight tokens in writer order, so the _1 outputs come from indexes 5
		' and 6.
		If UBound(Tokens) >= 0 Then DE9017 = Tokens(0)
		If UBound(Tokens) >= 1 Then DE9021 = Tokens(1)
		If UBound(Tokens) >= 2 Then DE1131 = Tokens(2)
		If UBound(Tokens) >= 3 Then DE3055 = Tokens(3)
		If UBound(Tokens) >= 4 Then DE9019 = Tokens(4)
		If UBound(Tokens) >= 5 Then DE1131_1 = Tokens(5)
		If UBound(Tokens) >= 6 Then DE3055_1 = Tokens(6)
		If UBound(Tokens) >= 7 Then DE9018 = Tokens(7)
		
	End Sub
    '
    '   SEGMENT AUT
    '

    '   WRITTER of AUT segments
    Public Sub SegmentAUTWrite(ByRef DE9280 As String, ByRef DE9282 As String)
        Dim Segment As String

        ' AUT is emitted only when DE9280 is non-empty. DE9282 may still be empty.
        If DE9280 <> "" Then
            ' Both elements are simple elements, each given 35 for TratarTexto.
            Segment = "AUT+" & DESimp(TratarTexto(DE9280, 35)) & DESimp(TratarTexto(DE9282, 35)) & "'"

            Call EscribeSegmento(Segment)
        End If

    End Sub

    '   READER of AUT segments
    Public Sub SegmentAUTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE9280 As String, ByRef DE9282 As String)
        Dim Tokens As Object

        Tokens = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' DE9282 is set only when a second token exists.
        If UBound(Tokens) >= 0 Then DE9280 = Tokens(0)
        If UBound(Tokens) >= 1 Then DE9282 = Tokens(1)

    End Sub
    '
    '   SEGMENT BGM
    '

    '   WRITTER of BGM segments
    Public Sub SegmentBGMWrite(ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1225 As String, ByRef DE4343 As String)
        Dim Segment As String

        ' BGM is written unconditionally. Its first composite has four components, and three
        ' simple elements follow it.
        Segment = "BGM+" & DEComp(TratarTexto(DE1001, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE1000, 35), "", "", "", "", "", "") & DESimp(TratarTexto(DE1004, 35)) & DESimp(TratarTexto(DE1225, 3)) & DESimp(TratarTexto(DE4343, 3)) & "'"

        Call EscribeSegmento(Segment)

    End Sub

    '   READER of BGM segments
    Public Sub SegmentBGMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1001 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE1000 As String, ByRef DE1004 As String, ByRef DE1225 As String, ByRef DE4343 As String)
        Dim Tokens As Object

        Tokens = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' Indexes 0 to 3 hold the composite's parts and 4 to 6 the simple elements, but only if
        ' the delimiter separates components as well.
        If UBound(Tokens) >= 0 Then DE1001 = Tokens(0)
        If UBound(Tokens) >= 1 Then DE1131 = Tokens(1)
        If UBound(Tokens) >= 2 Then DE3055 = Tokens(2)
        If UBound(Tokens) >= 3 Then DE1000 = Tokens(3)
        If UBound(Tokens) >= 4 Then DE1004 = Tokens(4)
        If UBound(Tokens) >= 5 Then DE1225 = Tokens(5)
        If UBound(Tokens) >= 6 Then DE4343 = Tokens(6)

    End Sub

    '
    '   SEGMENT BII
    '

    '   WRITTER of BII segments
    Public Sub SegmentBIIWrite(ByRef DE7429 As String, ByRef DE7436 As String, ByRef DE7438 As String, ByRef DE7440 As String, ByRef DE7442 As String, ByRef DE7444 As String, ByRef DE7446 As String, ByRef DE7140 As String)
        Dim Segment As String

        ' BII is skipped when DE7429 is empty.
        If DE7429 <> "" Then
            ' The composite carries six components, each given 17, and four "" pads to reach
            ' DEComp's ten arguments. DE7140 follows as a simple element.
            Segment = "BII+" & DESimp(TratarTexto(DE7429, 3)) & DEComp(TratarTexto(DE7436, 17), TratarTexto(DE7438, 17), TratarTexto(DE7440, 17), TratarTexto(DE7442, 17), TratarTexto(DE7444, 17), TratarTexto(DE7446, 17), "", "", "", "") & DESimp(TratarTexto(DE7140, 35)) & "'"

            Call EscribeSegmento(Segment)
        End If

    End Sub

    '   READER of BII segments
    Public Sub SegmentBIIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7429 As String, ByRef DE7436 As String, ByRef DE7438 As String, ByRef DE7440 As String, ByRef DE7442 As String, ByRef DE7444 As String, ByRef DE7446 As String, ByRef DE7140 As String)
        Dim Tokens As Object

        Tokens = Split(Right(Segment, Len(Segment) - 4), Delimiter)

        ' DE7140 comes from index 7, after the seven values before it in writer order.
        If UBound(Tokens) >= 0 Then DE7429 = Tokens(0)
        If UBound(Tokens) >= 1 Then DE7436 = Tokens(1)
        If UBound(Tokens) >= 2 Then DE7438 = Tokens(2)
        If UBound(Tokens) >= 3 Then DE7440 = Tokens(3)
        If UBound(Tokens) >= 4 Then DE7442 = Tokens(4)
        If UBound(Tokens) >= 5 Then DE7444 = Tokens(5)
        If UBound(Tokens) >= 6 Then DE7446 = Tokens(6)
        If UBound(Tokens) >= 7 Then DE7140 = Tokens(7)

    End Sub
End Class
