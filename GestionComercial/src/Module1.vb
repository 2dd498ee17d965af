' Shared helpers for the commercial management program, grouped around a startup path and a set of
' business queries. ConexionSQL and CargaConexionPrincipal build the global connection strings,
' ActualizarBD uses the resulting Conexion to compare the stored schema version with the running
' program and run embedded SQL scripts, and ComprobarLicencia ends by calling
' CargarVersionProducto. That call turns a hexadecimal product code into the module flags that
' ActualizarPermisosVersion then writes as Visible values in PermisosAplicacion. The other
' routines look up names and codes in the IVA, expense and retention tables, validate Spanish
' NIF/NIE/CIF numbers, write a fixed-width customer account file, sum a customer's open risk and
' fill the company header row for reports. ActualizarBD and ComprobarLicencia clear the public
' HiloActuBDActivo and HiloLicenciaActivo flags when they finish, so whatever waits on them must
' poll those flags.
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Imaging
Imports Controld
Imports System.Text
Imports CrystalDecisions.ReportSource
Imports System.Threading
Imports CrystalDecisions.Shared.Json
Imports itextsharp.text.pdf


Module Module1
    Public BDAplicacion As String = "GestionComercial"
    ''' <summary>
    ''' Registry path prefix. ComprobarLicencia reads the "VersionProducto" subkey under it from
    ''' HKEY_CURRENT_USER. ConexionSQL and CargaConexionPrincipal read the "SQL" subkey from
    ''' HKEY_LOCAL_MACHINE.
    ''' </summary>
    Public Const RutaRegistro As String = "SOFTWARE\\Quavoria Technology\\GestionComercial\\"
    ''' <summary>
    ''' Turns an IVA type name into its NIVA code. Single quotes in the name are doubled, so the
    ''' name stays inside one SQL string literal. An unknown name returns "", unlike the name
    ''' lookups below, which return "&lt;NINGUNO&gt;".
    ''' </summary>
    Public Function ExtraeCodigoIVA(ByVal Nombre As String) As String
        Dim Tabla As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Tables(0).Rows(0).Item("NIVA"), "", "dd/MM/yy")
        Else
            Return ""
        End If

    End Function
    ''' <summary>
    ''' Turns an expense type name into its Codigo from TiposGastos. Returns "" when no row has that
    ''' name. Only the first matching row is used if several share the name.
    ''' </summary>
    Public Function ExtraeCodigoGasto(ByVal Nombre As String) As String
        Dim Tabla As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM TiposGastos WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy")
        Else
            Return ""
        End If

    End Function
    ''' <summary>
    ''' Reverse of ExtraeCodigoGasto. Despite the parameter name, the value is matched against
    ''' Codigo. "&lt;NINGUNO&gt;" comes back when no row matches, so callers can show it directly in
    ''' a list.
    ''' </summary>
    Public Function ExtraeNombreGasto(ByVal Nombre As String) As String
        Dim Tabla As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM TiposGastos WHERE Codigo='" & Replace(Nombre, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            Return "<NINGUNO>"
        End If
    End Function
    ''' <summary>
    ''' Reverse of ExtraeCodigoIVA: matches the parameter against NIVA and returns the Nombre of the
    ''' first row, or "&lt;NINGUNO&gt;" when none matches.
    ''' </summary>
    Public Function ExtraeNombreIVA(ByVal Nombre As String) As String
        Dim Tabla As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM TiposIVA WHERE NIVA='" & Replace(Nombre, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            Return "<NINGUNO>"
        End If
    End Function
    ''' <summary>
    ''' Turns a retention type name into its NRetencion code from TiposRetencion. Returns "" for an
    ''' unknown name.
    ''' </summary>
    Public Function ExtraeCodigoRetencion(ByVal Nombre As String) As String
        Dim Tabla As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Tables(0).Rows(0).Item("NRetencion"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Reverse of ExtraeCodigoRetencion: looks up by NRetencion and returns the Nombre, or
    ''' "&lt;NINGUNO&gt;" when the code is not found.
    ''' </summary>
    Public Function ExtraeNombreRetencion(ByVal Nombre As String) As String
        Dim Tabla As DataSet = New DataSet
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE NRetencion='" & Replace(Nombre, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            Return "<NINGUNO>"
        End If
    End Function
    ''' <summary>
    ''' Picks the check by the first character: a digit means NIF, X, Y or Z (either case) means
    ''' NIE, and anything else, including an empty string, goes to the CIF check.
    ''' </summary>
    Public Function ComprobarDocumento(ByVal Texto As String) As Boolean
        If IsNumeric(Mid(Texto, 1, 1)) = True Then
            If ComprobarNIF(Texto) = False Then
                Return False
            Else
                Return True
            End If
        Else
            ' The X, Y or Z is replaced by 0, 1 or 2 so the number fits the NIF check. Example:
            ' "X1234567L" (9 characters) becomes "01234567L". For other lengths the letter is just
            ' dropped.
            If Mid(Texto, 1, 1) = "X" Or Mid(Texto, 1, 1) = "x" Or UCase(Mid(Texto, 1, 1)) = "Y" Or UCase(Mid(Texto, 1, 1)) = "Z" Then
                If Texto.Length = 9 Then
                    Texto = CStr(InStr("XYZ", UCase(Mid(Texto, 1, 1))) - 1) & Mid(Texto, 2, 9)
                Else
                    Texto = Mid(Texto, 2, 9)
                End If
                If ComprobarNIF(Texto) = False Then
                    Return False
                Else
                    Return True
                End If
            Else
                If ComprobarCIF(Texto) = False Then
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Writes one fixed-width line per checked ListView item to the file at Ruta, which is
    ''' overwritten. The text of each checked item is matched against Facturas.NFactura, so every
    ''' checked item must name an existing invoice for Rows(0) to exist. The customer data comes
    ''' from the joined Clientes row.
    ''' </summary>
    Public Function GenerarSubcuentas(ByVal TablaI As ListView, ByVal Ruta As String) As String
        'Esta función genera varias subcuentas, dependiendo del cliente de la factura
        Dim Tabla As New DataSet
        Dim SubcuentaC As String
        Dim Stream As IO.StreamWriter
        Dim NCliente As String
        Dim CodigoContable As String
        Dim Nombre As String
        Dim NIF As String
        Dim Poblacion As String
        Dim Direccion As String
        Dim provincia As String
        Dim CodPostal As String
        ' Encoding.ASCII writes any character outside ASCII, such as ñ or accented vowels in names
        ' and towns, as '?'. The second argument False replaces any existing file instead of
        ' appending to it.
        Stream = New IO.StreamWriter(Ruta, False, System.Text.Encoding.ASCII, 10000)
        ' The Finally block flushes and closes the writer even when a query or a missing row
        ' throws part-way. Lines already written stay in the file.
        Try
        For i = 0 To TablaI.Items.Count - 1
            If TablaI.Items(i).Checked = True Then
                NCliente = TablaI.Items(i).Text
                ' The province join needs both Poblaciones.NProvincia and Clientes.NProvincia to
                ' equal Provincias.Codigo. When they differ, Provincia comes back NULL while the
                ' town name is still filled.
                ConsultaSQL("SELECT Clientes.*,Poblaciones.Nombre As Poblacion, Provincias.Nombre As Provincia FROM Facturas  LEFT OUTER JOIN  Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN  Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo LEFT OUTER JOIN  Provincias ON Poblaciones.NProvincia = Provincias.Codigo AND Clientes.NProvincia = Provincias.Codigo WHERE Facturas.NFactura='" & Replace(NCliente, "'", "''") & "'", Tabla)
                ' NCliente is reused: before this line it holds the invoice number taken from the
                ' list item, and after it the customer number read from the joined row.
                NCliente = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("NCliente"), 0, "dd/MM/yy")
                CodigoContable = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CodContable"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                NIF = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("NIF"), "", "dd/MM/yy")
                Poblacion = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy")
                Direccion = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Direccion"), "", "dd/MM/yy")
                provincia = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("provincia"), "", "dd/MM/yy")
                CodPostal = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
                SubcuentaC = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("CodContableAdelantos"), "", "dd/MM/yy")
                ' Field widths are 12 account code, 40 name, 15 NIF, 35 address, 25 town, 20
                ' province and 5 postal code. That gives 152 characters, followed by the literal
                ' "F     FF " suffix. Left cuts the text fields to their width before RellenaCar2
                ' is given the same width. The account code and NIF are not cut with Left first.
                Stream.WriteLine(RellenaCar2(CodigoContable, 12, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Nombre, 40), 40, " ") & RellenaCar2(NIF, 15, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Direccion, 35), 35, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Poblacion, 25), 25, " ") & RellenaCar2(Microsoft.VisualBasic.Left(provincia, 20), 20, " ") & RellenaCar2(Microsoft.VisualBasic.Left(CodPostal, 5), 5, " ") & "F     FF ")
                ' A second line with the same layout is written only when the customer has a
                ' CodContableAdelantos account. The layout matches the first line except for the
                ' leading account code.
                If SubcuentaC <> "" Then
                    Stream.WriteLine(RellenaCar2(SubcuentaC, 12, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Nombre, 40), 40, " ") & RellenaCar2(NIF, 15, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Direccion, 35), 35, " ") & RellenaCar2(Microsoft.VisualBasic.Left(Poblacion, 25), 25, " ") & RellenaCar2(Microsoft.VisualBasic.Left(provincia, 20), 20, " ") & RellenaCar2(Microsoft.VisualBasic.Left(CodPostal, 5), 5, " ") & "F     FF ")
                End If
            End If
        Next
        Finally
        Stream.Flush()
        Stream.Close()
        End Try
    End Function
    ''' <summary>
    ''' The risk figure is the sum of three amounts for the customer. Example: 1000 uncollected in
    ''' due dates + 250 in uninvoiced delivery notes + 400 in undelivered orders = 1650.
    ''' </summary>
    Public Function ComprobarRiesgoMaximo(ByVal NCliente As String) As Double
        Dim Tabla As DataSet = New DataSet
        Dim SumaAlbaranes As Double
        Dim SumaPedidos As Double
        Dim SumaVtoPagados As Double
        ' Only due dates not marked Cobrado='1' count here. SUM over no matching rows still returns
        ' one row, whose value is NULL.
        ConsultaSQL("SELECT SUM(VencimientosFacturas.Total) AS Suma FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE Facturas.NCliente = '" & Replace(NCliente, "'", "''") & "' AND ISNULL(VencimientosFacturas.Cobrado,'0')<>'1'", Tabla)
        If Tabla.Tables(0).Rows.Count <> 0 Then
            SumaVtoPagados = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Suma"), 0, "dd/MM/yy")
        End If

        ' Delivery notes count here only while their NAlbaran does not appear in Facturas, meaning
        ' they are not yet invoiced.
        ConsultaSQL("SELECT SUM(Total) AS Suma FROM Albaranes  WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND (NAlbaran NOT IN (SELECT NAlbaran FROM Facturas))", Tabla)
        If Tabla.Tables(0).Rows.Count <> 0 Then
            SumaAlbaranes = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Suma"), 0, "dd/MM/yy")
        End If
        ' Orders count only while their NPedido does not appear in Albaranes, meaning no delivery
        ' note has been made from them yet.
        ConsultaSQL("SELECT SUM(Total) AS Suma FROM Pedidos  WHERE NCliente='" & Replace(NCliente, "'", "''") & "' AND (NPedido NOT IN (SELECT NPedido FROM Albaranes))", Tabla)
        If Tabla.Tables(0).Rows.Count <> 0 Then
            SumaPedidos = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Suma"), 0, "dd/MM/yy")
        End If
        Return SumaVtoPagados + SumaAlbaranes + SumaPedidos
    End Function
    ''' <summary>
    ''' One named permission with its on/off value. MatrizPermisos holds these as an array that is
    ''' not sized in this module.
    ''' </summary>
    Structure Permisos
        Dim Nombre As String
        Dim Valor As Boolean
    End Structure
    Public MatrizPermisos() As Permisos
    ''' <summary>
    ''' Packs the chosen edition and modules into a bit mask and returns it as hexadecimal text
    ''' padded to at least four digits. Example: multiempresa plus almacen gives 1 + 16 = 17, which
    ''' is hex "11", padded to "0011". CargarVersionProducto decodes the same bits. Bit 4 is not
    ''' used here, and bit 8192 is never set here although the decoder reads it as the EDI module.
    ''' </summary>
    Public Function GenerarCodigoVersionAplicacion(ByVal VersionRepresentantes As Boolean, ByVal VersionAutonomos As Boolean, ByVal VersionArticulosWeb As Boolean, ByVal ModMultiempresa As Boolean, ByVal ModTallaColor As Boolean, ByVal ModFabricacion As Boolean, ByVal ModAlmacen As Boolean, ByVal ModPDAAlmacen As Boolean, ByVal ModRepresentantes As Boolean, ByVal ModPDARepresentantes As Boolean, ByVal ModGestionTransportes As Boolean, ByVal ModEnlaceTPV As Boolean, ByVal ModEnlaceWebVenta As Boolean, ByVal ModIntrastat As Boolean, ByVal ModControlLotes As Boolean) As String
        Dim Binario As Integer = 0
        If ModMultiempresa = True Then Binario += 1
        If ModTallaColor = True Then Binario += 2
        ' VersionArticulosWeb adds the same 32 that ModPDAAlmacen adds below.
        ' CargarVersionProducto tells them apart by bit 16: 32 without almacen (16) means the
        ' articulos-web edition, while 48 ("0030") means almacen with PDA.
        If VersionArticulosWeb = True Then Binario += 32
        If ModFabricacion = True Then Binario += 8
        If ModAlmacen = True Then Binario += 16
        If ModPDAAlmacen = True Then Binario += 32
        If ModRepresentantes = True Then Binario += 64
        If ModPDARepresentantes = True Then Binario += 128
        If ModGestionTransportes = True Then Binario += 256
        If ModEnlaceTPV = True Then Binario += 512
        If ModEnlaceWebVenta = True Then Binario += 1024
        If ModIntrastat = True Then Binario += 2048
        If ModControlLotes = True Then Binario += 4096
        If VersionRepresentantes = True Then Binario += 16384
        If VersionAutonomos = True Then Binario += 32768
        Return Hex(Binario).PadLeft(4, "0")
    End Function

    ''' <summary>
    ''' Sets the global module flags from the hex code made by GenerarCodigoVersionAplicacion. If
    ''' the code is not valid hex, none of the module flags are touched. Later tests override
    ''' earlier ones. The representantes edition (16384) forces its fixed set, the autonomos edition
    ''' (32768) then forces another, and the articulos-web case is applied last. Example: "0051" =
    ''' 81 = 64 + 16 + 1, so multiempresa, almacen and representantes are on, with no PDA modules.
    ''' moduloSinTallaColor is True because bit 2 is off.
    ''' </summary>
    Public Sub CargarVersionProducto(ByVal VersionProducto As String, ByVal codigo3 As String)
        Dim Binario As Integer
        ' This only ever turns versionAlvario on. No path in this routine sets it back to False.
        If Mid(codigo3, 1, 1) = "9" Then versionAlvario = True
        If IsNumeric("&H" & VersionProducto) = True Then
            Binario = CInt("&H" & VersionProducto)
            If (Binario And 1) > 0 Then
                moduloMultiEmpresa = True
            Else
                moduloMultiEmpresa = False
            End If
            ' This bit is read inverted: when bit 2 is set, size/colour handling is on, so
            ' moduloSinTallaColor becomes False.
            If (Binario And 2) > 0 Then
                moduloSinTallaColor = False
            Else
                moduloSinTallaColor = True
            End If
            If (Binario And 8) > 0 Then
                moduloProduccion = True
            Else
                moduloProduccion = False
            End If
            ' PDA almacen counts only inside the almacen bit. Without bit 16 both flags are
            ' cleared and bit 32 is left for the articulos-web test at the end.
            If (Binario And 16) > 0 Then
                moduloAlmacen = True
                If (Binario And 32) > 0 Then
                    moduloPDAAlmacen = True
                Else
                    moduloPDAAlmacen = False
                End If
            Else
                moduloAlmacen = False
                moduloPDAAlmacen = False
            End If
            ' The PDA representantes bit (128) is read only when the representantes bit (64) is
            ' set. Otherwise both flags are cleared.
            If (Binario And 64) > 0 Then
                moduloRepresentantes = True
                If (Binario And 128) > 0 Then
                    moduloPDARepresentantes = True
                Else
                    moduloPDARepresentantes = False
                End If
            Else
                moduloRepresentantes = False
                moduloPDARepresentantes = False
            End If
            If (Binario And 256) > 0 Then
                moduloTransportistas = True
            Else
                moduloTransportistas = False
            End If
            If (Binario And 512) > 0 Then
                moduloTPV = True
            Else
                moduloTPV = False
            End If
            If (Binario And 1024) > 0 Then
                moduloWeb = True
            Else
                moduloWeb = False
            End If
            If (Binario And 2048) > 0 Then
                ModuloIntrastat = True
            Else
                ModuloIntrastat = False
            End If
            If (Binario And 4096) > 0 Then
                ModuloControlLotes = True
            Else
                ModuloControlLotes = False
            End If
            If (Binario And 8192) > 0 Then
                moduloEDI = True
            Else
                moduloEDI = False
            End If
            ' The representantes edition keeps only moduloRepresentantes on. It leaves Intrastat,
            ' lot control and EDI as decoded above. ModuloImportacion is only ever set to False in
            ' this routine.
            If (Binario And 16384) > 0 Then
                VersionRepresentantes = True
                moduloMultiEmpresa = False
                moduloSinTallaColor = False
                ModuloImportacion = False
                moduloProduccion = False
                moduloAlmacen = False
                moduloPDAAlmacen = False
                moduloRepresentantes = True
                moduloPDARepresentantes = False
                moduloTransportistas = False
                moduloTPV = False
                moduloWeb = False
            Else
                VersionRepresentantes = False
            End If
            ' The autonomos edition forces moduloSinTallaColor True and turns every other module
            ' off. Because it runs after the representantes block, a code with both edition bits
            ' ends with only the autonomos set.
            If (Binario And 32768) > 0 Then
                VersionAutonomos = True
                moduloMultiEmpresa = False
                moduloSinTallaColor = True
                ModuloImportacion = False
                moduloProduccion = False
                moduloAlmacen = False
                moduloPDAAlmacen = False
                moduloRepresentantes = False
                moduloPDARepresentantes = False
                moduloTransportistas = False
                moduloTPV = False
                moduloWeb = False
                ModuloIntrastat = False
                ModuloControlLotes = False
            Else
                VersionAutonomos = False
            End If
            ' Bit 32 without bit 16 is the articulos-web edition. It keeps only moduloWeb on, and
            ' because it runs last it overrides both edition blocks above.
            If (Binario And 32) > 0 And ((Binario And 16) = 0) Then
                VersionArticulosWeb = True
                moduloMultiEmpresa = False
                moduloSinTallaColor = False
                moduloProduccion = False
                moduloAlmacen = False
                moduloPDAAlmacen = False
                moduloRepresentantes = False
                moduloPDARepresentantes = False
                moduloTransportistas = False
                moduloTPV = False
                moduloWeb = True
                ModuloIntrastat = False
                ModuloControlLotes = False
            Else
                VersionArticulosWeb = False
            End If
        Else
            VersionProducto = "8000"
        End If
    End Sub
    ''' <summary>
    ''' Writes the current edition and module flags into PermisosAplicacion on the main database
    ''' through EjecutaSQLPrincipal, one UPDATE per Nombre. CargarVersionProducto must have run
    ''' first, because only the global flags are read here. Statements run in order, and a later
    ''' UPDATE for the same Nombre replaces an earlier one.
    ''' </summary>
    Public Sub ActualizarPermisosVersion()
        ' Autonomos block: '0' hides the screen when the autonomos edition is on. Several of these
        ' names (ALMACENES, PEDIDOS PROVEEDOR, TARIFAS DE PRECIOS, ROYALTIES ARTICULOS,
        ' LIQUIDACION COMISIONES) are written again in the representantes block below, and that
        ' later value is what stays stored.
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionAutonomos = False, "1", "0") & "' WHERE Nombre='ALMACENES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionAutonomos = False, "1", "0") & "' WHERE Nombre='PEDIDOS CLIENTE'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionAutonomos = False, "1", "0") & "' WHERE Nombre='PEDIDOS PROVEEDOR'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionAutonomos = False, "1", "0") & "' WHERE Nombre='TARIFAS DE PRECIOS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionAutonomos = False, "1", "0") & "' WHERE Nombre='ROYALTIES ARTICULOS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionAutonomos = False, "1", "0") & "' WHERE Nombre='LIQUIDACION COMISIONES'")

        'Modo Representantes
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='OPERARIOS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='PROVEEDORES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='CONTROL DE STOCK'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='PRESUPUESTOS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='ALMACENES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='PEDIDOS PROVEEDOR'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='ALBARANES CLIENTES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='ALBARANES PROVEEDORES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='FACTURAS CLIENTES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='FACTURAS PROVEEDORES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='CONTABILIDAD'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='CONFIGURACION APLICACION'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='ESTADÍSTICAS'")

        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='TARIFAS DE PRECIOS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='TERMINAL TÁCTIL ALMACEN'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='PREPARACION PEDIDOS CLIENTES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='CONFIGURACION ARTICULOS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='CONFIGURACION CONTABILIDAD'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='CONFIGURACION EMPRESA'")

        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='PREPARACION PEDIDOS CLIENTES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='ROYALTIES ARTICULOS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='LIQUIDACION COMISIONES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(VersionRepresentantes = False, "1", "0") & "' WHERE Nombre='COMPOSICION ARTICULOS'")


        ' The articulos-web edition first hides every permission row, then shows only backup,
        ' suppliers, articles, price lists and web article setup. The module UPDATEs that follow
        ' still run, so a module row can be shown again afterwards.
        If VersionArticulosWeb = True Then
            EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='0'")
            EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='1' WHERE Nombre='COPIA SEGURIDAD'")
            EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='1' WHERE Nombre='PROVEEDORES'")
            EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='1' WHERE Nombre='ARTICULOS'")
            EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='0' WHERE Nombre='CONFIGURACION ARTICULOS'")
            EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='1' WHERE Nombre='TARIFAS DE PRECIOS'")
            EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='1' WHERE Nombre='ARTICULOS WEB CONFIGURACION DE ARTICULOS'")
        End If

        'Modulos
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloMultiEmpresa = True, "1", "0") & "' WHERE Nombre='MODULO MULTIEMPRESA'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(ModuloImportacion = True, "1", "0") & "' WHERE Nombre='MODULO IMPORTACION'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloProduccion = True, "1", "0") & "' WHERE Nombre='MODULO PRODUCCION'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloAlmacen = True And moduloPDAAlmacen = True, "1", "0") & "' WHERE Nombre='MODULO PDA ALMACEN'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloAlmacen = True, "1", "0") & "' WHERE Nombre='PREPARACION PEDIDOS CLIENTES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloAlmacen = True, "1", "0") & "' WHERE Nombre='TERMINAL TÁCTIL ALMACEN'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloRepresentantes = True, "1", "0") & "' WHERE Nombre='MODULO REPRESENTANTES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloRepresentantes = True And moduloPDARepresentantes = True, "1", "0") & "' WHERE Nombre='MODULO PDA REPRESENTANTES'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloTransportistas = True, "1", "0") & "' WHERE Nombre='MODULO TRANSPORTISTAS'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloTPV = True, "1", "0") & "' WHERE Nombre='MODULO TPV'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(moduloWeb = True, "1", "0") & "' WHERE Nombre='MODULO WEB'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(ModuloIntrastat = True, "1", "0") & "' WHERE Nombre='MODULO INTRASTAT'")
        EjecutaSQLPrincipal("UPDATE PermisosAplicacion SET Visible='" & IIf(ModuloControlLotes = True, "1", "0") & "' WHERE Nombre='MODULO CONTROL LOTES'")
    End Sub
    ''' <summary>
    ''' Adds exactly one row to datos.Cabecera on every path. With SinCabecera, or when DatosEmpresa
    ''' is empty, the row has ImagenEnBlanco and empty texts. Otherwise the row holds the first
    ''' DatosEmpresa row. The logo is resized by AdaptarImagenImpresion to AnchoImagen by AltoImagen
    ''' (2500 by 420 by default) after it is rotated or flipped.
    ''' </summary>
    Public Sub CargarDatosEmpresa(ByRef datos As DataSetImp, Optional ByVal SinCabecera As Boolean = False, Optional ByVal RotarVoltearImagen As System.Drawing.RotateFlipType = System.Drawing.RotateFlipType.RotateNoneFlipNone, Optional ByVal AnchoImagen As Integer = 2500, Optional ByVal AltoImagen As Integer = 420)
        'Parametros del informe. Es necesario rellenar el dataset con cada uno de los valores: 
        Dim ImagenLogo As Image
        Dim tabla As New DataTable
        'Para cargar la imagen: 
        Dim bytImage As Byte()
        Dim largo As Integer
        Dim Logoblanco As Byte()
        Dim ms As MemoryStream

        If SinCabecera = True Then
            datos.Cabecera.AddCabeceraRow(ImagenEnBlanco, "", "", "", "", "", False, "", "", "", "", "")
        Else
            ConsultaSQL("Select * from DatosEmpresa", tabla, -1)
            If tabla.Rows.Count > 0 Then
                bytImage = Nothing
                ' A NULL logo gives the same text fields with ImagenEnBlanco, so the report always
                ' receives an image.
                If IsDBNull(tabla.Rows(0).Item("logo")) = False Then
                    bytImage = CType(tabla.Rows(0).Item("logo"), Byte())
                    largo = 0
                    largo = bytImage.GetUpperBound(0)
                    ms = New MemoryStream(bytImage)
                    ms.Position = 0
                    ReDim Logoblanco(CInt(ms.Length - 1))
                    ms.Read(Logoblanco, 0, CInt(ms.Length))
                    ' The stream is rewound after the byte copy because Read leaves the position
                    ' at the end, and Image.FromStream must start at the first byte.
                    ms.Position = 0
                    ImagenLogo = Image.FromStream(ms)
                    ImagenLogo.RotateFlip(RotarVoltearImagen)
                    ' NombreComercialCliente is read with False as its second argument, unlike the
                    ' other fields, which get "". It fills the seventh column, which is also False
                    ' in the blank rows.
                    datos.Cabecera.AddCabeceraRow(AdaptarImagenImpresion(ImagenLogo, AnchoImagen, AltoImagen), IIf(IsDBNull(tabla.Rows(0).Item("texto")), "", tabla.Rows(0).Item("texto")), IIf(IsDBNull(tabla.Rows(0).Item("PieFactura")), "", tabla.Rows(0).Item("PieFactura")), ExtraeCampo(tabla.Rows(0).Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Cif"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Telefono"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("NombreComercialCliente"), False, "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Direccion"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("CPostal"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Poblacion"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Provincia"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Pais"), "", "dd/MM/yy"))
                Else
                    datos.Cabecera.AddCabeceraRow(ImagenEnBlanco, IIf(IsDBNull(tabla.Rows(0).Item("texto")), "", tabla.Rows(0).Item("texto")), IIf(IsDBNull(tabla.Rows(0).Item("PieFactura")), "", tabla.Rows(0).Item("PieFactura")), ExtraeCampo(tabla.Rows(0).Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Cif"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Telefono"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("NombreComercialCliente"), False, "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Direccion"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("CPostal"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Poblacion"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Provincia"), "", "dd/MM/yy"), ExtraeCampo(tabla.Rows(0).Item("Pais"), "", "dd/MM/yy"))
                End If
            Else
                datos.Cabecera.AddCabeceraRow(ImagenEnBlanco, "", "", "", "", "", False, "", "", "", "", "")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Needs at least one ImpresoraEtiquetas row in the local data. The label-file check and the
    ''' port check both use Or, so both are always evaluated, and either failure shows the same
    ''' warning and returns False.
    ''' </summary>
    Public Function ComprobarConfigImpresoraEtiquetas() As Boolean
        Dim DatosLocales As New clsDatosLocales
        Dim ImpresoraEtiquetas As dsDatosLocales.ImpresoraEtiquetasRow = DatosLocales.DatosLocales.ImpresoraEtiquetas(0)
        If File.Exists(ImpresoraEtiquetas.RutaEtiquetasEnvio) = False Or ImpresoraEtiquetas.Puerto = "" Then
            MsgBox("No se ha configurado correctamente el puerto de la impresora o la ruta de las etiquetas", MsgBoxStyle.Exclamation)
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Handler for a ContextMenuStrip ItemClicked event on a menu opened over a DataGridView. It
    ''' finds the column whose HeaderText equals the clicked item's text, then flips that column's
    ''' Visible and the item's check mark together, so the check always shows whether the column is
    ''' visible.
    ''' </summary>
    Public Sub MostrarOcultarColumna(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim MiMenu As ContextMenuStrip
        Dim MiGrid As DataGridView
        MiMenu = CType(sender, ContextMenuStrip)
        MiGrid = CType(MiMenu.SourceControl, DataGridView)

        For Each Col As DataGridViewColumn In MiGrid.Columns
            Dim miItem As ToolStripMenuItem
            ' The clicked item is assigned to a ToolStripMenuItem, so a separator or other item
            ' type in the same menu would fail this conversion.
            miItem = e.ClickedItem
            If miItem.Text = Col.HeaderText Then
                If miItem.Checked = True Then
                    Col.Visible = False
                    miItem.Checked = False
                Else
                    Col.Visible = True
                    miItem.Checked = True
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Serial reader settings kept as text, including DatosLeidos for the data read.
    ''' strTerminalProduccion holds its own copy of this structure as a field.
    ''' </summary>
    Public LectorPuertoSerie As strLectorPuertoSerie
    Structure strLectorPuertoSerie
        Dim Puerto As String
        Dim Velocidad As String
        Dim BitsDatos As String
        Dim Paridad As String
        Dim Parada As String
        Dim Nodo As String
        Dim DatosLeidos As String
    End Structure
    ''' <summary>
    ''' Cleared at the end of ActualizarBD, whatever path it took, so a caller running it on
    ''' HiloActuBD can wait for False.
    ''' </summary>
    Public HiloActuBDActivo As Boolean
    ''' <summary>
    ''' Cleared at the end of ComprobarLicencia, after the version flags have been loaded.
    ''' </summary>
    Public HiloLicenciaActivo As Boolean
    Public HiloActuBD As Thread
    Public HiloLicencia As Thread
    ''' <summary>
    ''' Brings the schema up to the running program version. It uses the global Conexion, so
    ''' ConexionSQL must have run. If the stored version is newer than the program, it shows a
    ''' message and ends the process. If the versions are equal, nothing runs. In every other case,
    ''' including no ActualizacionBD row, an empty version or a SqlException reading it, the
    ''' embedded scripts run.
    ''' </summary>
    Public Sub ActualizarBD()
        Dim Tabla As New DataSet
        Dim VersionBD As String
        Dim AplicacionActualizada As Boolean = True
        Dim TablaVersion As DataTable
        Dim adVersion As SqlClient.SqlDataAdapter
        Dim esquema As Boolean = False
        Dim AplicacionDesactualizada As Boolean = False

        ' Any error reading ConfiguracionGeneral, such as the table not existing yet, leaves
        ' AplicacionActualizada True so the update goes ahead. Only a stored true
        ' ImpedirActualizacionBD stops it.
        Try
            'Comprueba si el sistema de actualización de BD se puede ejecutar
            TablaVersion = New DataTable
            adVersion = New SqlClient.SqlDataAdapter("SELECT * FROM ConfiguracionGeneral", Conexion)
            adVersion.Fill(TablaVersion)
            adVersion.Dispose()
            If TablaVersion.Rows.Count > 0 Then
                AplicacionActualizada = Not ExtraeCampo(TablaVersion.Rows(0).Item("ImpedirActualizacionBD"), False, "dd/MM/yy")
            End If
        Catch ex As Exception
            AplicacionActualizada = True
        End Try

        If AplicacionActualizada = True Then
            Try
                Dim ad As SqlClient.SqlDataAdapter
                ad = New SqlClient.SqlDataAdapter("SELECT Version FROM ActualizacionBD", Conexion)
                ad.Fill(Tabla)
                ad.Dispose()
                If Tabla.Tables(0).Rows.Count > 0 Then
                    VersionBD = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Version"), "", "dd/MM/yy")
                    If VersionBD <> "" Then
                        If VersionBD <> Application.ProductVersion Then
                            'Se comprueba si la aplicación está actualizada
                            Dim VecAplicacion() As String = Application.ProductVersion.Split(".")
                            Dim VecBD() As String = VersionBD.Split(".")
                            If CInt(VecAplicacion(0)) = CInt(VecBD(0)) Then
                                If CInt(VecAplicacion(1)) = CInt(VecBD(1)) Then
                                    If CInt(VecAplicacion(2)) = CInt(VecBD(2)) Then
                                        If CInt(VecAplicacion(3)) < CInt(VecBD(3)) Then
                                            AplicacionDesactualizada = True
                                        End If
                                    Else
                                        If CInt(VecAplicacion(2)) < CInt(VecBD(2)) Then
                                            AplicacionDesactualizada = True
                                        End If
                                    End If
                                Else
                                    If CInt(VecAplicacion(1)) < CInt(VecBD(1)) Then
                                        AplicacionDesactualizada = True
                                    End If
                                End If
                            Else
                                If CInt(VecAplicacion(0)) < CInt(VecBD(0)) Then
                                    AplicacionDesactualizada = True
                                End If
                            End If
                            If AplicacionDesactualizada = True Then
                                MsgBox("Atención: No se puede ejecutar la aplicación porque no se encuentra actualizada", MsgBoxStyle.Information)
                                End
                            End If
                        Else
                            esquema = True
                        End If
                    End If
                End If
            Catch ex As SqlClient.SqlException
                esquema = False
            End Try

            If esquema = False Then
                Dim Producto As String = ""

                Dim tlbSQL As String()

                ' Each piece of ActuBD.sql runs on its own connection with a 180-second timeout. A
                ' non-empty return from EjecutaSQL stops the loop and skips both the postal code
                ' load and the version stamp. The version therefore stays old and the scripts run
                ' again at the next start.
                tlbSQL = GetTableGenerationSQL()

                Dim MyConnection As SqlClient.SqlConnection

                Dim SQL As String
                Dim nw As Integer

                Dim TablaCodigos As DataTable
                Try
                    MyConnection = New SqlClient.SqlConnection(CadenaConexion)
                    For nw = 0 To tlbSQL.Length - 1
                        SQL = tlbSQL(nw)
                        If SQL <> "" Then
                            Producto = EjecutaSQL(SQL, MyConnection, True, True, 180)
                        End If
                        If Producto <> "" Then
                            Exit For
                        End If
                        ' DoEvents lets the window process messages between statements of a long
                        ' script.
                        Application.DoEvents()
                    Next
                    If Producto = "" Then
                        'Generación de la tabla de códigos postales
                        TablaCodigos = New DataTable
                        ConsultaSQL("select Codigo from Poblaciones", TablaCodigos, -1)
                        ' The postal code script is only loaded into an empty Poblaciones table,
                        ' so existing town data is never reloaded. Each line of that script is one
                        ' statement with a 30-second timeout.
                        If TablaCodigos.Rows.Count <= 0 Then
                            tlbSQL = GetTableGenerationSQLPoblaciones()
                            For nw = 0 To tlbSQL.Length - 1
                                SQL = tlbSQL(nw)
                                If SQL <> "" Then
                                    Producto = EjecutaSQL(SQL, MyConnection, True, True, 30)
                                End If
                                If Producto <> "" Then
                                    Exit For
                                End If
                                Application.DoEvents()
                            Next
                        End If

                    End If
                    ' The version is recorded only after every script piece returned "". Deleting
                    ' first leaves ActualizacionBD with a single row, which is the one row the
                    ' version check reads.
                    If Producto = "" Then
                        EjecutaSQL("DELETE FROM ActualizacionBD")
                        EjecutaSQL("INSERT INTO ActualizacionBD (Version,Fecha) VALUES('" & Application.ProductVersion & "','" & Format(Now, "dd/MM/yy HH:mm:ss") & "')")
                    End If
                Catch ex As SqlClient.SqlException
                    ' The message shows the SQL text that was last assigned, so the user can see
                    ' which statement failed.
                    MsgBox("Hubo un error actualizando la base de datos, sucedió el siguiente error:" & Chr(13) & Chr(10) & _
                        SQL & Chr(13) & Chr(10) & "Revise que el fichero de actualización y la base de datos sean correctos", MsgBoxStyle.Critical)
                    GoTo salir
                End Try
            End If
        End If
' Both the error path and the normal path reach this label, so the running flag is always cleared
' unless End was called.
salir:
        HiloActuBDActivo = False

    End Sub
    Public TerminalProduccion As strTerminalProduccion
    ''' <summary>
    ''' Settings for one production terminal: serial reader, the devices and machines it talks to,
    ''' which machines and processes it shows, automatic lock and exit timers in seconds, and
    ''' printer names for unit and packaging labels.
    ''' </summary>
    Structure strTerminalProduccion
        Dim NTerminal As Int32
        Dim ApagarEquipo As Boolean
        Dim PantallaCompleta As Boolean
        Dim ActivarLector As Boolean
        Dim LectorPuertoSerie As strLectorPuertoSerie
        Dim ControlarMaquinas As Boolean
        Dim Dispositivos() As strDispositivos
        Dim Maquinas() As clsMaquina
        Dim VisualizacionMaquinas() As strVisualizacionMaquinas
        Dim VisualizacionProcesos() As strVisualizacionProcesos
        Dim BloqueoAutomaticoProceso As Boolean
        Dim SegundosBloqueoProceso As Integer
        Dim SalidaAutomaticaProceso As Boolean
        Dim SegundosSalidaProceso As Integer
        Dim EtiquetadoraUnidades As String
        Dim EtiquetadoraEnvasado1 As String
        Dim EtiquetadoraEnvasado2 As String
        Dim EtiquetadoraEnvasado3 As String
        Dim ImpresoraGeneral As String
        Dim SeleccionCantidadConsumirMP As Boolean
        Dim EspecificarProcesosVisualizar As Boolean

    End Structure

    Public BasculaProduccion As clsBasculaProduccion
    Structure strVisualizacionMaquinas
        Dim NMaquina As String
    End Structure
    Structure strVisualizacionProcesos
        Dim NProceso As String
    End Structure
    Public ProgresoActualizacionTerminalesMoviles As String
    Public ProgresoActualizacionEnvioCorreoPedido As String
    Public ProgresoActualizacionEnvioCorreoAlbaran As String
    Public TipoActualizacionPDAS As Integer
    Public MostrarMensajeAvisoActualizacionPDAS As Integer
    ''' <summary>
    ''' Finds the product code and checks the licence. The local copy is used when it is not empty.
    ''' Otherwise the code is read from the HKEY_CURRENT_USER registry and saved locally with
    ''' Codigo3 "0000". A failed licence check opens the activation dialog, whose VersProd replaces
    ''' the code. The resulting code then sets the module flags through CargarVersionProducto.
    ''' </summary>
    Public Sub ComprobarLicencia()
        Dim DatosLocales As New clsDatosLocales
        ' The local data must contain at least one VersionProducto row, or this index fails before
        ' any other step.
        Dim VersionProducto As dsDatosLocales.VersionProductoRow = DatosLocales.DatosLocales.VersionProducto(0)

        If VersionProducto.VersionProducto = "" Then
            Dim RegKey As Microsoft.Win32.RegistryKey
            Try
                RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RutaRegistro & "VersionProducto", True)
                If Not RegKey Is Nothing Then
                    GestionComercial.VersionProducto = RegKey.GetValue("VersionProducto", "")
                    GestionComercial.Codigo3Producto = "0000"
                    RegKey.Close()
                    DatosLocales.DatosLocales.VersionProducto.Rows.Clear()
                    DatosLocales.DatosLocales.VersionProducto.AddVersionProductoRow(GestionComercial.VersionProducto, GestionComercial.Codigo3Producto)
                    DatosLocales.Guardar()
                End If
            Catch ex As Exception
            End Try
        Else
            GestionComercial.VersionProducto = VersionProducto.VersionProducto
            ' Older local rows may have no Codigo3. "0000" is used then, which does not start with
            ' "9" and so does not turn on versionAlvario.
            If VersionProducto.IsCodigo3Null = False Then
                GestionComercial.Codigo3Producto = VersionProducto.Codigo3
            Else
                GestionComercial.Codigo3Producto = "0000"
            End If
        End If

        Try
            'Comprobación de licencia
            Dim objOffice As Office
            Dim Activacion As dlgActivacionyDemo
            objOffice = New Office
            If objOffice.BusAcPro(GestionComercial.VersionProducto) = False Then
                Activacion = New dlgActivacionyDemo("")
                Activacion.ShowDialog()
                GestionComercial.VersionProducto = Activacion.VersProd
            End If
        Catch ex As Exception
            End
        End Try
        Module1.CargarVersionProducto(GestionComercial.VersionProducto, GestionComercial.Codigo3Producto)
        HiloLicenciaActivo = False
    End Sub
    ''' <summary>
    ''' Reads the embedded resource ActuBD.sql, named after the assembly. Every "GO" followed by CR
    ''' LF becomes a batch break, and the text is then split on ';'. A script statement therefore
    ''' ends at a GO line or at a semicolon. Empty pieces come back too, and ActualizarBD skips
    ''' them.
    ''' </summary>
    Public Function GetTableGenerationSQL() As String()
        Dim Arr As String
        Dim AssemblyVar As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        Arr = LoadManifestResource(AssemblyVar.GetName.Name & ".ActuBD.sql")
        Arr = Arr.Replace("GO" & Chr(13) & Chr(10), ";")
        Return Arr.Split(";")
    End Function
    ''' <summary>
    ''' Turns every CR LF of ActuBDPoblaciones.sql into ';' before splitting, so each line of that
    ''' script runs as a separate statement.
    ''' </summary>
    Public Function GetTableGenerationSQLPoblaciones() As String()
        Dim Arr As String
        Dim AssemblyVar As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        Arr = LoadManifestResource(AssemblyVar.GetName.Name & ".ActuBDPoblaciones.sql")
        Arr = Arr.Replace(Chr(13) & Chr(10), ";")
        Return Arr.Split(";")
    End Function

    ''' <summary>
    ''' The name must match an embedded resource exactly, assembly name included. When no resource
    ''' has that name, GetManifestResourceStream returns Nothing and the StreamReader constructor
    ''' throws. The return type is not declared, so the text comes back as Object.
    ''' </summary>
    Public Function LoadManifestResource(ByVal name As String)
        Dim AssemblyVar As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        Dim stream As IO.Stream = AssemblyVar.GetManifestResourceStream(name)
        Dim reader As New IO.StreamReader(stream)
        Dim sValue = reader.ReadToEnd
        reader.Close()
        Return sValue 'Note: this method does not convert newline characters, you may want to do this manually
    End Function

    ''' <summary>
    ''' Builds the global connection strings for the company database and tests them by opening and
    ''' closing Conexion. Company "00" uses the base name as is. Any other code is appended, so base
    ''' "Gestion" with company "03" opens "Gestion03". A failure for another company falls back to
    ''' "00" and tries again. A failure for "00" opens the SQL setup dialog.
    ''' </summary>
    Public Sub ConexionSQL()
        Dim CadenaCon As String
        Dim DatosLocales As New clsDatosLocales
        ' The local data must hold at least one ConexionSQL row.
        Dim DatosConexion As dsDatosLocales.ConexionSQLRow = DatosLocales.DatosLocales.ConexionSQL(0)

        ' Registry values are read only while the server is still the default name. The values
        ' read are saved to the local data, so the next start uses them without reading the
        ' registry.
        If DatosConexion.Servidor = "(local)\QUAVORIA" Then
            ' HKLM is opened read-only. If it cannot be read, the exception is swallowed and the
            ' local values are kept.
            Try
                Dim RegKey As Microsoft.Win32.RegistryKey
                'Abre la clave del registro de Windows. Lo busca en LOCAL_MACHINE
                RegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RutaRegistro & "SQL", False)
                If Not RegKey Is Nothing Then
                    DatosConexion.Servidor = RegKey.GetValue("Servidor", "(local)\QUAVORIA")
                    DatosConexion.Base = RegKey.GetValue("Base", BaseDatosApli)
                    DatosConexion.Usuario = RegKey.GetValue("Usuario", "sa")
                    DatosConexion.Contraseña = RegKey.GetValue("Contraseña", "<contraseña>")
                    DatosLocales.Guardar()
                    RegKey.Close()
                End If
            Catch ex As Exception
            End Try
        End If
        BaseDatosApli = DatosConexion.Base

        'Deja preparada una cadena de conexión global para las consultas a SQL
        Dim Database As String
        If Empresa = "00" Then
            Database = BaseDatosApli
        Else
            Database = BaseDatosApli & Empresa
        End If

        ' Every value passes through ValorCadenaConexion before it goes into the string. The same
        ' text is stored in both CadenaConexion and CadenaConex.
        CadenaCon = "workstation id=" & ValorCadenaConexion(DatosConexion.Servidor) & ";packet size=4096;data source=" & _
            ValorCadenaConexion(DatosConexion.Servidor) & ";user id=" & ValorCadenaConexion(DatosConexion.Usuario) & ";pwd=" & ValorCadenaConexion(DatosConexion.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(Database) & ";"
        CadenaConexion = CadenaCon
        CadenaConex = CadenaCon
        Dim hayerror As Boolean = False
        Dim Mensaje As String = ""
        Try
            Conexion = New SqlClient.SqlConnection(CadenaCon)
            Conexion.Open()
            Conexion.Close()
        Catch ex As Exception
            hayerror = True
            Mensaje = ex.Message()
        Finally
            If Not Conexion Is Nothing Then
                Conexion.Close()
            End If

        End Try

        ' The recursive call runs with Empresa already "00", so it recurses at most once and
        ' reaches either success or the dialog.
        If hayerror = True And Empresa <> "00" Then
            Empresa = "00"
            ConexionSQL()
        ElseIf hayerror = True And Empresa = "00" Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & Chr(13) & Chr(10) & Mensaje & Chr(13) & Chr(10) & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", vbCritical)
            Dim dlgConfig As New dlgConfigSQL
            dlgConfig.InicioAplicacion = True
            dlgConfig.txtServidor.Text = DatosConexion.Servidor
            dlgConfig.txtBaseDatos.Text = DatosConexion.Base
            dlgConfig.txtUsuario.Text = DatosConexion.Usuario
            dlgConfig.txtContraseña.Text = DatosConexion.Contraseña
            dlgConfig.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Same steps as ConexionSQL but for the main database. The base name is used without any
    ''' company code, the result goes to conexionPrincipal, and the connection string is not stored
    ''' globally. ActualizarPermisosVersion writes through EjecutaSQLPrincipal to this main
    ''' database.
    ''' </summary>
    Public Sub CargaConexionPrincipal()
        Dim DatosLocales As New clsDatosLocales
        Dim ConexionSQL As dsDatosLocales.ConexionSQLRow = DatosLocales.DatosLocales.ConexionSQL(0)

        If ConexionSQL.Servidor = "(local)\QUAVORIA" Then
            Try
                Dim RegKey As Microsoft.Win32.RegistryKey
                'Abre la clave del registro de Windows. Lo busca en LOCAL_MACHINE
                RegKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RutaRegistro & "SQL", False)
                If Not RegKey Is Nothing Then
                    ConexionSQL.Servidor = RegKey.GetValue("Servidor", "(local)\QUAVORIA")
                    ConexionSQL.Base = RegKey.GetValue("Base", BaseDatosApli)
                    ConexionSQL.Usuario = RegKey.GetValue("Usuario", "sa")
                    ConexionSQL.Contraseña = RegKey.GetValue("Contraseña", "<contraseña>")
                    DatosLocales.Guardar()
                    RegKey.Close()
                End If
            Catch ex As Exception
            End Try
        End If
        BaseDatosApli = ConexionSQL.Base

        'Deja preparada una cadena de conexión global para las consultas a SQL
        Dim CadenaCon As String
        ' The string is built only in this local variable, and only conexionPrincipal keeps it.
        CadenaCon = "workstation id=" & ValorCadenaConexion(ConexionSQL.Servidor) & ";packet size=4096;data source=" & _
            ValorCadenaConexion(ConexionSQL.Servidor) & ";user id=" & ValorCadenaConexion(ConexionSQL.Usuario) & ";pwd=" & ValorCadenaConexion(ConexionSQL.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(ConexionSQL.Base) & ";"

        Dim hayerror As Boolean = False
        Dim Mensaje As String = ""
        Try
            conexionPrincipal = New SqlClient.SqlConnection(CadenaCon)
            conexionPrincipal.Open()
            conexionPrincipal.Close()
        Catch ex As Exception
            hayerror = True
            Mensaje = ex.Message()
        Finally
            If Not conexionPrincipal Is Nothing Then
                conexionPrincipal.Close()
            End If
        End Try

        If hayerror = True Then
            MsgBox("No se ha podido acceder a la base de datos principal, sucedió el siguiente error:" & Chr(13) & Chr(10) & Mensaje & Chr(13) & Chr(10) & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", vbCritical)
            Dim dlgConfig As New dlgConfigSQL
            ' principal tells the setup dialog that the settings belong to the main database
            ' rather than the company database.
            dlgConfig.principal = True
            dlgConfig.InicioAplicacion = True
            dlgConfig.txtServidor.Text = ConexionSQL.Servidor
            dlgConfig.txtBaseDatos.Text = ConexionSQL.Base
            dlgConfig.txtUsuario.Text = ConexionSQL.Usuario
            dlgConfig.txtContraseña.Text = ConexionSQL.Contraseña
            dlgConfig.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Copies the company code from the first row of the local data into GestionComercial.Empresa.
    ''' The local data must hold at least one Empresa row.
    ''' </summary>
    Public Sub ComprobarEmpresa()
        Dim DatosLocales As New clsDatosLocales
        Dim Empresa As dsDatosLocales.EmpresaRow = DatosLocales.DatosLocales.Empresa(0)

        GestionComercial.Empresa = Empresa.Empresa
    End Sub
    ''' <summary>
    ''' One networked device: its IP and port, the thread that serves it and the object that handles
    ''' the communication.
    ''' </summary>
    Structure strDispositivos
        Dim IP As String
        Dim Puerto As Integer
        Dim Hilo As Thread
        Dim Proceso As clsComunicacionDispositivo
    End Structure
    Public OperarioActual As String
    Public NRepresentanteActual As String
    Public NOperarioActual As String
    Public ValoracionPresupuestoNeto As Boolean
    Public PermisoActualizarPrecios As Boolean
    Public PermisoAgregarArticulosLorbera As Boolean
    Public ValoracionAlbaranNeto As Boolean

End Module
