' Builds and parses the BUS, CCI, CNI, CNT and COM segments of an EANCOM message as text. Each
' Write method passes its data-element values through TratarTexto, using a number per element such
' as 3, 17, 25, 35 or 70. It joins them with DESimp and DEComp after a four-character tag and a
' closing apostrophe, then hands the finished text to EscribeSegmento. The CNI, CNT and COM
' writers emit nothing unless their required elements are non-empty. Each Read method does the
' reverse: it drops the first four characters and splits the rest on the caller's delimiter. It
' then copies the pieces by position into its ByRef parameters.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient


Partial Public Class clsEANCOMSegmentsD93AS3
#Region "Segmentos"

#Region "Segmento BUS"
    ' BUS+3055+4025+4022+3279+4383+3055+4463
    Public Sub SegmentBUSWrite(ByRef DE4027 As String, ByRef DE4025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4022 As String,
                               ByRef DE3279 As String, ByRef DE4487 As String, ByRef DE4383 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4463 As String)

        Dim Segment As String
        ' Two DEComp groups carry the elements. The first holds DE4027 to DE4022, padded with five
        ' empty slots. The second holds DE4383, DE1131_1 and DE3055_1, padded with seven. DESimp
        ' elements for DE3279, DE4487 and DE4463 sit between and after the groups. DEComp always
        ' receives exactly ten arguments, so unused positions are passed as empty strings.
        Segment = "BUS+" & DEComp(TratarTexto(DE4027, 3), TratarTexto(DE4025, 3), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE4022, 70), "", "", "", "", "") & DESimp(TratarTexto(DE3279, 3)) & DESimp(TratarTexto(DE4487, 3)) & DEComp(TratarTexto(DE4383, 3), TratarTexto(DE1131_1, 3), TratarTexto(DE3055_1, 3), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE4463, 3)) & "'"

        'BUS+3055+4025+4022+3279+4383+3055+4463

        EscribeSegmento(Segment)

    End Sub
    Public Sub SegmentBUSRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE4027 As String, ByRef DE4025 As String, ByRef DE1131 As String, ByRef DE3055 As String, ByRef DE4022 As String,
                               ByRef DE3279 As String, ByRef DE4487 As String, ByRef DE4383 As String, ByRef DE1131_1 As String, ByRef DE3055_1 As String, ByRef DE4463 As String)

        Dim SegmentSplit As Object


        ' Right with Len - 4 removes the tag and its separator, so "BUS+A:B" becomes "A:B". A
        ' segment shorter than four characters gives Right a negative length, which raises an
        ' exception. Split returns a zero-based string array stored in an Object.
        SegmentSplit = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        ' Each assignment is guarded by UBound, so a short segment fills only the leading
        ' parameters. For example, three pieces (UBound 2) set DE4027, DE4025 and DE1131 and leave
        ' the rest as the caller passed them.
        If UBound(SegmentSplit, 1) >= 0 Then : DE4027 = SegmentSplit(0) : End If
        If UBound(SegmentSplit, 1) >= 1 Then : DE4025 = SegmentSplit(1) : End If
        If UBound(SegmentSplit, 1) >= 2 Then : DE1131 = SegmentSplit(2) : End If
        If UBound(SegmentSplit, 1) >= 3 Then : DE3055 = SegmentSplit(3) : End If
        If UBound(SegmentSplit, 1) >= 4 Then : DE4022 = SegmentSplit(4) : End If

        If UBound(SegmentSplit, 1) >= 5 Then : DE3279 = SegmentSplit(5) : End If
        If UBound(SegmentSplit, 1) >= 6 Then : DE4487 = SegmentSplit(6) : End If
        If UBound(SegmentSplit, 1) >= 7 Then : DE4383 = SegmentSplit(7) : End If
        If UBound(SegmentSplit, 1) >= 8 Then : DE1131_1 = SegmentSplit(8) : End If
        If UBound(SegmentSplit, 1) >= 9 Then : DE3055_1 = SegmentSplit(9) : End If
        If UBound(SegmentSplit, 1) >= 10 Then : DE4463 = SegmentSplit(10) : End If

    End Sub
