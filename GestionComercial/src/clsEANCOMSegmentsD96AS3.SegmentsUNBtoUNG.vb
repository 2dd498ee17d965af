Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsEANCOMSegmentsD96AS3
    '''''''''''''''''''''''
    '---- ENVIO UNB ----'''
    '''''''''''''''''''''''
    Public Sub SegmentUNBWrite(ByRef DE0001 As String, ByRef DE0002 As String, ByRef DE0004 As String, ByRef DE0007 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_1 As String, ByRef DE0014 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0020 As String, ByRef DE0022 As String, ByRef DE0025 As String, ByRef DE0026 As String, ByRef DE0029 As String, ByRef DE0031 As String, ByRef DE0032 As String, ByRef DE0035 As String)
        ' Builds UNB only when every field tested below is non-empty. Otherwise nothing is written
        ' and no error is raised. Nothing compares equal to "" in Visual Basic, so an unset field
        ' also stops the segment.
        Dim StrSegment As String

        '------------------------------------------------'
        '---- Comprobamos que el segmento es ask'
        '------------------------------------------------'
        If DE0001 <> "" And DE0002 <> "" And DE0004 <> "" And DE0010 <> "" And DE0017 <> "" And DE0019 <> "" And DE0020 <> "" Then

            ' The second argument of TratarTexto is the length each field is trimmed to, for
            ' example 35 for DE0004. DE0002, DE0017, DE0019, DE0031 and DE0035 are written at the
            ' length they are passed.
            StrSegment = "UNB+" & DEComp(TratarTexto(DE0001, 4), DE0002) & DEComp(TratarTexto(DE0004, 35), TratarTexto(DE0007, 4), TratarTexto(DE0008, 14)) & DEComp(TratarTexto(DE0010, 35), TratarTexto(DE0007_1, 4), TratarTexto(DE0014, 14)) & DEComp(DE0017, DE0019) & DESimp(TratarTexto(DE0020, 14)) & DEComp(TratarTexto(DE0022, 14), TratarTexto(DE0025, 2)) & DESimp(TratarTexto(DE0026, 14)) & DESimp(TratarTexto(DE0029, 1)) & DESimp(DE0031) & DESimp(TratarTexto(DE0032, 35)) & DESimp(DE0035) & "'"

            EscribeSegmento(StrSegment)

        End If
    End Sub


    ''' <summary>
    ''' Fills the ByRef fields from a received UNB segment by position. The first four characters
    ''' are dropped as the tag without being checked, so a segment shorter than four characters
    ''' makes Right fail on a negative length.
    ''' </summary>
    Public Sub SegmentUNBRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0001 As String, ByRef DE0002 As String, ByRef DE0004 As String, ByRef DE0007 As String, ByRef DE0008 As String, ByRef DE0010 As String, ByRef DE0007_1 As String, ByRef DE0014 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0020 As String, ByRef DE0022 As String, ByRef DE0025 As String, ByRef DE0026 As String, ByRef DE0029 As String, ByRef DE0031 As String, ByRef DE0032 As String, ByRef DE0035 As String)

        ' Positions count each component as its own entry, so Delimiter has to separate components
        ' and elements alike. For example, DE0017 sits at index 8 because the three elements
        ' before it hold 2, 3 and 3 components.
        Dim Datos As Object
        Dim SegmentSinLineTag As String

        '--- Quitamos del segmento el tag de la línea
        SegmentSinLineTag = VB.Right(Segment, Len(Segment) - 4)
        '--- Partimos el segmento por sus DE’s
        Datos = Split(SegmentSinLineTag, Delimiter)

        '--- Si en la tabla hay 1 DE cargamos el segmento
        If UBound(Datos) >= 0 Then
            ' A field whose index is past the end of the split result is not assigned and keeps
            ' the value the caller passed in.
            DE0001 = Datos(0)
        End If

        '--- Si en la tabla hay 2 DE cargamos el segmento
        If UBound(Datos) >= 1 Then
            DE0002 = Datos(1)
        End If

        '--- Si en la tabla hay 3 DE cargamos el segmento
        If UBound(Datos) >= 2 Then
            DE0004 = Datos(2)
        End If

        '--- Si en la tabla hay 4 DE cargamos el segmento
        If UBound(Datos) >= 3 Then
            DE0007 = Datos(3)
        End If

        '--- Si en la tabla hay 5 DE cargamos el segmento
        If UBound(Datos) >= 4 Then
            DE0008 = Datos(4)
        End If

        '--- Si en la tabla hay 6 DE cargamos el segmento
        If UBound(Datos) >= 5 Then
            DE0010 = Datos(5)
        End If

        '--- Si en la tabla hay 7 DE cargamos el segmento
        If UBound(Datos) >= 6 Then
            DE0007_1 = Datos(6)
        End If

        '--- Si en la tabla hay 8 DE cargamos el segmento
        If UBound(Datos) >= 7 Then
            DE0014 = Datos(7)
        End If

        '--- Si en la tabla hay 9 DE cargamos el segmento
        If UBound(Datos) >= 8 Then
            DE0017 = Datos(8)
        End If

        '--- Si en la tabla hay 10 DE cargamos el segmento
        If UBound(Datos) >= 9 Then
            DE0019 = Datos(9)
        End If

        '--- Si en la tabla hay 11 DE cargamos el segmento
        If UBound(Datos) >= 10 Then
            DE0020 = Datos(10)
        End If

        '--- Si en la tabla hay 12 DE cargamos el segmento
        If UBound(Datos) >= 11 Then
            DE0022 = Datos(11)
        End If

        '--- Si en la tabla hay 13 DE cargamos el segmento
        If UBound(Datos) >= 12 Then
            DE0025 = Datos(12)
        End If

        '--- Si en la tabla hay 14 DE cargamos el segmento
        If UBound(Datos) >= 13 Then
            DE0026 = Datos(13)
        End If

        '--- Si en la tabla hay 15 DE cargamos el segmento
        If UBound(Datos) >= 14 Then
            DE0029 = Datos(14)
        End If

        '--- Si en la tabla hay 16 DE cargamos el segmento
        If UBound(Datos) >= 15 Then
            DE0031 = Datos(15)
        End If

        '--- Si en la tabla hay 17 DE cargamos el segmento
        If UBound(Datos) >= 16 Then
            DE0032 = Datos(16)
        End If

        '--- Si en la tabla hay 18 DE cargamos el segmento
        If UBound(Datos) >= 17 Then
            ' Text after the last delimiter goes into the last field reached, including a
            ' terminator if one is still present.
            DE0035 = Datos(17)
        End If

    End Sub


    '''''''''''''''''''''''
    '---- ENVIO UNE ----'''
    '''''''''''''''''''''''
    Public Sub SegmentUNEWrite(ByRef DE0060 As String, ByRef DE0048 As String)
        Dim StrSegment As String

        '------------------------------------------------'
        '---- Comprobamos que el segmento es ask'
        '------------------------------------------------'
        If DE0060 <> "" And DE0048 <> "" Then

            ' UNE is written only when both fields are non-empty. DE0048 is trimmed to 14, the
            ' same limit used for it in UNG, and DE0060 goes out as passed.
            StrSegment = "UNE+" & DESimp(DE0060) & DESimp(TratarTexto(DE0048, 14)) & "'"

            EscribeSegmento(StrSegment)

        End If
    End Sub


    ''' <summary>
    ''' Same positional parsing as SegmentUNBRead: the four-character tag is dropped unchecked, and
    ''' fields with no entry keep the caller's value.
    ''' </summary>
    Public Sub SegmentUNERead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0060 As String, ByRef DE0048 As String)

        Dim Datos As Object
        Dim SegmentSinLineTag As String

        '--- Quitamos del segmento el tag de la línea
        SegmentSinLineTag = VB.Right(Segment, Len(Segment) - 4)
        '--- Partimos el segmento por sus DE’s
        Datos = Split(SegmentSinLineTag, Delimiter)

        '--- Si en la tabla hay 1 DE cargamos el segmento
        If UBound(Datos) >= 0 Then
            DE0060 = Datos(0)
        End If

        '--- Si en la tabla hay 2 DE cargamos el segmento
        If UBound(Datos) >= 1 Then
            DE0048 = Datos(1)
        End If

    End Sub


    '''''''''''''''''''''''
    '---- ENVIO UNG ----'''
    '''''''''''''''''''''''
    Public Sub SegmentUNGWrite(ByRef DE0038 As String, ByRef DE0040 As String, ByRef DE0007 As String, ByRef DE0044 As String, ByRef DE0007_1 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0048 As String, ByRef DE0051 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0057 As String, ByRef DE0058 As String)
        Dim StrSegment As String

        '------------------------------------------------'
        '---- Comprobamos que el segmento es ask'
        '------------------------------------------------'
        If DE0038 <> "" And DE0040 <> "" And DE0044 <> "" And DE0017 <> "" And DE0019 <> "" And DE0048 <> "" And DE0051 <> "" And DE0052 <> "" And DE0054 <> "" Then

            ' The empty string arguments are component positions that this writer never fills.
            StrSegment = "UNG+" & DESimp(TratarTexto(DE0038, 6)) & DEComp(TratarTexto(DE0040, 35), TratarTexto(DE0007, 4), "", "", "", "", "", "") & DEComp(TratarTexto(DE0044, 35), TratarTexto(DE0007_1, 4), "", "", "", "", "", "", "", "") & DEComp(DE0017, DE0019) & DESimp(TratarTexto(DE0048, 14)) & DESimp(TratarTexto(DE0051, 2)) & DEComp(TratarTexto(DE0052, 3), TratarTexto(DE0054, 3), TratarTexto(DE0057, 6), "", "", "", "", "", "", "") & DESimp(TratarTexto(DE0058, 14)) & "'"

            EscribeSegmento(StrSegment)

        End If
    End Sub


    ''' <summary>
    ''' DE0040 and DE0007 are read at indices 1 and 2, and DE0044 and DE0007_1 at indices 3 and 4,
    ''' so each of those composites counts as two entries here.
    ''' </summary>
    Public Sub SegmentUNGRead(ByRef Segment As String, ByRef Delimiter As String, ByRef DE0038 As String, ByRef DE0040 As String, ByRef DE0007 As String, ByRef DE0044 As String, ByRef DE0007_1 As String, ByRef DE0017 As String, ByRef DE0019 As String, ByRef DE0048 As String, ByRef DE0051 As String, ByRef DE0052 As String, ByRef DE0054 As String, ByRef DE0057 As String, ByRef DE0058 As String)

        Dim Datos As Object
        Dim SegmentSinLineTag As String

        '--- Quitamos del segmento el tag de la línea
        SegmentSinLineTag = VB.Right(Segment, Len(Segment) - 4)
        '--- Partimos el segmento por sus DE’s
        Datos = Split(SegmentSinLineTag, Delimiter)

        '--- Si en la tabla hay 1 DE cargamos el segmento
        If UBound(Datos) >= 0 Then
            DE0038 = Datos(0)
        End If

        '--- Si en la tabla hay 2 DE cargamos el segmento
        If UBound(Datos) >= 1 Then
            DE0040 = Datos(1)
        End If

        '--- Si en la tabla hay 3 DE cargamos el segmento
        If UBound(Datos) >= 2 Then
            DE0007 = Datos(2)
        End If

        '--- Si en la tabla hay 4 DE cargamos el segmento
        If UBound(Datos) >= 3 Then
            DE0044 = Datos(3)
        End If

        '--- Si en la tabla hay 5 DE cargamos el segmento
        If UBound(Datos) >= 4 Then
            DE0007_1 = Datos(4)
        End If

        '--- Si en la tabla hay 6 DE cargamos el segmento
        If UBound(Datos) >= 5 Then
            DE0017 = Datos(5)
        End If

        '--- Si en la tabla hay 7 DE cargamos el segmento
        If UBound(Datos) >= 6 Then
            DE0019 = Datos(6)
        End If

        '--- Si en la tabla hay 8 DE cargamos el segmento
        If UBound(Datos) >= 7 Then
            DE0048 = Datos(7)
        End If

        '--- Si en la tabla hay 9 DE cargamos el segmento
        If UBound(Datos) >= 8 Then
            DE0051 = Datos(8)
        End If

        '--- Si en la tabla hay 10 DE cargamos el segmento
        If UBound(Datos) >= 9 Then
            DE0052 = Datos(9)
        End If

        '--- Si en la tabla hay 11 DE cargamos el segmento
        If UBound(Datos) >= 10 Then
            DE0054 = Datos(10)
        End If

        '--- Si en la tabla hay 12 DE cargamos el segmento
        If UBound(Datos) >= 11 Then
            DE0057 = Datos(11)
        End If

        '--- Si en la tabla hay 13 DE cargamos el segmento
        If UBound(Datos) >= 12 Then
            DE0058 = Datos(12)
        End If

    End Sub

End Class
