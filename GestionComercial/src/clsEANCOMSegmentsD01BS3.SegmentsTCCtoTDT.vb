' Builds and reads the EANCOM TCC and TDT segments as single text lines. Each writer passes every
' data element through TratarTexto with the length given in its layout comment. It then puts a
' fixed four-character tag first, joins the values as ten-slot groups through DEComp or as single
' elements through DESimp, adds the "'" terminator and hands the line to EscribeSegmento. The TCC
' reader works the other way: it drops the tag, splits the rest on one delimiter and fills ByRef
' outputs by position. The Buf locals are reused from group to group, and each group's buffers are
' all set again just before the call that uses them.
Partial Public Class clsEANCOMSegmentsD01BS3

    ''' <summary>
    ''' Builds the TCC line from four groups in a fixed order: the item group (DE8023 to DE7140),
    ''' the description group (DE5243 to DE3055_3), the contract group (DE7357 to DE3055_4) and the
    ''' second description-format group (DE5243_1 to DE3055_5). The parameters are ByRef but are
    ''' only read here.
    ''' </summary>
    Public Sub SegmentTCCWrite(ByRef DE8023 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8022 As String, ByRef DE4237 As String, ByRef DE7140 As String, ByRef DE5243 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5275_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7357 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5243_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String)

        Dim Segment As String, Buf1 As String, Buf2 As String, Buf3 As String, Buf4 As String, Buf5 As String, Buf6 As String, Buf7 As String, Buf8 As String, Buf9 As String, Buf10 As String, Buf11 As String, Buf12 As String, Buf13 As String, Buf14 As String, Buf15 As String, Buf16 As String, Buf17 As String, Buf18 As String, Buf19 As String, Buf20 As String, Buf21 As String

        'TCC+   ' data segment name component 
        '17|17                                   '8023 Item qualifier Buyers item number
        '|1131 Code list qualifier			
        '|3055 Code list responsible agency, coded 
        '26|8022 Item qualifier Buyers item type	
        '3|4237 Additional product id description code			 
        '35|7140 Item number			
        '+							
        '9|5243 Description format code			
        '17|1131 Code list qualifier	
        '|3055 Code list responsible agency, coded		
        '35|5242 Description				
        '6|5275 Vocabulary layout, coded
        '|1131 Code list qualifier			
        '|3055 Code list responsible agency, coded	
        '6|5275 Vocabulary layout, coded		
        '|1131 Code list qualifier		
        '|3055 Code list responsible agency, coded		
        '+							
        '18|7357   ' Contract identifier			
        '17|1131 Code list qualifier			
        '|3055 Code list responsible agency, coded		
        '+							
        '9|5243 Description format code			
        '17|1131 Code list qualifier			
        '|3055 Code list responsible agency, coded		

        Buf1 = TratarTexto(DE8023, 17)
        Buf2 = TratarTexto(DE1131, 17)
        Buf3 = TratarTexto(DE3055, 3)
        Buf4 = TratarTexto(DE8022, 26)
        Buf5 = TratarTexto(DE4237, 3)
        Buf6 = TratarTexto(DE7140, 35)
        ' DEComp always takes ten values, so the four slots after DE7140 are passed as empty
        ' strings.
        Buf7 = ""
        Buf8 = ""
        Buf9 = ""
        Buf10 = ""
        ' The limits passed to TratarTexto follow the layout comment above, for example 17 for
        ' DE8023, 3 for DE3055 and 35 for DE7140.
        Segment = "TCC+" & DEComp(Buf1, Buf2, Buf3, Buf4, Buf5, Buf6, Buf7, Buf8, Buf9, Buf10)

        ' Buf11 to Buf20 hold the second group, so the first group's Buf1 to Buf10 need not be
        ' cleared before this point.
        Buf11 = TratarTexto(DE5243, 9)
        Buf12 = TratarTexto(DE1131_1, 17)
        Buf13 = TratarTexto(DE3055_1, 3)
        Buf14 = TratarTexto(DE5242, 35)
        Buf15 = TratarTexto(DE5275, 6)
        Buf16 = TratarTexto(DE1131_2, 17)
        Buf17 = TratarTexto(DE3055_2, 3)
        Buf18 = TratarTexto(DE5275_1, 6)
        Buf19 = TratarTexto(DE1131_3, 17)
        Buf20 = TratarTexto(DE3055_3, 3)
        ' The description group fills all ten DEComp slots, so it is the one group that needs no
        ' empty padding.
        Segment = Segment & DEComp(Buf11, Buf12, Buf13, Buf14, Buf15, Buf16, Buf17, Buf18, Buf19, Buf20)
        ' Buf1 to Buf10 are reused for the contract group. Buf4 to Buf10 are set to "" below so
        ' that first-group values such as DE8022 or DE7140 do not carry into this composite.
        Buf1 = TratarTexto(DE7357, 18)
        Buf2 = TratarTexto(DE1131_4, 17)
        Buf3 = TratarTexto(DE3055_4, 3)
        Buf4 = ""
        Buf5 = ""
        Buf6 = ""
        Buf7 = ""
        Buf8 = ""
        Buf9 = ""
        Buf10 = ""
        Segment = Segment & DEComp(Buf1, Buf2, Buf3, Buf4, Buf5, Buf6, Buf7, Buf8, Buf9, Buf10)

        ' Buf14 to Buf20 are blanked below for the same reason: they still hold DE5242 and the
        ' vocabulary fields from the description group.
        Buf11 = TratarTexto(DE5243_1, 9)
        Buf12 = TratarTexto(DE1131_5, 17)
        Buf13 = TratarTexto(DE3055_5, 3)
        Buf14 = ""
        Buf15 = ""
        Buf16 = ""
        Buf17 = ""
        Buf18 = ""
        Buf19 = ""
        Buf20 = ""
        ' The "'" terminator is added only after the last group, which ends the whole TCC line.
        Segment = Segment & DEComp(Buf11, Buf12, Buf13, Buf14, Buf15, Buf16, Buf17, Buf18, Buf19, Buf20) & "'"


        EscribeSegmento(Segment)

    End Sub

    ''' <summary>
    ''' Fills the 22 TCC outputs from a segment line in the same order that SegmentTCCWrite takes
    ''' them. All fields are split on the single Delimiter, so composite boundaries are not told
    ''' apart here.
    ''' </summary>
    Public Sub SegmentTCCRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE8023 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE8022 As String, ByRef DE4237 As String, ByRef DE7140 As String, ByRef DE5243 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE5242 As String, ByRef DE5275 As String, ByRef DE1131_2 As String, ByRef DE3055_2 As String, ByRef DE5275_1 As String, ByRef DE1131_3 As String, ByRef DE3055_3 As String, ByRef DE7357 As String, ByRef DE1131_4 As String, ByRef DE3055_4 As String, ByRef DE5243_1 As String, ByRef DE1131_5 As String, ByRef DE3055_5 As String)

        Dim TmpDE As Object, Cad As String
        ' Drops the first four characters, the "TCC+" tag, so Segment must be at least four
        ' characters long. Any terminator still on the input stays on the last field that is read.
        Cad = Right(Segment, Len(Segment) - 4)
        TmpDE = Split(Cad, Delimiter)
        ' Each guard copies a field only when the split produced it, so outputs past the last
        ' field keep their value from the caller. For example, "TCC+A:B" with ":" gives {"A","B"},
        ' UBound 1, so only DE8023="A" and DE1131="B" are set.
        If UBound(TmpDE) >= 0 Then DE8023 = TmpDE(0)
        If UBound(TmpDE) >= 1 Then DE1131 = TmpDE(1)
        If UBound(TmpDE) >= 2 Then DE3055 = TmpDE(2)
        If UBound(TmpDE) >= 3 Then DE8022 = TmpDE(3)
        If UBound(TmpDE) >= 4 Then DE4237 = TmpDE(4)
        If UBound(TmpDE) >= 5 Then DE7140 = TmpDE(5)
        If UBound(TmpDE) >= 6 Then DE5243 = TmpDE(6)
        If UBound(TmpDE) >= 7 Then DE1131_1 = TmpDE(7)
        If UBound(TmpDE) >= 8 Then DE3055_1 = TmpDE(8)
        If UBound(TmpDE) >= 9 Then DE5242 = TmpDE(9)
        If UBound(TmpDE) >= 10 Then DE5275 = TmpDE(10)
        If UBound(TmpDE) >= 11 Then DE1131_2 = TmpDE(11)
        If UBound(TmpDE) >= 12 Then DE3055_2 = TmpDE(12)
        If UBound(TmpDE) >= 13 Then DE5275_1 = TmpDE(13)
        If UBound(TmpDE) >= 14 Then DE1131_3 = TmpDE(14)
        If UBound(TmpDE) >= 15 Then DE3055_3 = TmpDE(15)
        If UBound(TmpDE) >= 16 Then DE7357 = TmpDE(16)
        If UBound(TmpDE) >= 17 Then DE1131_4 = TmpDE(17)
        If UBound(TmpDE) >= 18 Then DE3055_4 = TmpDE(18)
        If UBound(TmpDE) >= 19 Then DE5243_1 = TmpDE(19)
        If UBound(TmpDE) >= 20 Then DE1131_5 = TmpDE(20)
        ' Fields after index 21 are ignored.
        If UBound(TmpDE) >= 21 Then DE3055_5 = TmpDE(21)


    End Sub

    ''' <summary>
    ''' Builds the TDT line from DE8051, DE8028 and the mode, means, carrier, type, transport, stage
    ''' and port groups, in that order. As in the TCC writer, the ByRef arguments are only read.
    ''' </summary>
    Public Sub SegmentTDTWrite(ByRef DE8051 As String, ByRef DE8028 As String, ByRef DE8067 As String, ByRef DE8066 As String, ByRef DE8179 As String, ByRef DE8178 As String, ByRef DE3127 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE3128 As String, ByRef DE8101 As String, ByRef DE8457 As String, ByRef DE8459 As String, ByRef DE7130 As String, ByRef DE8213 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE8212 As String, ByRef DE8453 As String, ByRef DE8281 As String)

        Dim Segment As String, Buf1 As String, Buf2 As String, Buf3 As String, Buf4 As String, Buf5 As String, Buf6 As String, Buf7 As String, Buf8 As String, Buf9 As String, Buf10 As String, Buf11 As String, Buf12 As String, Buf13 As String, Buf14 As String, Buf15 As String, Buf16 As String, Buf17 As String, Buf18 As String, Buf19 As String, Buf20 As String, Buf21 As String, Buf22 As String, Buf23 As String, Buf24 As String, Buf25 As String, Buf26 As String

        ' If there is no transport stage qualifier, the method returns before EscribeSegmento, so
        ' nothing is written for TDT.
        If DE8051 = "" Then Exit Sub
        'TDT + ' data segment name component 
        '3|8051	Transport stage qualifier								
        '17|8028	Conveyance reference number		
        '3|8067	Mode of transport, coded 
        '17|8066	Agency for coded identification of transport mode			
        '8|8179	Means of transport identification			
        '17|8178	Code list qualifier 		
        '17|3127	Name of a carrier 			
        '17|1131	Code list qualifier 
        '3|3055	Code list responsible agency, coded		
        '35|3128	Carriers code	
        '+							
        '3|8101 Type of means of transport identification 			
        '3|8457 Nationality of means of transport, coded 			
        '3|8459 Ownership of means of transport, coded 			
        '17|7130 Means of transport journey identifier			 
        '+							
        '9|8213 Transport stage code qualifier	
        '17|1131 Code list qualifier 		
        '3|3055 Code list responsible agency, coded 			
        '35|8212 Transport stage code 	
        '3|8453 Transport mode name, coded 			
        '+					
        '3|8281 Port qualifier 			

        Buf1 = TratarTexto(DE8051, 3)
        Buf2 = TratarTexto(DE8028, 17)
        ' The first two elements are passed through DESimp as separate simple elements, not as a
        ' composite.
        Segment = "TDT+" & DESimp(Buf1) & DESimp(Buf2)

        ' This composite carries only DE8067 and DE8066, so slots three to ten are padded with "".
        Buf1 = TratarTexto(DE8067, 3)
        Buf2 = TratarTexto(DE8066, 17)
        Buf3 = ""
        Buf4 = ""
        Buf5 = ""
        Buf6 = ""
        Buf7 = ""
        Buf8 = ""
        Buf9 = ""
        Buf10 = ""
        Segment = Segment & DEComp(Buf1, Buf2, Buf3, Buf4, Buf5, Buf6, Buf7, Buf8, Buf9, Buf10)

        ' Buf3 to Buf10 are blanked again even though they are already empty, which keeps each
        ' group complete in itself.
        Buf1 = TratarTexto(DE8179, 8)
        Buf2 = TratarTexto(DE8178, 17)
        Buf3 = ""
        Buf4 = ""
        Buf5 = ""
        Buf6 = ""
        Buf7 = ""
        Buf8 = ""
        Buf9 = ""
        Buf10 = ""
        Segment = Segment & DEComp(Buf1, Buf2, Buf3, Buf4, Buf5, Buf6, Buf7, Buf8, Buf9, Buf10)

        ' The carrier group uses Buf11 to Buf20, so the earlier Buf1 to Buf10 values do not affect
        ' it.
        Buf11 = TratarTexto(DE3127, 17)
        Buf12 = TratarTexto(DE1131, 17)
        Buf13 = TratarTexto(DE3055, 3)
        Buf14 = TratarTexto(DE3128, 35)
        Buf15 = ""
        Buf16 = ""
        Buf17 = ""
        Buf18 = ""
        Buf19 = ""
        Buf20 = ""

        Segment = Segment & DEComp(Buf11, Buf12, Buf13, Buf14, Buf15, Buf16, Buf17, Buf18, Buf19, Buf20)

        ' Buf11 is reused for the single DE8101 element. It is not part of the next composite,
        ' which starts at Buf15.
        Buf11 = TratarTexto(DE8101, 3)
        Segment = Segment & DESimp(Buf11)

        ' This composite uses Buf15 to Buf24, and every one of them is set here, so no
        ' carrier-group values carry over.
        Buf15 = TratarTexto(DE8457, 3)
        Buf16 = TratarTexto(DE8459, 3)
        Buf17 = TratarTexto(DE7130, 17)
        Buf18 = ""
        Buf19 = ""
        Buf20 = ""
        Buf21 = ""
        Buf22 = ""
        Buf23 = ""
        Buf24 = ""

        Segment = Segment & DEComp(Buf15, Buf16, Buf17, Buf18, Buf19, Buf20, Buf21, Buf22, Buf23, Buf24)
        ' The stage group uses Buf9 to Buf18. Each is set here, which overwrites the leftover
        ' Buf11 and Buf15 to Buf18 values before DEComp reads them.
        Buf9 = TratarTexto(DE8213, 9)
        Buf10 = TratarTexto(DE1131_1, 17)
        Buf11 = TratarTexto(DE3055_1, 3)
        Buf12 = TratarTexto(DE8212, 35)
        Buf13 = TratarTexto(DE8453, 3)
        Buf14 = ""
        Buf15 = ""
        Buf16 = ""
        Buf17 = ""
        Buf18 = ""
        Segment = Segment & DEComp(Buf9, Buf10, Buf11, Buf12, Buf13, Buf14, Buf15, Buf16, Buf17, Buf18)

        ' DE8281 is the final simple element, and the segment terminator follows directly after
        ' it.
        Buf1 = TratarTexto(DE8281, 3)
        Segment = Segment & DESimp(Buf1) & "'"

        ' The finished line is handed to EscribeSegmento only after every group has been added.
        EscribeSegmento(Segment)


    End Sub



End Class