#End Region

#Region "Segmento CCI"

    Public Sub SegmentCCIWrite(ByRef DE7059 As String, ByRef DE6313 As String, ByRef DE6321 As String,
        ByRef DE6155 As String, ByRef DE7037 As String, ByRef DE1131 As String, ByRef DE3055 As String,
        ByRef DE7036 As String, ByRef DE7036_1 As String)


        Dim Segment As String
        ' DE7059 is a simple element. DE6313, DE6321 and DE6155 form one composite. DE7037,
        ' DE1131, DE3055 and both DE7036 values form a second composite, with DE7037 processed at
        ' 17 and the DE7036 pair at 35.
        Segment = "CCI+" & DESimp(TratarTexto(DE7059, 3)) & DEComp(TratarTexto(DE6313, 3), TratarTexto(DE6321, 3), TratarTexto(DE6155, 3), "", "", "", "", "", "", "") & DEComp(TratarTexto(DE7037, 17), TratarTexto(DE1131, 3), TratarTexto(DE3055, 3), TratarTexto(DE7036, 35), TratarTexto(DE7036_1, 35), "", "", "", "", "") & "'"

        'CCI+7059+6313:6321:6155+7037:1131:3055:7036:7036'


        EscribeSegmento(Segment)

    End Sub
    Public Sub SegmentCCIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE7059 As String, ByRef DE6313 As String, ByRef DE6321 As String,
        ByRef DE6155 As String, ByRef DE7037 As String, ByRef DE1131 As String, ByRef DE3055 As String,
        ByRef DE7036 As String, ByRef DE7036_1 As String)

        Dim SegmentSplit As Object


        SegmentSplit = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        ' Positions follow the writer's element order, so index 4 is DE7037, the first element of
        ' the second composite.
        If UBound(SegmentSplit, 1) >= 0 Then : DE7059 = SegmentSplit(0) : End If
        If UBound(SegmentSplit, 1) >= 1 Then : DE6313 = SegmentSplit(1) : End If
        If UBound(SegmentSplit, 1) >= 2 Then : DE6321 = SegmentSplit(2) : End If
        If UBound(SegmentSplit, 1) >= 3 Then : DE6155 = SegmentSplit(3) : End If
        If UBound(SegmentSplit, 1) >= 4 Then : DE7037 = SegmentSplit(4) : End If
        If UBound(SegmentSplit, 1) >= 5 Then : DE1131 = SegmentSplit(5) : End If
        If UBound(SegmentSplit, 1) >= 6 Then : DE3055 = SegmentSplit(6) : End If
        If UBound(SegmentSplit, 1) >= 7 Then : DE7036 = SegmentSplit(7) : End If
        If UBound(SegmentSplit, 1) >= 8 Then : DE7036_1 = SegmentSplit(8) : End If

    End Sub

#End Region

