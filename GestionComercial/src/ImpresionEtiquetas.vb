''' <summary>
''' Prints labels on a label printer by reading a label design file and sending it to the printer
''' one line at a time through the Ezttnt.dll port routines. Each print function reads the port name
''' from the first row of PuertoImpresora and opens the matching port. It stops if the printer is
''' not ready. Otherwise it reads V lines that bind two-digit variable numbers to item fields,
''' replaces ^Vnn placeholders in each line, sends the result and closes the port. The delivery-note
''' routine works out the price with VAT, the barcode and the design file for each article line,
''' then calls the printer once per unit. A helper finds the nth occurrence of a substring, and
''' another appends customer records to the shared BufferEtiq array.
''' </summary>
Module ImpresionEtiquetas
    'Función para copiar/modificar los datos del sistema de archivos de la Impresora de etiquetas
    Declare Function WritePrivateProfileString Lib "Kernel32" _
Alias "WritePrivateProfileStringA" (ByVal AppName As String, _
ByVal KeyName As String, ByVal keydefault As String, _
ByVal filename As String) As Long

    ''' <summary>
    ''' The print functions call these in a fixed order: openport, then isready, then sendcommand
    ''' once per design line, then closeport. The port is closed both on the not-ready path and
    ''' after the last line.
    ''' </summary>
    Declare Sub openport Lib "Ezttnt.dll" (ByVal no As String)
    Declare Sub sendcommand Lib "Ezttnt.dll" (ByVal command As String)
    Declare Sub closeport Lib "Ezttnt.dll" ()
    ''' <summary>
    ''' The print functions treat a result of 0 as a printer that is off or has misconfigured
    ''' communications.
    ''' </summary>
    Declare Function isready Lib "Ezttnt.dll" () As Integer

    ''' <summary>
    ''' Prints one label for an item without size or colour, using the design at RutaEtiqueta. It
    ''' returns False only when the printer reports not ready, after showing a message. Otherwise it
    ''' returns True once every line has been sent. Only the fields named in the design's V lines
    ''' appear, and PVP is printed with " €" appended.
    ''' </summary>
    Public Function ImprimirEtiquetaSinTallaColor(ByVal CodArticulo As String, ByVal Familia As String, ByVal Marca As String, ByVal Nombre As String, ByVal Calidad As String, ByVal RefProveedor As String, ByVal Referencia As String, ByVal PrecioSinIva As String, ByVal PVP As String, ByVal TipoIvaVenta As String, ByVal RutaEtiqueta As String, ByVal CodBarras As String) As Boolean
        Dim PuertoImp As String
        Dim Datos As DataSet
        Dim Datos2 As New DataSet
        Dim TextoImp As String
        Dim NumVar As Integer
        Dim ArrayVar(99) As String
        Dim Sigue As Boolean = True
        Datos = New DataSet()
        ' Only the first row of PuertoImpresora is used. With no rows, PuertoImp stays Nothing, no
        ' Case matches and no port is opened before the readiness check.
        ConsultaSQL("Select * from PuertoImpresora", Datos)
        If Datos.Tables(0).Rows.Count() > 0 Then
            PuertoImp = ExtraeCampo(Datos.Tables(0).Rows(0)("Puerto"), "", "dd/MM/yy")
        End If
        ' Port names map to the codes openport takes: LPT1 to "0", COM1 to COM4 to "1" to "4", and
        ' LPT2 to "5". Any other name opens nothing.
        Select Case PuertoImp
            Case "LPT1"
                Dim valor As String = "0"
                openport(valor)
            Case "COM1"
                Dim valor As String = "1"
                openport(valor)
            Case "COM2"
                Dim valor As String = "2"
                openport(valor)
            Case "COM3"
                Dim valor As String = "3"
                openport(valor)
            Case "COM4"
                Dim valor As String = "4"
                openport(valor)
            Case "LPT2"
                Dim valor As String = "5"
                openport(valor)
        End Select

        If isready() = 0 Then
            MsgBox("La impresora de etiquetas está apagada o no se han configurado correctamente las comunicaciones", MsgBoxStyle.Information)
            closeport()
            Return False
        End If

        ' RutaEtiqueta must name a readable file. The delivery-note routine checks that it exists
        ' before calling.
        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(RutaEtiqueta)
        Dim line As String
        Dim AsignadorVariables As String
        Dim NumRepeticiones As Integer 'Es para saber cuantas veces hay que imprimir cada variable, para el caso de códigos de barra que podrían aparecer más de una vez.
        Dim VariableDiseño As Integer 'Es el número que tiene el array que guarda los valores de las variables.

        'Llevar a un array todos los valores con sus variables correspondientes
        Do

            line = sr.ReadLine
            ' A line such as V03,20,Marca defines variable 3. Val of characters 2 to 3 gives 3,
            ' NumVar grows to 4, and the text after the second comma, uppercased to MARCA, picks
            ' the field. The name must run from the second comma to the end of the line. With
            ' fewer than two commas, BuscaCaracter returns -1 and Mid receives start 0, which it
            ' rejects.
            If Left(line, 1) = "V" Then
                VariableDiseño = Val(Mid(line, 2, 2))
                ' NumVar is kept one past the highest variable number read so far, so the
                ' substitution loop covers index 0 up to that number. Indexes in between that were
                ' never defined stay unset.
                If NumVar < VariableDiseño + 1 Then
                    NumVar = VariableDiseño + 1
                End If
                AsignadorVariables = UCase(Mid(line, BuscaCaracter(line, ",", 2) + 1))
                ' The match is exact after uppercasing. A name that matches no branch leaves its
                ' slot unset.
                If AsignadorVariables = "CODARTICULO" Then
                    ArrayVar(VariableDiseño) = CodArticulo
                ElseIf AsignadorVariables = "FAMILIA" Then
                    ArrayVar(VariableDiseño) = Familia
                ElseIf AsignadorVariables = "MARCA" Then
                    ArrayVar(VariableDiseño) = Marca
                ElseIf AsignadorVariables = "NOMBRE" Then
                    ArrayVar(VariableDiseño) = Nombre
                ElseIf AsignadorVariables = "CALIDAD" Then
                    ArrayVar(VariableDiseño) = Calidad
                ElseIf AsignadorVariables = "REFPROVEEDOR" Then
                    ArrayVar(VariableDiseño) = RefProveedor
                ElseIf AsignadorVariables = "REFERENCIA" Then
                    ArrayVar(VariableDiseño) = Referencia

                ElseIf AsignadorVariables = "PRECIOSINIVA" Then
                    ArrayVar(VariableDiseño) = PrecioSinIva
                ElseIf AsignadorVariables = "TIPOIVAVENTA" Then
                    ArrayVar(VariableDiseño) = TipoIvaVenta
                ElseIf AsignadorVariables = "PVP" Then
                    ' Only this function appends the euro sign; ImprimirEtiqueta passes PVP as
                    ' given.
                    ArrayVar(VariableDiseño) = PVP & " €"
                ElseIf AsignadorVariables = "CODBARRAS" Then
                    ArrayVar(VariableDiseño) = CodBarras
                End If
            End If
            ' Placeholders are ^V followed by the two-digit index, for example ^V03 for variable
            ' 3. NumVar grows only as V lines are read, so a placeholder is filled only if its V
            ' line appears earlier in the file. Placeholders above that range are sent unchanged.
            For VariableDiseño = 0 To NumVar - 1
                line = Replace(line, "^V" & Format(VariableDiseño, "00"), ArrayVar(VariableDiseño))
            Next

            ' V lines are sent to the printer too, after substitution. Nothing compares equal to
            ' "" here, so blank lines (Nothing once Replace has run on them) send nothing. Each
            ' command ends with a carriage return.
            If line <> "" Then
                TextoImp = QuitarAcentos(line) & Chr(13)
                sendcommand(TextoImp)
            End If
        Loop Until sr.EndOfStream
        sr.Close()
        closeport()
        ' Sigue is never set to False, so reaching this point returns True.
        Return Sigue
    End Function

    ''' <summary>
    ''' Prints labels for each purchase line of delivery note codAlbaran, one label per unit of
    ''' Cantidad. It skips lines with a non-numeric article number, no label model or a missing
    ''' design file. It stops at the first failed print, after a message, or when a quantity cannot
    ''' be converted.
    ''' </summary>
    Public Sub ImprimirEtiqSinTallaColorAlbaran(ByVal codAlbaran As String)
        Dim Datos As DataSet
        ' Only lines whose CompraVenta is True are taken, and a null flag counts as False. Quotes
        ' in codAlbaran are doubled to keep the SQL literal intact.
        ConsultaSQL("SELECT DetalleAlbaranEntrada.*,Articulos.Nombre AS NomArt, TiposIva.Nombre as NomIva,Articulos.Referencia,Articulos.NModelo, Articulos.Referencia2,Familias.Nombre AS Familia,Calidades.Calidad,MArcas.MArca " & _
        " FROM Articulos LEFT OUTER JOIN " & _
        " Familias On Articulos.NFamilia=Familias.NFamilia LEFT OUTER JOIN " & _
        " Calidades On Articulos.NCalidad=Calidades.NCalidad LEFT OUTER JOIN " & _
        " Marcas On Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN " & _
        " Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas RIGHT OUTER JOIN " & _
        " DetalleAlbaranEntrada ON Articulos.NArticulo = DetalleAlbaranEntrada.NArticulo AND Tallas.Talla = DetalleAlbaranEntrada.Talla  " & _
        " LEFT OUTER JOIN TiposIva ON Articulos.NIva=TiposIva.NIva" & _
        " WHERE NAlbaran='" & Replace(codAlbaran, "'", "''") & "' " & _
        " and isNull(DetalleAlbaranEntrada.CompraVenta,'False')='True' ORDER BY NConcepto, NArticulo ,Tallas.Orden", Datos)
        Dim NumVar As Integer
        Dim ErrorConv As Boolean
        For Each Registro As DataRow In Datos.Tables(0).Rows
            If IsNumeric(ExtraeCampo(Registro("NArticulo"), "", "dd/MM/yy")) Then
                ' A Cantidad that fails conversion to Integer sets ErrorConv, and the check below
                ' then ends the whole routine, so remaining lines are not printed either.
                Try
                    NumVar = ExtraeCampo(Registro("Cantidad"), 0, "dd/MM/yy")
                Catch ex As Exception
                    ErrorConv = True
                End Try

                ' Datos2 is reused for every lookup below. Its Tables(0) is read right after each
                ' ConsultaSQL call as that query's result.
                Dim Datos2 As New DataSet
                If ErrorConv Then Exit Sub
                'Obtener el PVP y IVA
                ConsultaSQL("Select TarifasArticulos.Precio From TarifasArticulos INNER JOIN Tarifas ON Tarifas.NTarifa=TarifasArticulos.NTarifa Where NArticulo='" & ExtraeCampo(Registro("NArticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO' and Tarifas.Defecto='True'", Datos2)
                Dim PVPSinIva As Double
                Dim PrecioVenta As Double
                If Datos2.Tables(0).Rows.Count > 0 Then
                    PVPSinIva = ExtraeCampo(Datos2.Tables(0).Rows(0)("Precio"), 0, "dd/MM/yy")
                Else
                    PVPSinIva = 0
                End If

                Dim CodBarras As String
                'Obtener el código de Barras
                ConsultaSQL("Select StockArticulos.CodBarras From StockArticulos Where NArticulo='" & ExtraeCampo(Registro("NArticulo"), "", "dd/MM/yy") & "' and Talla='NINGUNA' and Color='NINGUNO'", Datos2)
                If Datos2.Tables(0).Rows.Count > 0 Then
                    CodBarras = ExtraeCampo(Datos2.Tables(0).Rows(0)("CodBarras"), "", "dd/MM/yy")
                Else
                    ' With no stock row, the number 0 is stored in the String, so the barcode
                    ' becomes "0".
                    CodBarras = 0
                End If
                Dim IvaArt As Double

                'Obtener el IVA
                ConsultaSQL("Select valor from TiposIva WHere NIva='" & Replace(ExtraeCodigoIVA(ExtraeCampo(Registro("NomIva"), "", "dd/MM/yy")), "'", "''") & "'", Datos2)
                If Datos2.Tables(0).Rows.Count > 0 Then
                    IvaArt = ExtraeCampo(Datos2.Tables(0).Rows(0)("Valor"), 16, "dd/MM/yy")
                Else
                    ConsultaSQL("Select * from TiposIva Where Predefinido='True'", Datos2)
                    If Datos2.Tables(0).Rows.Count > 0 Then
                        IvaArt = ExtraeCampo(Datos2.Tables(0).Rows(0)("Valor"), 16, "dd/MM/yy")
                    Else
                        IvaArt = 16
                    End If
                End If
                ' Example: a price of 10 with VAT 21 gives 10 + 10*21/100 = 12.1. Format "0.00"
                ' passes it on as 12.10, with the current culture's decimal separator.
                PrecioVenta = PVPSinIva + (PVPSinIva * IvaArt / 100)

                ' The design file is chosen by the article's NModelo. Lines whose model has no row
                ' or whose file does not exist are skipped without a message.
                ConsultaSQL("Select * from ModelosEtiquetas Where NModelo='" & Replace(CStr(ExtraeCampo(Registro("NModelo"), "", "dd/MM/yy")), "'", "''") & "'", Datos2)
                If Datos2.Tables(0).Rows.Count() = 0 Then
                    Continue For
                End If
                Dim RutaEtiqueta As String = ExtraeCampo(Datos2.Tables(0).Rows(0)("Ruta"), "", "dd/MM/yy")

                If System.IO.File.Exists(RutaEtiqueta) = False Then
                    Continue For
                End If

                ' Each unit makes one call, and a quantity of 0 or less prints nothing. Each call
                ' opens and closes the port again. Referencia2 goes in as the supplier reference
                ' and NomIva as the sale VAT type. The design path is read again from the model
                ' row.
                For i As Integer = 1 To NumVar
                    If ImprimirEtiquetaSinTallaColor(ExtraeCampo(Registro("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(Registro("Familia"), "", "dd/MM/yy"), ExtraeCampo(Registro("Marca"), "", "dd/MM/yy"), ExtraeCampo(Registro("NomArt"), "", "dd/MM/yy"), ExtraeCampo(Registro("Calidad"), "", "dd/MM/yy"), ExtraeCampo(Registro("Referencia2"), "", "dd/MM/yy"), ExtraeCampo(Registro("Referencia"), "", "dd/MM/yy"), Format(PVPSinIva, "0.00"), Format(PrecioVenta, "0.00"), ExtraeCampo(Registro("NomIva"), "", "dd/MM/yy"), ExtraeCampo(Datos2.Tables(0).Rows(0)("Ruta"), "", "dd/MM/yy"), CodBarras) = False Then
                        MsgBox("No se pueden imprimir las etiquetas. Compruebe la impresora.")
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Prints one label using the same port selection, readiness check and V-line substitution as
    ''' ImprimirEtiquetaSinTallaColor. The field set is wider, adding costs, margin, three extra
    ''' prices and size data. PVP is placed unchanged, and when the printer is not ready it returns
    ''' right after closing the port.
    ''' </summary>
    Public Function ImprimirEtiqueta(ByVal CodArticulo As String, ByVal Familia As String, ByVal Marca As String, ByVal Nombre As String, ByVal Descripcion As String, ByVal RefFab As String, ByVal CodPropio As String, ByVal CosteSinIva As String, ByVal CosteIvaInc As String, ByVal TipoIvaCompra As String, ByVal BeneficioPor As String, ByVal Beneficio As String, ByVal PrecioSinIva As String, ByVal PVP As String, ByVal TipoIvaVenta As String, ByVal PVP1 As String, ByVal PVP2 As String, ByVal PVP3 As String, ByVal GrupoTallas As String, ByVal NomGrupoTallas As String, ByVal Talla As String, ByVal DescTalla As String, ByVal RutaEtiqueta As String, ByVal CodBarras As String)
        Dim PuertoImp As String
        Dim Datos As DataSet
        Dim Datos2 As New DataSet
        Dim TextoImp As String
        Dim NumVar As Integer
        Dim ArrayVar(99) As String

        Datos = New DataSet()
        ConsultaSQL("Select * from PuertoImpresora", Datos)
        If Datos.Tables(0).Rows.Count() > 0 Then
            PuertoImp = ExtraeCampo(Datos.Tables(0).Rows(0)("Puerto"), "", "dd/MM/yy")
        End If

        Select Case PuertoImp
            Case "LPT1"
                Dim valor As String = "0"
                openport(valor)
            Case "COM1"
                Dim valor As String = "1"
                openport(valor)
            Case "COM2"
                Dim valor As String = "2"
                openport(valor)
            Case "COM3"
                Dim valor As String = "3"
                openport(valor)
            Case "COM4"
                Dim valor As String = "4"
                openport(valor)
            Case "LPT2"
                Dim valor As String = "5"
                openport(valor)
        End Select

        If isready() = 0 Then
            MsgBox("La impresora de etiquetas está apagada o no se han configurado correctamente las comunicaciones", MsgBoxStyle.Information)
            closeport()
            Exit Function
        End If

        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(RutaEtiqueta)
        Dim line As String
        Dim AsignadorVariables As String
        Dim NumRepeticiones As Integer 'Es para saber cuantas veces hay que imprimir cada variable, para el caso de códigos de barra que podrían aparecer más de una vez.
        Dim VariableDiseño As Integer 'Es el número que tiene el array que guarda los valores de las variables.

        'Llevar a un array todos los valores con sus variables correspondientes
        Do

            line = sr.ReadLine
            If Left(line, 1) = "V" Then
                VariableDiseño = Val(Mid(line, 2, 2))
                If NumVar < VariableDiseño + 1 Then
                    NumVar = VariableDiseño + 1
                End If
                ' BENEFICIO(%) and BENEFICIO are separate names. Spaces or extra text after the
                ' name prevent a match, since each comparison is against the whole remaining text.
                AsignadorVariables = UCase(Mid(line, BuscaCaracter(line, ",", 2) + 1))
                If AsignadorVariables = "CODARTICULO" Then
                    ArrayVar(VariableDiseño) = CodArticulo
                ElseIf AsignadorVariables = "FAMILIA" Then
                    ArrayVar(VariableDiseño) = Familia
                ElseIf AsignadorVariables = "MARCA" Then
                    ArrayVar(VariableDiseño) = Marca
                ElseIf AsignadorVariables = "NOMBRE" Then
                    ArrayVar(VariableDiseño) = Nombre
                ElseIf AsignadorVariables = "DESCRIPCION" Then
                    ArrayVar(VariableDiseño) = Descripcion
                ElseIf AsignadorVariables = "REFFAB" Then
                    ArrayVar(VariableDiseño) = RefFab
                ElseIf AsignadorVariables = "CODPROPIO" Then
                    ArrayVar(VariableDiseño) = CodPropio
                ElseIf AsignadorVariables = "COSTESINIVA" Then
                    ArrayVar(VariableDiseño) = CosteSinIva
                ElseIf AsignadorVariables = "COSTEIVAINC" Then
                    ArrayVar(VariableDiseño) = CosteIvaInc
                ElseIf AsignadorVariables = "TIPOIVACOMPRA" Then
                    ArrayVar(VariableDiseño) = TipoIvaCompra
                ElseIf AsignadorVariables = "BENEFICIO(%)" Then
                    ArrayVar(VariableDiseño) = BeneficioPor
                ElseIf AsignadorVariables = "BENEFICIO" Then
                    ArrayVar(VariableDiseño) = Beneficio
                ElseIf AsignadorVariables = "PRECIOSINIVA" Then
                    ArrayVar(VariableDiseño) = PrecioSinIva
                ElseIf AsignadorVariables = "TIPOIVAVENTA" Then
                    ArrayVar(VariableDiseño) = TipoIvaVenta
                ElseIf AsignadorVariables = "PVP" Then
                    ArrayVar(VariableDiseño) = PVP
                ElseIf AsignadorVariables = "PVP1" Then
                    ArrayVar(VariableDiseño) = PVP1
                ElseIf AsignadorVariables = "PVP2" Then
                    ArrayVar(VariableDiseño) = PVP2
                ElseIf AsignadorVariables = "PVP3" Then
                    ArrayVar(VariableDiseño) = PVP3
                ElseIf AsignadorVariables = "GRUPOTALLAS" Then
                    ArrayVar(VariableDiseño) = GrupoTallas
                ElseIf AsignadorVariables = "NOMGRUPOTALLAS" Then
                    ArrayVar(VariableDiseño) = NomGrupoTallas
                ElseIf AsignadorVariables = "TALLA" Then
                    ArrayVar(VariableDiseño) = Talla
                ElseIf AsignadorVariables = "DESCTALLA" Then
                    ArrayVar(VariableDiseño) = DescTalla
                ElseIf AsignadorVariables = "CODBARRAS" Then
                    ArrayVar(VariableDiseño) = CodBarras
                End If
            End If
            ' As in ImprimirEtiquetaSinTallaColor, only placeholders whose V line has already been
            ' read are filled.
            For VariableDiseño = 0 To NumVar - 1
                line = Replace(line, "^V" & Format(VariableDiseño, "00"), ArrayVar(VariableDiseño))
            Next

            If line <> "" Then
                TextoImp = QuitarAcentos(line) & Chr(13)
                sendcommand(TextoImp)
            End If
        Loop Until sr.EndOfStream
        sr.Close()
        closeport()
    End Function

    ''' <summary>
    ''' Returns the 1-based start of the Posicion-th match of Caracter in Texto, or -1 if there is
    ''' none. Every start position is tested, so multi-character patterns can overlap. Example:
    ''' Texto V03,20,Marca, Caracter a comma, Posicion 2: matches are at 4 and 7, so it returns 7. A
    ''' Posicion of 0 or less never matches and gives -1.
    ''' </summary>
    Public Function BuscaCaracter(ByVal Texto As String, ByVal Caracter As String, Optional ByVal Posicion As Integer = 1) As Integer
        Dim NumPosicion As Integer = -1
        Dim ContadorPos As Integer = 1, ContadorNumPos As Integer
        Dim NumDigitos As Integer = Len(Texto)
        For ContadorPos = ContadorPos To NumDigitos
            If Mid(Texto, ContadorPos, Len(Caracter)) = Caracter Then
                ContadorNumPos = ContadorNumPos + 1
                If ContadorNumPos = Posicion Then
                    NumPosicion = ContadorPos
                    Exit For
                End If
            End If
        Next
        Return NumPosicion
    End Function

    ''' <summary>
    ''' Appends Num copies of a customer's code, name, address, town, province, country and phone to
    ''' BufferEtiq. The array keeps an empty last slot: each pass fills the last index and then
    ''' grows the array by one, so it must hold at least one element first. Example: with length 1,
    ''' index 0 is filled and the array becomes length 2. Num of 0 or less adds nothing.
    ''' </summary>
    Public Sub AñadirEtiq(ByVal Num As Integer, ByVal CodCliente As String, ByVal Direccion As String, ByVal Nombre As String, ByVal Poblacion As String, ByVal Provincia As String, ByVal Pais As String,
    ByVal Telefono As String, ByVal Movil As Double, ByVal EMail As Double, ByVal Fax As String, ByVal FechaCumpleaños As Double, ByVal Observaciones As Double, ByVal RutaEtiq As String, ByVal TipoEtiq As String)

        Dim NumEtiq As Integer
        For NumEtiq = 1 To Num
            BufferEtiq(BufferEtiq.GetLength(0) - 1).CodCliente = CodCliente
            BufferEtiq(BufferEtiq.GetLength(0) - 1).Nombre = Nombre
            BufferEtiq(BufferEtiq.GetLength(0) - 1).Direccion = Direccion
            BufferEtiq(BufferEtiq.GetLength(0) - 1).Poblacion = Poblacion
            BufferEtiq(BufferEtiq.GetLength(0) - 1).Provincia = Provincia
            BufferEtiq(BufferEtiq.GetLength(0) - 1).Pais = Pais
            BufferEtiq(BufferEtiq.GetLength(0) - 1).Telefono = Telefono

            ' Using the current length as the new upper bound adds exactly one empty slot and
            ' keeps the existing entries.
            ReDim Preserve BufferEtiq(BufferEtiq.GetLength(0))
        Next
    End Sub
End Module
