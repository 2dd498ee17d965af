Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports GestionComercial

' Labels: ImpresionEtiquetas sends a label template, its variables filled, to the label printer through the
' printer's driver (Ezttnt.dll; here its stand-in libEzttnt.so, which reaches 127.0.0.1 port 9100 + the port number of
' the PuertoImpresora setting: COM3 is 3). A listener on that port stands for the printer and keeps what arrives.
Public Class EtiquetasTests

    ''' <summary>
    ''' Looks up the module type by its full name; passing True makes GetType throw at once if the
    ''' name is not found, rather than returning Nothing. GetMethod then finds the public member by
    ''' name, and Invoke with Nothing as the target calls it as a shared member. The ParamArray
    ''' reaches the method as its positional arguments. The result comes back as Object, which is
    ''' why the callers wrap it in CBool.
    ''' </summary>
    Private Shared Function Invocar(ByVal Nombre As String, ByVal ParamArray Argumentos() As Object) As Object
        ' ImpresionEtiquetas is a module of the program (Friend): called as the program's windows call it.
        Dim Modulo = GetType(clsAplicacion).Assembly.GetType("GestionComercial.ImpresionEtiquetas", True)
        Return Modulo.GetMethod(Nombre).Invoke(Nothing, Argumentos)
    End Function

    <Fact>
    Public Sub UnaEtiquetaLlegaALaImpresoraConSusVariables()
        ' Each test starts from the prepared test database, so rows left by an earlier test do not
        ' change which printer port is read.
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM PuertoImpresora")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO PuertoImpresora (Puerto) VALUES ('COM3')"))
        ' A fresh GUID in the name keeps two runs from writing to the same template file in the
        ' temp folder.
        Dim Plantilla = Path.Combine(Path.GetTempPath(), "etiqueta_" & Guid.NewGuid().ToString("N") & ".prn")
        ' Each V line names a variable slot; the A and B lines refer to a slot as ^Vnn. Traced
        ' through the asserts below: V03 (NOMBRE) takes the fourth argument, V01 (PVP) the ninth,
        ' and V02 (CODBARRAS) the twelfth.
        File.WriteAllLines(Plantilla, {"N", "V00,15,CODARTICULO", "V01,10,PVP", "V02,13,CODBARRAS", "V03,20,NOMBRE",
                                       "A20,10,0,3,1,1,N,""^V03""", "A20,40,0,3,1,1,N,""^V01""", "B20,70,0,E30,2,4,60,B,""^V02""", "P1"})

        ' The listener has to be started before the print call, or the driver's connection to port
        ' 9103 would find nothing listening.
        Dim Impresora As New TcpListener(IPAddress.Loopback, 9103)
        Impresora.Start()
        ' AcceptTcpClient blocks until the driver connects, so it runs on a pool thread while the
        ' test thread does the printing. ReadToEnd returns only when the sender closes the
        ' connection, so the task's result is the whole job.
        Dim Recibido = Threading.Tasks.Task.Run(Function()
                                                    ' Code page 28591 (ISO-8859-1) maps each byte to
                                                    ' exactly one character, so the received text
                                                    ' mirrors the bytes sent, including any that are not
                                                    ' ASCII.
                                                    Using Conexion = Impresora.AcceptTcpClient(), Lector As New StreamReader(Conexion.GetStream(), Text.Encoding.GetEncoding(28591))
                                                        Return Lector.ReadToEnd()
                                                    End Using
                                                End Function)
        Try
            ' The arguments are positional. Here "Camisa algodón" becomes NOMBRE, "12,10" becomes
            ' PVP, "8412345678905" becomes CODBARRAS, and "CAM-01" becomes REFERENCIA (the second
            ' test shows this last one).
            Dim Ok = Invocar("ImprimirEtiquetaSinTallaColor", "92001", "Camisas", "Marca", "Camisa algodón", "Calidad", "RP-1", "CAM-01",
                             "10,00", "12,10", "IVA 21%", Plantilla, "8412345678905")
            Assert.True(CBool(Ok))
            ' Wait returns False after ten seconds instead of throwing, so a driver that never
            ' finishes sending shows up as a failed assertion rather than a hang.
            Assert.True(Recibido.Wait(10000))
        Finally
            ' Stop sits in Finally so port 9103 is freed for the next test even when an assertion
            ' fails. Stopping the listener also ends an AcceptTcpClient call that is still
            ' waiting.
            Impresora.Stop()
        End Try
        ' The split is on CR alone. The exact matches that follow only hold if the job separates
        ' its lines with a bare CR. RemoveEmptyEntries drops the empty piece a trailing CR would
        ' leave.
        Dim Lineas = Recibido.Result.Split({Chr(13)}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("N", Lineas(0))
        ' The variables are filled, the accents taken out, and the price with VAT carries the euro sign.
        Assert.Contains("A20,10,0,3,1,1,N,""Camisa algodon""", Lineas)
        ' Only the prefix up to the space after the price is checked, so whatever bytes the driver
        ' writes after "12,10 " are not pinned down here.
        Assert.Contains(Lineas, Function(l) l.StartsWith("A20,40,0,3,1,1,N,""12,10 "))
        Assert.Contains("B20,70,0,E30,2,4,60,B,""8412345678905""", Lineas)
        ' Checking the last line proves that nothing is sent after the P1 command.
        Assert.Equal("P1", Lineas.Last())
    End Sub
    ''' <summary>An article label whose template has a blank line after its variables: the lines after it reach the printer
    ''' too (the blank line, once its variables were put in, read as the end of the file).</summary>
    <Fact>
    Public Sub LaEtiquetaDeArticuloConUnaLineaEnBlancoSeEnviaEntera()
        BaseDatosPruebas.Preparar()
        ModuloComun.EjecutaSQL("DELETE FROM PuertoImpresora")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO PuertoImpresora (Puerto) VALUES ('COM3')"))
        Dim Plantilla = Path.Combine(Path.GetTempPath(), "etiqueta_" & Guid.NewGuid().ToString("N") & ".prn")
        ' The blank line sits at index 2, between the variable declarations and the line that uses
        ' ^V00.
        File.WriteAllLines(Plantilla, {"N", "V00,15,REFERENCIA", "", "A20,10,0,3,1,1,N,""^V00""", "P1"})
        Dim Impresora As New TcpListener(IPAddress.Loopback, 9103)
        Impresora.Start()
        Dim Recibido = Threading.Tasks.Task.Run(Function()
                                                    Using Conexion = Impresora.AcceptTcpClient(), Lector As New StreamReader(Conexion.GetStream(), Text.Encoding.GetEncoding(28591))
                                                        Return Lector.ReadToEnd()
                                                    End Using
                                                End Function)
        Try
            Assert.True(CBool(Invocar("ImprimirEtiquetaSinTallaColor", "92001", "Camisas", "Marca", "Camisa", "Calidad", "RP-1", "CAM-01",
                                      "10,00", "12,10", "IVA 21%", Plantilla, "8412345678905")))
            Assert.True(Recibido.Wait(10000))
            ' Comparing the whole array checks both the order and that nothing extra arrives. V00
            ' (REFERENCIA) is filled with "CAM-01", the seventh argument. Because empty pieces are
            ' removed, this assert cannot tell whether the blank line itself reached the printer.
            Assert.Equal({"N", "V00,15,REFERENCIA", "A20,10,0,3,1,1,N,""CAM-01""", "P1"}, Recibido.Result.Split({Chr(13)}, StringSplitOptions.RemoveEmptyEntries))
        Finally
            Impresora.Stop()
            ' The template is deleted here, after the listener is stopped.
            File.Delete(Plantilla)
        End Try
    End Sub
    <Fact>
    Public Sub LaEtiquetaDeBultoImpresaDaExito()
        BaseDatosPruebas.Preparar()
        ' The shipping label's template and printer port are this workstation's local settings.
        Dim Fichero As String = Windows.Forms.Application.StartupPath & "\DatosLocales.xml"
        ' The settings file is read as raw bytes so that Finally can put it back exactly as it
        ' was, since Guardar below overwrites it.
        Dim Antes As Byte() = File.ReadAllBytes(Fichero)
        Dim Plantilla = Path.Combine(Path.GetTempPath(), "bulto_" & Guid.NewGuid().ToString("N") & ".prn")
        ' Traced through the assert below: NEXPEDICION takes the fourth argument ("A-0001") and
        ' NUMEROBULTO the eleventh ("1"), so the text line comes out as "A-0001 1".
        File.WriteAllLines(Plantilla, {"N", "V00,10,NEXPEDICION", "V01,3,NUMEROBULTO", "A20,10,0,3,1,1,N,""^V00 ^V01""", "P1"})
        Dim Impresora As New TcpListener(IPAddress.Loopback, 9103)
        Impresora.Start()
        Dim Recibido = Threading.Tasks.Task.Run(Function()
                                                    Using Conexion = Impresora.AcceptTcpClient(), Lector As New StreamReader(Conexion.GetStream(), Text.Encoding.GetEncoding(28591))
                                                        Return Lector.ReadToEnd()
                                                    End Using
                                                End Function)
        Try
            Dim Locales As New clsDatosLocales
            ' Entry 0 of the label printer list gets the port and the shipping template. The test
            ' relies on that list already holding at least one entry.
            Locales.DatosLocales.ImpresoraEtiquetas(0).Puerto = "COM3"
            Locales.DatosLocales.ImpresoraEtiquetas(0).RutaEtiquetasEnvio = Plantilla
            ' Saving writes the settings to DatosLocales.xml before ImprimirEtiquetaEnvio runs,
            ' which is why that file is backed up above.
            Locales.Guardar()
            Assert.True(clsEnvio.ImprimirEtiquetaEnvio("Empresa", "B00000000", "900000000", "A-0001", "Cliente", "Calle 1", "28001", "Madrid", "Madrid", "ES",
                                                       "1", "2", "Transportes", "Calle 2", "28002", "Madrid", "Madrid", "ES", "910000000"))
            Assert.True(Recibido.Wait(10000))
            Assert.Contains("A20,10,0,3,1,1,N,""A-0001 1""", Recibido.Result.Split({Chr(13)}, StringSplitOptions.RemoveEmptyEntries))
        Finally
            Impresora.Stop()
            ' The saved bytes are written back even on failure, so later tests see this
            ' workstation's settings unchanged.
            File.WriteAllBytes(Fichero, Antes)
            File.Delete(Plantilla)
        End Try
    End Sub
    ''' <summary>A shipping label whose template has a blank line after its variables: the lines after it reach the printer
    ''' too (the blank line, once its variables were put in, read as the end of the file).</summary>
    <Fact>
    Public Sub LaEtiquetaDeBultoConUnaLineaEnBlancoSeEnviaEntera()
        BaseDatosPruebas.Preparar()
        Dim Fichero As String = Windows.Forms.Application.StartupPath & "\DatosLocales.xml"
        Dim Antes As Byte() = File.ReadAllBytes(Fichero)
        Dim Plantilla = Path.Combine(Path.GetTempPath(), "bulto_" & Guid.NewGuid().ToString("N") & ".prn")
        File.WriteAllLines(Plantilla, {"N", "V00,10,NEXPEDICION", "", "A20,10,0,3,1,1,N,""^V00""", "P1"})
        Dim Impresora As New TcpListener(IPAddress.Loopback, 9103)
        Impresora.Start()
        Dim Recibido = Threading.Tasks.Task.Run(Function()
                                                    Using Conexion = Impresora.AcceptTcpClient(), Lector As New StreamReader(Conexion.GetStream(), Text.Encoding.GetEncoding(28591))
                                                        Return Lector.ReadToEnd()
                                                    End Using
                                                End Function)
        Try
            Dim Locales As New clsDatosLocales
            Locales.DatosLocales.ImpresoraEtiquetas(0).Puerto = "COM3"
            Locales.DatosLocales.ImpresoraEtiquetas(0).RutaEtiquetasEnvio = Plantilla
            Locales.Guardar()
            ' Same call as the test above, but with expedition "A-0002" and the twelfth argument
            ' "1" instead of "2". Only V00 is used by this template.
            Assert.True(clsEnvio.ImprimirEtiquetaEnvio("Empresa", "B00000000", "900000000", "A-0002", "Cliente", "Calle 1", "28001", "Madrid", "Madrid", "ES",
                                                       "1", "1", "Transportes", "Calle 2", "28002", "Madrid", "Madrid", "ES", "910000000"))
            Assert.True(Recibido.Wait(10000))
            ' The result must be exactly these four lines: V00 becomes "A-0002", and the lines
            ' after the blank one still arrive in order.
            Assert.Equal({"N", "V00,10,NEXPEDICION", "A20,10,0,3,1,1,N,""A-0002""", "P1"}, Recibido.Result.Split({Chr(13)}, StringSplitOptions.RemoveEmptyEntries))
        Finally
            Impresora.Stop()
            File.WriteAllBytes(Fichero, Antes)
            File.Delete(Plantilla)
        End Try
    End Sub
    <Fact>
    Public Sub LaColaDeEtiquetasDeArticulosSeImprimeConSuDiseño()
        BaseDatosPruebas.Preparar()
        ' The print queues and sheet tables are members of the shared Aplicacion object, so one is
        ' created if no earlier test did.
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        ' Article 91701 with reference "LBL-01"; that reference must appear in the printed output
        ' checked at the end.
        DatosFacturasPruebas.Articulo(91701, "LBL-01", "Camiseta etiqueta", "61091000", 0.2D)
        ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE NArticulo='91701'")
        ' Exactly one stock row, with an empty size and colour and a barcode, so the label has a
        ' barcode to print.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo, Talla, Color, NAlmacen, CodBarras) VALUES ('91701', '', '', '01', '8412345917016')"))
        ' A label design whose report (stored in the database, as dlgDiseñosEtiquetas saves it) goes to the label printer.
        ModuloComun.EjecutaSQL("DELETE FROM DiseñosEtiquetas WHERE NDiseño=901")
        ModuloComun.EjecutaSQL("DELETE FROM DetalleDiseñoEtiquetas WHERE NDiseño='901'")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO DiseñosEtiquetas (NDiseño, Referencia, Nombre) VALUES (901, 'ETQ', 'Etiquetas de prueba')"))
        ' The detail row's Nombre "ETQ-PRUEBA" is the name passed to ImprimirArticuloEtiquetadora
        ' below. Its report is stored as bytes in an Image parameter.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO DetalleDiseñoEtiquetas (NDiseño, Indice, Nombre, Informe, Impresora) VALUES ('901', 1, 'ETQ-PRUEBA', @Informe, 'Etiquetadora')",
            False, {New SqlClient.SqlParameter("@Informe", SqlDbType.Image) With {.Value = Text.Encoding.ASCII.GetBytes("informe de etiqueta")}}))
        Dim Carpeta = Path.Combine(Path.GetTempPath(), "GestionComercial-impresiones")
        ' Counts the files already in the output folder, or zero if the folder does not exist, so
        ' the test can prove that printing added a file.
        Dim Antes = If(Directory.Exists(Carpeta), Directory.GetFiles(Carpeta).Length, 0)

        ' Three labels of the article are queued and printed (dlgColaImpresionEtiquetasArticulos' Aceptar).
        clsDiseñosEtiquetas.AñadirArticuloAlBufer("91701", "", "", 3)
        ' Three labels of one article take up a single queue row. The printed output below reports
        ' 3 rows, so the quantity is expanded into one row per label when printing.
        Assert.Equal(1, Aplicacion.ColaImpresionEtiquetasArticulos.Rows.Count)
        ' The report is found by its detail name "ETQ-PRUEBA" and printed on "Etiquetadora". It is
        ' given the queue and its four companion tables from Aplicacion.
        clsDiseñosEtiquetas.ImprimirArticuloEtiquetadora("ETQ-PRUEBA", Aplicacion.ColaImpresionEtiquetasArticulos, Aplicacion.ImagenesImpresionEtiquetasArticulos,
                                                        Aplicacion.FichaTecnicaImpresionEtiquetasArticulos, Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo,
                                                        Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas, "Etiquetadora")
        ' Printing empties the queue, so it is ready for the next batch.
        Assert.Equal(0, Aplicacion.ColaImpresionEtiquetasArticulos.Rows.Count)
        ' The report stand-in prints to a file when the machine has no printer: one row a label.
        Dim Impreso = Directory.GetFiles(Carpeta).OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
        Assert.True(Directory.GetFiles(Carpeta).Length > Antes)
        Dim Texto = File.ReadAllText(Impreso)
        ' One queued row with quantity 3 became three data rows, which the output reports as "(3
        ' filas)".
        Assert.Contains("ColaImpresionEtiquetasArticulos (3 filas)", Texto)
        Assert.Contains("LBL-01", Texto)
    End Sub
    <Fact>
    Public Sub LaFichaTecnicaDeCadaMateriaPrimaLlevaSoloSusCaracteristicas()
        BaseDatosPruebas.Preparar()
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        DatosFacturasPruebas.Articulo(91702, "LBL-02", "Camisa con forro", "61091000", 0.2D)
        ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE NArticulo='91702'")
        ' Composition, raw materials and their characteristics are deleted before inserting, so
        ' repeated runs start from the same rows.
        ModuloComun.EjecutaSQL("DELETE FROM ComposicionArticulos WHERE NArticulo='91702'")
        ModuloComun.EjecutaSQL("DELETE FROM MateriasPrimas WHERE NMateriaPrima IN (91711,91712)")
        ModuloComun.EjecutaSQL("DELETE FROM CaracteristicasMateriasPrimas WHERE NMateriaPrima IN ('91711','91712')")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo, Talla, Color, NAlmacen, CodBarras) VALUES ('91702', '', '', '01', '8412345917023')"))
        ' The article is made of two raw materials, each with one characteristic on its own print slot.
        For Each Materia In {"91711", "91712"}
            ' The raw material numbers go into the SQL as plain numbers; in ComposicionArticulos
            ' they are quoted strings.
            Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO MateriasPrimas (NMateriaPrima, Nombre, Referencia) VALUES (" & Materia & ", 'TELA " & Materia & "', 'MP-" & Materia & "')"))
            Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO ComposicionArticulos (NArticulo, Talla, Color, NMateriaPrima, ColorMP, Medida, Cantidad) VALUES ('91702', '', '', '" & Materia & "', '', 'M', 1)"))
        Next
        ' Characteristic 9171 is on both materials but with different print slots. 91711 has value
        ' 5 in slot 1, which should land in Campo1, and 91712 has value 7 in slot 2, which should
        ' land in Campo2.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO CaracteristicasMateriasPrimas (NMateriaPrima, Indice, NCaracteristica, Valor, NumImpresion) VALUES ('91711', 1, '9171', 5, 1)"))
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO CaracteristicasMateriasPrimas (NMateriaPrima, Indice, NCaracteristica, Valor, NumImpresion) VALUES ('91712', 1, '9171', 7, 2)"))
        Try
            ' Queueing one label is what fills the technical sheet tables that the assertions then
            ' read.
            clsDiseñosEtiquetas.AñadirArticuloAlBufer("91702", "", "", 1)
            ' Single fails unless exactly one sheet row exists for the raw material, so a
            ' duplicated or missing row also fails the test.
            Dim Ficha = Function(Materia As String) Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas.Select("NMateriaPrima='" & Materia & "'").Single()
            ' Turns DBNull into an empty string, so an unfilled field and an empty one compare the
            ' same.
            Dim Texto = Function(Valor As Object) If(IsDBNull(Valor), "", CStr(Valor))
            ' StartsWith is used because only the leading digit of the value is pinned. For 91711,
            ' slot 1 gives Campo1 "5…" and Campo2 stays empty; for 91712 it is the other way
            ' round.
            Assert.StartsWith("5", Texto(Ficha("91711")("Campo1")))
            Assert.Equal("", Texto(Ficha("91711")("Campo2")))
            Assert.Equal("", Texto(Ficha("91712")("Campo1")))
            Assert.StartsWith("7", Texto(Ficha("91712")("Campo2")))
            ' The article has no characteristics of its own: its sheet carries none of the raw materials'.
            Dim FichaArticulo = Aplicacion.FichaTecnicaImpresionEtiquetasArticulos.Select("NArticulo='91702'").Single()
            Assert.Equal("", Texto(FichaArticulo("Campo1")))
            Assert.Equal("", Texto(FichaArticulo("Campo2")))
        Finally
            ' As printing the queue does.
            Aplicacion.ColaImpresionEtiquetasArticulos.Rows.Clear()
            Aplicacion.ImagenesImpresionEtiquetasArticulos.Rows.Clear()
            Aplicacion.FichaTecnicaImpresionEtiquetasArticulos.Rows.Clear()
            Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo.Rows.Clear()
            Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas.Rows.Clear()
            ModuloComun.EjecutaSQL("DELETE FROM CaracteristicasMateriasPrimas WHERE NMateriaPrima IN ('91711','91712')")
            ModuloComun.EjecutaSQL("DELETE FROM ComposicionArticulos WHERE NArticulo='91702'")
            ModuloComun.EjecutaSQL("DELETE FROM MateriasPrimas WHERE NMateriaPrima IN (91711,91712)")
            ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE NArticulo='91702'")
            ModuloComun.EjecutaSQL("DELETE FROM MedidasArticulos WHERE NArticulo='91702'")
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=91702")
        End Try
    End Sub

    ''' <summary>dlgModelosEtiquetas > Buscar (F6) lists the label models: the one chosen there is selected in the dialog with its data.</summary>
    <Fact>
    Public Sub ElModeloElegidoEnElBuscadorQuedaSeleccionado()
        BaseDatosPruebas.Preparar()
        Try
            ' Model 93 has a name found nowhere else, so the search can pick it out by that name
            ' alone.
            ModuloComun.EjecutaSQL("INSERT INTO ModelosEtiquetas (NModelo, Nombre, Defecto, Ruta) VALUES ('93', 'MODELO DEL BUSCADOR', 'False', '')")
            Using d = Abrir(New dlgModelosEtiquetas)
                ' The search is opened by calling the dialog's Buscar member; the row named here
                ' is then chosen in it.
                ElegirEnElBuscador("MODELO DEL BUSCADOR", Sub() Llamar(d, "Buscar"))
                ' The model counts as selected when its name shows up in the dialog's description
                ' box.
                Assert.Equal("MODELO DEL BUSCADOR", Miembro(Of System.Windows.Forms.TextBox)(d, "txtDescripcion").Text)
            End Using
        Finally
            ' The model row is removed in Finally, so a failed test does not leave it behind for
            ' later searches.
            ModuloComun.EjecutaSQL("DELETE FROM ModelosEtiquetas WHERE NModelo='93'")
        End Try
    End Sub

    ''' <summary>A label design loads only its own lines: those of another design deleted with Eliminar go with it.</summary>
    <Fact>
    Public Sub UnDiseñoDeEtiquetasNoCargaLasLineasDeOtroEliminado()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO DiseñosEtiquetas (NDiseño, Referencia, Nombre) VALUES (902, 'E902', 'DISEÑO QUE QUEDA'), (903, 'E903', 'DISEÑO ELIMINADO')")
            ModuloComun.EjecutaSQL("INSERT INTO DetalleDiseñoEtiquetas (NDiseño, Indice, Nombre) VALUES ('902', 1, 'LINEA QUE QUEDA'), ('903', 1, 'LINEA ELIMINADA')")
            ' Eliminar removes design 903. The assert below checks that its detail line does not
            ' end up among design 902's lines.
            clsDiseñosEtiquetas.Eliminar("903")
            Dim Diseño As New clsDiseñosEtiquetas("902")
            ' Design 902 has to load exactly its one line, by name, and no line of the deleted
            ' design.
            Assert.Equal({"LINEA QUE QUEDA"}, Diseño.TablaDocumentos.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Nombre"))))
        Finally
            ' Both designs' rows are deleted here whatever Eliminar did, so the numbers 902 and
            ' 903 are free for the next run.
            ModuloComun.EjecutaSQL("DELETE FROM DetalleDiseñoEtiquetas WHERE NDiseño IN ('902','903')")
            ModuloComun.EjecutaSQL("DELETE FROM DiseñosEtiquetas WHERE NDiseño IN (902,903)")
        End Try
    End Sub

    ''' <summary>dlgDiseñosImpresiones > Buscar (F6) lists the print layouts: the one chosen there is selected in the dialog.</summary>
    <Fact>
    Public Sub ElDiseñoDeImpresionElegidoEnElBuscadorQuedaSeleccionado()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO DiseñosImpresiones (NDiseño, Referencia, Nombre, Ingles) VALUES ('94', 'DI94', 'IMPRESION DEL BUSCADOR', 0)")
            Using d = Abrir(New dlgDiseñosImpresiones)
                ' The click handler is invoked directly, with the dialog as sender and empty event
                ' arguments, to open the search.
                ElegirEnElBuscador("IMPRESION DEL BUSCADOR", Sub() Llamar(d, "btnBuscar_Click", d, EventArgs.Empty))
                Assert.Equal("IMPRESION DEL BUSCADOR", Miembro(Of System.Windows.Forms.TextBox)(d, "txtDescripcion").Text)
            End Using
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM DiseñosImpresiones WHERE NDiseño='94'")
        End Try
    End Sub

    ''' <summary>dlgDiseñosEtiquetas > search (F6) lists the label designs: the one chosen there is selected in the dialog.</summary>
    <Fact>
    Public Sub ElDiseñoDeEtiquetasElegidoEnElBuscadorQuedaSeleccionado()
        BaseDatosPruebas.Preparar()
        Try
            ModuloComun.EjecutaSQL("INSERT INTO DiseñosEtiquetas (NDiseño, Referencia, Nombre) VALUES (904, 'E904', 'ETIQUETAS DEL BUSCADOR')")
            Using d = Abrir(New dlgDiseñosEtiquetas)
                ' For this dialog the search is reached by invoking btnGuardarRegistro_Click, with
                ' the dialog as sender.
                ElegirEnElBuscador("ETIQUETAS DEL BUSCADOR", Sub() Llamar(d, "btnGuardarRegistro_Click", d, EventArgs.Empty))
                Assert.Equal("ETIQUETAS DEL BUSCADOR", Miembro(Of System.Windows.Forms.TextBox)(d, "txtDescripcion").Text)
            End Using
        Finally
            ' Design 904 is deleted in Finally, so a failed test does not leave it in later
            ' searches.
            ModuloComun.EjecutaSQL("DELETE FROM DiseñosEtiquetas WHERE NDiseño=904")
        End Try
    End Sub
End Class