#Region "Segmento CNI"

    Public Sub SegmentCNIWrite(ByRef DE1490 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE1312 As String)
        Dim Segment As String
        ' CNI is skipped entirely when DE1490 is empty. DE1490 and DE1312 go to DESimp
        ' unprocessed, without TratarTexto.
        If DE1490 <> "" Then

            Segment = "CNI+" & DESimp(DE1490) & DEComp(TratarTexto(DE1004, 35), TratarTexto(DE1373, 3), TratarTexto(DE1366, 35), TratarTexto(DE3453, 3), "", "", "", "", "", "") & DESimp(DE1312) & "'"

            'CNI+1490+1004:1373:1366:3453+1312'

            EscribeSegmento(Segment)
        End If
    End Sub
    Public Sub SegmentCNIRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE1490 As String, ByRef DE1004 As String, ByRef DE1373 As String, ByRef DE1366 As String, ByRef DE3453 As String, ByRef DE1312 As String)
        Dim SegmentSplit As Object
        ' With Segment "CNI+5+X:Y" and Delimiter "+", the pieces are "5" and "X:Y". DE1490 becomes
        ' "5" and DE1004 gets "X:Y" whole, because only one delimiter is used.
        SegmentSplit = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(SegmentSplit, 1) >= 0 Then : DE1490 = SegmentSplit(0) : End If
        If UBound(SegmentSplit, 1) >= 1 Then : DE1004 = SegmentSplit(1) : End If
        If UBound(SegmentSplit, 1) >= 2 Then : DE1373 = SegmentSplit(2) : End If
        If UBound(SegmentSplit, 1) >= 3 Then : DE1366 = SegmentSplit(3) : End If
        If UBound(SegmentSplit, 1) >= 4 Then : DE3453 = SegmentSplit(4) : End If
        If UBound(SegmentSplit, 1) >= 5 Then : DE1312 = SegmentSplit(5) : End If

    End Sub
#End Region

#Region "Segmento CNT"

    Public Sub SegmentCNTWrite(ByRef DE6069 As String, ByRef DE6066 As String, ByRef DE6411 As String)
        Dim Segment As String
        ' Both conditions are evaluated, since And does not short-circuit, and a segment is
        ' written only when DE6069 and DE6066 are both non-empty.
        If DE6069 <> "" And DE6066 <> "" Then

            ' DE6066 goes into the composite untouched, while DE6069 and DE6411 pass through
            ' TratarTexto with 3.
            Segment = "CNT+" & DEComp(TratarTexto(DE6069, 3), DE6066, TratarTexto(DE6411, 3), "", "", "", "", "", "", "") & "'"

            'CNT+ 	17 					Segment début (QUANTITES et VALEURS TOTALES)
            'CNT:	17:Q	HL				Quantité Totale (en Hectolitres)
            'CNT:	11:Q	H87				Quantité totale (en unités)	

            EscribeSegmento(Segment)
        End If
    End Sub
    Public Sub SegmentCNTRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE6069 As String, ByRef DE6066 As String, ByRef DE6411 As String)
        Dim SegmentSplit As Object
        ' Three positions are read. A segment whose remainder has no delimiter sets only DE6069.
        SegmentSplit = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(SegmentSplit, 1) >= 0 Then : DE6069 = SegmentSplit(0) : End If
        If UBound(SegmentSplit, 1) >= 1 Then : DE6066 = SegmentSplit(1) : End If
        If UBound(SegmentSplit, 1) >= 2 Then : DE6411 = SegmentSplit(2) : End If

    End Sub
#End Region

#Region "Segmento COM"
    Public Sub SegmentCOMWrite(ByRef DE3148 As String, ByRef DE3155 As String)
        Dim Segment As String
        ' A COM segment needs both DE3148 and DE3155. An empty value for either suppresses the
        ' write entirely.
        If DE3148 <> "" And DE3155 <> "" Then

            Segment = "COM+" & DEComp(TratarTexto(DE3148, 25), TratarTexto(DE3155, 3), "", "", "", "", "", "", "", "") & "'"

            'COM+3148:3155'	Communication contact
            EscribeSegmento(Segment)
        End If
    End Sub
    Public Sub SegmentCOMRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE3148 As String, ByRef DE3155 As String)
        Dim SegmentSplit As Object
        ' For example, Segment "COM+123:TE" with Delimiter ":" leaves "123:TE", so DE3148 becomes
        ' "123" and DE3155 becomes "TE".
        SegmentSplit = Split(Right(Segment, Len(Segment) - 4), Delimiter)
        If UBound(SegmentSplit, 1) >= 0 Then : DE3148 = SegmentSplit(0) : End If
        If UBound(SegmentSplit, 1) >= 1 Then : DE3155 = SegmentSplit(1) : End If
    End Sub
#End Region

#End Region

#Region "Metodos"


#End Region



End Class
