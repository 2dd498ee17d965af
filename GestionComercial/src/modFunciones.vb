''' <summary>
''' Shared helper routines: bit-string conversion, GS1 check-digit validation, parsing of
''' EDIFACT-style text, file checks and deletion, and launching external programs through kernel32.
''' EjecutayEsperayObtieneResultado ties the API declarations together. It creates an inheritable
''' anonymous pipe and hands its write end to the child as standard output and error. The parent
''' then reads the pipe until the child's end is closed. ExisteFichero uses file number 100 and
''' ObtieneEstructura uses file number 1, so callers must not hold those numbers open while calling
''' them. GeneraFechaHoraYValorAleatorio builds time-and-random prefixes for temporary file names.
''' </summary>
Module modFunciones

    ''' <summary>
    ''' NORMAL_PRIORITY_CLASS is the creation flag for CreateProcessA; the two STARTF flags make it
    ''' use the std handles and the wShowWindow value set in STARTUPINFO.
    ''' </summary>
    Private Const NORMAL_PRIORITY_CLASS = &H20
    Private Const STARTF_USESTDHANDLES = &H100
    Private Const STARTF_USESHOWWINDOW As Short = &H1

    ''' <summary>
    ''' Handles and pointers in these Win32 layouts are held as 32-bit Integer fields and are passed
    ''' ByRef to the API calls below.
    ''' </summary>
    Private Structure SECURITY_ATTRIBUTES
        Dim nLength As Integer
        Dim lpSecurityDescriptor As Integer
        Dim bInheritHandle As Integer
    End Structure

    Private Structure PROCESS_INFORMATION
        Dim hProcess As Integer
        Dim hThread As Integer
        Dim dwProcessID As Integer
        Dim dwThreadID As Integer
    End Structure

    Private Structure STARTUPINFO
        Dim cb As Integer
        Dim lpReserved As Integer
        Dim lpDesktop As Integer
        Dim lpTitle As Integer
        Dim dwX As Integer
        Dim dwY As Integer
        Dim dwXSize As Integer
        Dim dwYSize As Integer
        Dim dwXCountChars As Integer
        Dim dwYCountChars As Integer
        Dim dwFillAttribute As Integer
        Dim dwFlags As Integer
        Dim wShowWindow As Short
        Dim cbReserved2 As Short
        Dim lpReserved2 As Integer
        Dim hStdInput As Integer
        Dim hStdOutput As Integer
        Dim hStdError As Integer
    End Structure

    ' Declaraciones API
    Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessID As Integer) As Integer
    Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer

    Private Declare Function CreatePipe Lib "kernel32" (ByRef phReadPipe As Integer, ByRef phWritePipe As Integer, ByRef lpPipeAttributes As SECURITY_ATTRIBUTES, ByVal nSize As Integer) As Integer
    Private Declare Function ReadFile Lib "kernel32" (ByVal hFile As Integer, ByVal lpBuffer As String, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As Integer) As Integer
    Private Declare Function CreateProcessA Lib "kernel32" (ByVal lpApplicationName As Integer, ByVal lpCommandLine As String, ByRef lpProcessAttributes As SECURITY_ATTRIBUTES, ByRef lpThreadAttributes As SECURITY_ATTRIBUTES, ByVal bInheritHandles As Integer, ByVal dwCreationFlags As Integer, ByVal lpEnvironment As Integer, ByVal lpCurrentDirectory As Integer, ByRef lpStartupInfo As STARTUPINFO, ByRef lpProcessInformation As PROCESS_INFORMATION) As Integer

    ''' <summary>
    ''' Builds the binary digits by repeated division by 2, prepending each remainder, so 5 gives
    ''' "101" and then "00000101" after padding.
    ''' </summary>
    Public Function DecimalABinario(ByVal NumeroDecimal As String) As String
        Dim Numero As Double
        Dim NumeroBinario As String
        'CONVERSION NUMERO DECIMAL EN NUMERO BINARIO (STRING)
        Numero = NumeroDecimal
        Do While Numero > 0
            ' Str gives a leading space for non-negative numbers, which Trim removes before the
            ' digit is prepended.
            NumeroBinario = Trim(Str(Numero Mod 2)) & NumeroBinario
            Numero = Fix(Numero / 2)
        Loop
        ' Pads on the left to 8 digits; longer results are kept whole, and an input of 0 skips the
        ' loop and yields "00000000".
        If Len(NumeroBinario) < 8 Then
            NumeroBinario = Left("00000000", 8 - Len(NumeroBinario)) & NumeroBinario
        End If
        Return NumeroBinario
    End Function

    ''' <summary>
    ''' Sums digit times weight from the rightmost character: "00000101" gives 1*1 + 0*2 + 1*4 = 5.
    ''' Val turns any non-digit into 0, and PesoBit is a Short, so doubling it past 16384 overflows.
    ''' </summary>
    Public Function BinarioADecimal(ByVal NumeroBinario As String) As Short
        Dim NumeroDecimal As Short
        Dim PesoBit As Short
        Dim a As Short

        'CONVERSION NUMERO BINARIO (STRING) EN NUMERO DECIMAL
        PesoBit = 1
        For a = Len(NumeroBinario) To 1 Step -1
            NumeroDecimal = NumeroDecimal + Val(Mid(NumeroBinario, a, 1)) * PesoBit
            PesoBit = PesoBit * 2
        Next
        Return NumeroDecimal

    End Function

    ''' <summary>
    ''' Sets the character at 1-based Posicion to "1", for example "00000000" with 3 gives
    ''' "00100000"; Posicion must lie between 1 and Len(Cadena).
    ''' </summary>
    Public Function ReemplazaBit(ByRef Cadena As String, ByRef Posicion As Short) As String
        ReemplazaBit = Left(Cadena, Posicion - 1) & "1" & Right(Cadena, Len(Cadena) - Posicion)
    End Function

    ''' <summary>
    ''' Shell returns the process id; &amp;H100000 is the SYNCHRONIZE access right, and
    ''' &amp;HFFFFFFFF is the infinite timeout, so the wait blocks until the program exits. If
    ''' OpenProcess returns 0, the sub returns without waiting.
    ''' </summary>
    Public Sub EjecutaYEspera(ByVal program_name As String, ByVal window_style As AppWinStyle)
        Dim hProg As Integer
        Dim pid As Integer
        pid = Shell(program_name, window_style)
        hProg = OpenProcess(&H100000, 0, pid)
        If hProg Then
            WaitForSingleObject(hProg, &HFFFFFFFF)
            CloseHandle(hProg)
        End If
    End Sub

    ''' <summary>
    ''' Returns the child's combined standard output and error as text. On an empty command, a pipe
    ''' failure or a launch failure, it shows a message box and returns Nothing.
    ''' </summary>
    Public Function EjecutayEsperayObtieneResultado(ByVal CommandLine As String) As String
        Dim OutputTextLine As String
        Dim retVal As Integer
        Dim hReadPipe As Integer
        Dim hWritePipe As Integer
        Dim start_info As STARTUPINFO
        Dim lhProcess As PROCESS_INFORMATION
        Dim tSA1 As SECURITY_ATTRIBUTES
        Dim BytesRead As Integer

        If Len(CommandLine) = 0 Then
            MsgBox("Command Line empty", vbCritical)
            Exit Function
        End If

        ' Set the security attributes for the pipe.
        tSA1.nLength = Len(tSA1)
        ' The pipe handles must be inheritable so the child process receives the write end.
        tSA1.bInheritHandle = 1
        tSA1.lpSecurityDescriptor = 0

        retVal = CreatePipe(hReadPipe, hWritePipe, tSA1, 0)
        If retVal = 0 Then
            MsgBox("CreatePipe failed. Error: " & Err.LastDllError, vbCritical)
            Exit Function
        End If

        ' Set the STARTUPINFO structure.
        start_info.cb = Len(start_info)
        ' wShowWindow stays 0, which is the hidden show state, so the console window is not shown.
        start_info.dwFlags = STARTF_USESTDHANDLES Or STARTF_USESHOWWINDOW
        start_info.hStdOutput = hWritePipe
        start_info.hStdError = hWritePipe

        ' Start the Command Line program.
        retVal = CreateProcessA(0, CommandLine _
        , tSA1, tSA1, 1, NORMAL_PRIORITY_CLASS _
        , 0, 0, start_info, lhProcess)
        ' Only a return of exactly 1 counts as success; both pipe ends are closed on failure.
        If retVal <> 1 Then
            MsgBox("File or command not found", vbCritical)
            CloseHandle(hReadPipe)
            CloseHandle(hWritePipe)
            Exit Function
        End If

        ' The write pipe needs to be closed, otherwise ReadFile just hangs.
        retVal = CloseHandle(hWritePipe)

        ' Read the contents of the pipe
        OutputTextLine = Space(256)
        Do
            ' Reads up to 256 bytes per call, and BytesRead limits how much of the reused buffer
            ' is appended. A zero return, whether end of pipe or error, stops the loop.
            retVal = ReadFile(hReadPipe, OutputTextLine, 256, BytesRead, 0)
            EjecutayEsperayObtieneResultado = EjecutayEsperayObtieneResultado & Left$(OutputTextLine, BytesRead)
        Loop Until retVal = 0
        ' Close the process handles and the pipe handle.
        retVal = CloseHandle(lhProcess.hProcess)
        retVal = CloseHandle(lhProcess.hThread)
        retVal = CloseHandle(hReadPipe)
    End Function

    ''' <summary>
    ''' Any failure to open the file for Input, not only absence, yields False.
    ''' </summary>
    Public Function ExisteFichero(ByRef NombreFichero As String) As Boolean
        Dim NumeroFichero As Integer

        On Error GoTo NoFichero

        ExisteFichero = True
        NumeroFichero = 100
        FileOpen(NumeroFichero, NombreFichero, OpenMode.Input)
        FileClose(NumeroFichero)
        Exit Function

NoFichero:
        ExisteFichero = False
    End Function

    Public Sub BorraFichero(ByRef NombreFichero As String)
        If ExisteFichero(NombreFichero) Then
            Kill(NombreFichero)
        End If
    End Sub

    ''' <summary>
    ''' Splits "cause-code-UNH-USH-value#rest". "A-01-5-7-X#R" gives CausaErro "A", CodigoError
    ''' "01", NumeroUNH "5" and NumeroUSH "7", and leaves InputStream as "R". Each InStr starts one
    ''' past the field start, so a field of one character is skipped over only if it is itself "-".
    ''' </summary>
    Public Sub ObtenerDatosDetalleErrorParaAutack(ByRef InputStream As String, ByRef NumeroUNH As String, ByRef NumeroUSH As String, ByRef CausaErro As String, ByRef CodigoError As String)
        Dim Separador As Integer
        Dim PosicionInicial As Integer
        Dim Valor As String

        If InputStream <> "" Then
            Separador = InStr(InputStream, "-")
            CausaErro = Left(InputStream, Separador - 1)
            PosicionInicial = Separador + 1
            Separador = InStr(PosicionInicial + 1, InputStream, "-")
            CodigoError = Mid(InputStream, PosicionInicial, Separador - PosicionInicial)
            PosicionInicial = Separador + 1
            Separador = InStr(PosicionInicial + 1, InputStream, "-")
            NumeroUNH = Mid(InputStream, PosicionInicial, Separador - PosicionInicial)
            PosicionInicial = Separador + 1
            Separador = InStr(PosicionInicial + 1, InputStream, "-")
            NumeroUSH = Mid(InputStream, PosicionInicial, Separador - PosicionInicial)
            PosicionInicial = Separador + 1
            Separador = InStr(PosicionInicial + 1, InputStream, "#")
            ' Without "#", the value runs to the end of the string, and Separador is then clamped
            ' to Len so InputStream becomes empty.
            If Separador = 0 Then
                Separador = Len(InputStream) + 1
            End If
            Valor = Mid(InputStream, PosicionInicial, Separador - PosicionInicial)
            If Separador > Len(InputStream) Then
                Separador = Len(InputStream)
            End If
            InputStream = Right(InputStream, Len(InputStream) - Separador)
        End If
    End Sub

    ''' <summary>
    ''' Walks backward to the last "/" or "\": "C:\a\b.txt" gives "b.txt", a path with no separator
    ''' is returned whole, and a trailing separator gives Nothing.
    ''' </summary>
    Public Function ObtenerNombreFichero(ByRef RutaCompleta As String) As String
        Dim Caracter As Integer

        For Caracter = Len(RutaCompleta) To 1 Step -1
            If Mid(RutaCompleta, Caracter, 1) <> "/" And Mid(RutaCompleta, Caracter, 1) <> "\" Then
                ObtenerNombreFichero = Mid(RutaCompleta, Caracter, 1) & ObtenerNombreFichero
            Else
                Exit For
            End If

        Next
    End Function

    ''' <summary>
    ''' Reads the whole S3.xml file under the application's Repositorio\EDIFACT\Segments path plus
    ''' Directorio into memory. It returns the text between the first opening tag for Segmento and
    ''' the next closing tag. If either tag is missing, it returns Nothing.
    ''' </summary>
    Public Function ObtieneEstructura(ByRef Directorio As Object, ByRef Segmento As Object) As String
        Dim Contenido As String
        Dim IndiceAbre As Integer
        Dim IndiceCierra As Integer

        'OBTIENE EL CONTENIDO CONTENIDO DEL FICHERO S3.XLM
        'LO BUSCA POR EL NOMBRE DEL SEGMENTO
        'DE TODAS LAS COINCIDENCIAS DEVUELVE LA UNICA SIN UNIR DOS VECES EL CONTENIDO OBTENIDO
        Contenido = Space(FileLen(My.Application.Info.DirectoryPath & "\Repositorio\EDIFACT\Segments" + Directorio + "S3.xml"))
        FileOpen(1, (My.Application.Info.DirectoryPath & "\Repositorio\EDIFACT\Segments" + Directorio + "S3.xml"), OpenMode.Binary)
        FileGet(1, Contenido, 1)
        FileClose(1)
        IndiceAbre = InStr(Contenido, "<" + Segmento + ">")
        If Not IndiceAbre = "0" Then
            IndiceCierra = InStr(IndiceAbre, Contenido, "</" + Segmento + ">")
            If Not IndiceCierra = "0" Then
                ' The offset 5 is the length of an opening tag with a three-letter name such as
                ' "<UNH>".
                ObtieneEstructura = Mid(Contenido, IndiceAbre + 5, IndiceCierra - IndiceAbre - 5)
            End If
        End If


    End Function

    Public Function QuitarSeparador(ByVal Segmento As String, ByVal Patron As String) As String
        ' Removes the first character of Patron unless an odd run of "?" releases it.
        Dim Pos As Integer = InStr(Segmento, Patron)
        ' Example with "+": "A+B?+C" loses the first "+" (no "?" before it), and the second is
        ' kept because one "?" precedes it, giving "AB?+C".
        Do While Pos <> 0
            Dim Previos As Integer = 0
            ' Counts the consecutive "?" characters directly before the match, stopping at the
            ' start of the string.
            Do While Pos - Previos > 1 AndAlso Mid(Segmento, Pos - Previos - 1, 1) = "?"
                Previos = Previos + 1
            Loop
            ' An even count means the "?" characters release each other, so the match is
            ' unescaped. Only one character is removed, and the search restarts from the
            ' beginning.
            If Previos Mod 2 = 0 Then
                Segmento = Microsoft.VisualBasic.Left(Segmento, Pos - 1) & Mid(Segmento, Pos + 1)
                Pos = InStr(Segmento, Patron)
            Else
                Pos = InStr(Pos + 1, Segmento, Patron)
            End If
        Loop
        QuitarSeparador = Segmento
    End Function

    ''' <summary>
    ''' Accepts only 13-character codes starting with "84" whose last digit matches the GS1 check
    ''' digit. For example, the first twelve digits 841234567890 weigh to 105, so the check digit is
    ''' (10 - 5) Mod 10 = 5.
    ''' </summary>
    Public Function EsCodigoUnGLN(ByRef GLN As String) As Boolean
        Dim Suma As Short
        Dim DigitoControl As Short
        Dim Resultado As Boolean
        Dim Contador As Short

        If Len(GLN) = 13 And Left(GLN, 2) = "84" Then
            DigitoControl = Val(Mid(GLN, Len(GLN), 1))
            For Contador = Len(GLN) - 1 To 1 Step -1
                ' Weights alternate 1, 3, 1, 3 from the leftmost digit: odd positions weigh 1 and
                ' even positions weigh 3.
                Suma = Suma + Val(Mid(GLN, Contador, 1)) * 3 ^ ((Contador - 1) Mod 2)
            Next Contador
            If ((10 - (Suma Mod 10)) Mod 10) = DigitoControl Then
                Resultado = True
            End If
        End If

        Return Resultado
    End Function

    ''' <summary>
    ''' Randomize seeds from the system timer, so calls within the same tick can repeat the random
    ''' part.
    ''' </summary>
    Public Function GeneraFechaHoraYValorAleatorio() As String
        Randomize()
        ' Produces "date-time-random-" with a trailing hyphen. CDbl drops leading zeros, so
        ' 09:05:03 appears as "90503", and the random part ranges from 0 to 999999999.
        GeneraFechaHoraYValorAleatorio = Trim(Str(CDbl(Format(Now(), "yyyyMMdd")))) & "-" & Trim(Str(CDbl(Format(TimeOfDay, "HHmmss"))) & "-" & Trim(Str(Int(Rnd(1) * 1000000000)))) & "-"
    End Function

End Module
