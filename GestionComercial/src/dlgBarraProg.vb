''' <summary>
''' Runs one long bulk job chosen by tipo while the progress bar Barra advances. Tipos 0 and 1
''' replace the articles or the customers of the TPV database with those of the main database; tipos
''' 2 to 5 read the semicolon-separated file at ruta to create articles, update prices, set second
''' barcodes or create customers. Timer1's tick starts the job, and each job closes the form when it
''' ends. Every job sends its writes through one transaction and runs each statement only while
''' MsgError is empty, so the first error stops the work, skips the commit and is shown. The file
''' jobs read the file twice: once to count lines for the bar's Maximum and once to import.
''' </summary>
Public Class dlgBarraProg
    Public tipoEnvio, artInicio, artFin As Integer
    Public todos As Boolean
    ''' <summary>
    ''' tipo picks the job in Timer1_Tick: 0 exports articles, 1 exports customers, 2 imports
    ''' articles, 3 updates prices, 4 updates barcodes and 5 imports customers; any other value runs
    ''' nothing and leaves the form open.
    ''' </summary>
    Public tipo As Integer
    ''' <summary>
    ''' ruta is the path of the file read by tipos 2 to 5; NTarifaCostes names the tarifa whose
    ''' price is sent to the TPV as the article's cost.
    ''' </summary>
    Public ruta, NTarifaCostes As String
   
    Private Sub dlgBarraProg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns the highest TPV codArticulo read as a number plus one, padded to six digits: a
    ''' maximum of 41 gives 000042. When the table is empty the maximum comes back empty and 000001
    ''' is used.
    ''' </summary>
    Private Function AsignarCodigoArticuloTPV() As String
        Dim Ds As New DataSet

        ConsultaSQLTPV("SELECT MAX(codArticulo) as Maximo FROM Articulos", Ds)
        If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0)) = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0)) + 1, "000000")
        End If
    End Function

    Private Sub EnviarATPVTodosCli()
        Dim DSClientes As New DataSet
        ' The left joins bring the names of población, provincia and país, because the TPV table
        ' stores them as text, and customers without them are still exported with empty names.
        ConsultaSQL("Select Clientes.*,Poblaciones.Nombre As Poblacion, Provincias.Nombre As Provincia, Paises.Nombre As Pais FROM         Clientes LEFT OUTER JOIN  Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo AND Clientes.NProvincia = Poblaciones.NProvincia AND  Clientes.NPais = Poblaciones.NPais LEFT OUTER JOIN  Provincias ON Clientes.NProvincia = Provincias.Codigo AND Clientes.NPais = Provincias.NPais LEFT OUTER JOIN  Paises ON Clientes.NPais = Paises.Codigo", DSClientes)
        ' The connection must be open before IniciaTransaccion, and every statement below is given
        ' the same transaction so the delete and all inserts succeed or fail together.
        ConexionTPV.Open()
        Dim MsgError As String = ""
        Dim Transaccion As SqlClient.SqlTransaction
        Dim Rs As DataRow
        IniciaTransaccion(ConexionTPV, Transaccion)
        Try
            ' The delete has no WHERE, so every TPV customer goes; they only stay gone if the
            ' whole loop succeeds and the commit runs.
            MsgError = EjecutaSQLTPVTransaccion("Delete Clientes", Transaccion)
            ConsultaSQL("Select Clientes.*,Poblaciones.Nombre As Poblacion, Provincias.Nombre As Provincia, Paises.Nombre As Pais FROM         Clientes LEFT OUTER JOIN  Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo AND Clientes.NProvincia = Poblaciones.NProvincia AND  Clientes.NPais = Poblaciones.NPais LEFT OUTER JOIN  Provincias ON Clientes.NProvincia = Provincias.Codigo AND Clientes.NPais = Provincias.NPais LEFT OUTER JOIN  Paises ON Clientes.NPais = Paises.Codigo", DSClientes)
            Barra.Minimum = 0
            ' One bar step per customer row; each pass of the loop adds one, so the bar fills
            ' exactly when the last customer is sent.
            Barra.Maximum = DSClientes.Tables(0).Rows.Count

            For Each Rs In DSClientes.Tables(0).Rows
                Dim DsCliente As New DataSet

                If moduloSinTallaColor Then
                    ' NCliente is padded to five digits (12 becomes 00012) and a non-numeric one
                    ' makes CInt throw, which the Catch turns into MsgError. The name is cut to
                    ' 150 characters; quotes in name and address become ´, while the other fields
                    ' go through TextoSQL, which doubles them.
                    If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("INSERT INTO Clientes (NCliente, Nombre, Direccion, CPostal, CIF, Poblacion, Provincia, Pais, Telefono, Fax, Email, Web) VALUES('" & Format(CInt(ExtraeCampo(Rs.Item("NCliente"))), "00000") & "','" & Replace(IIf(Len(ExtraeCampo(Rs.Item("Nombre"))) > 150, Mid(ExtraeCampo(Rs.Item("Nombre")), 1, 150), ExtraeCampo(Rs.Item("Nombre"))), "'", "´") & "','" & Replace(ExtraeCampo(Rs.Item("Direccion")), "'", "´") & "','" & TextoSQL(ExtraeCampo(Rs.Item("CPostal"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("NIF"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Poblacion"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Provincia"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Pais"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Telefono"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Fax"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Email"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Web"))) & "')", Transaccion)
                Else
                    If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("INSERT INTO Clientes (NCliente, Nombre, Direccion, CPostal, CIF, Poblacion, Provincia, Pais, Telefono, Fax, Email, Web) VALUES('" & Format(CInt(ExtraeCampo(Rs.Item("NCliente"))), "00000") & "','" & Replace(IIf(Len(ExtraeCampo(Rs.Item("Nombre"))) > 150, Mid(ExtraeCampo(Rs.Item("Nombre")), 1, 150), ExtraeCampo(Rs.Item("Nombre"))), "'", "´") & "','" & Replace(ExtraeCampo(Rs.Item("Direccion")), "'", "´") & "','" & TextoSQL(ExtraeCampo(Rs.Item("CPostal"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("NIF"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Poblacion"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Provincia"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Pais"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Telefono"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Fax"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Email"))) & "','" & TextoSQL(ExtraeCampo(Rs.Item("Web"))) & "')", Transaccion)
                End If

                Barra.Value = Barra.Value + 1
                ' The whole export runs on the UI thread, so DoEvents is what lets the bar repaint
                ' and the window respond between rows.
                Application.DoEvents()

                ' Leaves at the first failing statement; the rows after it are not attempted.
                If MsgError <> "" Then Exit For
            Next
        Catch ex As Exception
            ' An exception is treated like a failed statement: its message fills MsgError, so the
            ' commit below is skipped.
            MsgError = ex.Message
        End Try

        ' The commit runs only when nothing failed; on error the connection is closed without
        ' committing, which is what the message about no changes relies on.
        If MsgError = "" Then
            Transaccion.Commit()
            ConexionTPV.Close()
            MsgBox("Exportación finalizada correctamente", MsgBoxStyle.Information)
        Else
            ConexionTPV.Close()
            MsgBox("Error pasando clientes al tpv. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " & MsgError, MsgBoxStyle.Information)
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Export used when moduloSinTallaColor is set: empties the TPV articles, barcodes, families,
    ''' stock and brands and writes them again, each joined article row keeping its own NArticulo,
    ''' padded to six digits, as the TPV code.
    ''' </summary>
    Private Sub EnviarATPVTodos()
        Dim DSArticulos As New DataSet
        Dim DSFamilias As New DataSet
        Dim DsTarifasPVP As DataSet
        Dim DSGTallas As New DataSet
        Dim DSGColores As New DataSet
        Dim DSTallas As New DataSet
        Dim DSColores As New DataSet
        Dim DSMarcas As New DataSet

        ' Families and brands are read whole before the connection opens, then written to the TPV
        ' after the deletes.
        ConsultaSQL("Select * from familias order by NFamilia", DSFamilias)
        ConsultaSQL("Select * from GruposTallas", DSGTallas)
        ConsultaSQL("Select * from GruposColores", DSGColores)
        ConsultaSQL("Select * from Tallas", DSTallas)
        ConsultaSQL("Select * from Colores", DSColores)
        ConsultaSQL("Select * from Marcas", DSMarcas)
        ConexionTPV.Open()
        Dim MsgError As String = ""
        Dim Transaccion As SqlClient.SqlTransaction

        IniciaTransaccion(ConexionTPV, Transaccion)
        Try
        ' Each later statement runs only while MsgError is still empty, so after the first failure
        ' every remaining delete and insert becomes a no-op.
        MsgError = EjecutaSQLTPVTransaccion("Delete Articulos", Transaccion)

        If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Delete CodigosBarras", Transaccion)

        If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Delete Familias", Transaccion)

        If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Delete Stock", Transaccion)

        If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Delete Marcas", Transaccion)

        Dim Rs As DataRow
        Barra.Minimum = 0
        ' The bar is reset for each phase (families, brands, articles), with Maximum set to that
        ' phase's row count.
        Barra.Maximum = DSFamilias.Tables(0).Rows.Count
        For Each Rs In DSFamilias.Tables(0).Rows
            ' The family code is padded to four digits (7 becomes 0007) and the name is cut to 25
            ' characters before quotes are doubled.
            If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Insert into familias (Codigo,Familia) values ('" & Format(CInt(ExtraeCampo(Rs.Item("NFamilia"))), "0000") & "','" & TextoSQL(Mid(ExtraeCampo(Rs.Item("Nombre")), 1, 25)) & "')", Transaccion)

            Barra.Value = Barra.Value + 1
            Application.DoEvents()
        Next

        Barra.Value = 0
        Barra.Minimum = 0
        Barra.Maximum = DSMarcas.Tables(0).Rows.Count
        For Each Rs In DSMarcas.Tables(0).Rows
            ' The brand is written like the family: code padded to four digits, name cut to 25
            ' characters.
            If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Insert into Marcas (Codigo,Marca) values ('" & Format(CInt(ExtraeCampo(Rs.Item("Nmarca"), 0)), "0000") & "','" & TextoSQL(Mid(ExtraeCampo(Rs.Item("Marca")), 1, 25)) & "')", Transaccion)

            Barra.Value = Barra.Value + 1
            Application.DoEvents()
        Next

        Barra.Value = 0

        ' All tarifa prices of all articles are read once and then filtered per article in memory
        ' with DataViews, instead of one query per article.
        ConsultaSQL("SELECT TarifasArticulos.NArticulo,Tarifas.TPV,TarifasArticulos.Precio,TarifasArticulos.NTarifa,TarifasArticulos.Talla,TarifasArticulos.Color,TarifasArticulos.OfertaActiva,TarifasArticulos.PrecioOferta FROM TarifasArticulos INNER JOIN Tarifas ON TarifasArticulos.NTarifa = Tarifas.NTarifa", DsTarifasPVP)
        ' The subquery groups StockArticulos by article, talla, colour and both barcodes, so the
        ' same combination held in several almacenes yields one row. Discontinued articles are
        ' left out, a null Descatalogado counting as not discontinued.
        ConsultaSQL("SELECT  Articulos.*, StockArticulos.Talla, StockArticulos.Color,StockArticulos.COdBarras,StockArticulos.CodBarras2  FROM Articulos INNER JOIN (Select NArticulo,Talla, Color,CodBarras,CodBarras2 From StockArticulos Group By NArticulo,Talla,Color,CodBarras,CodBarras2) AS StockArticulos ON Articulos.NArticulo = StockArticulos.NArticulo  WHERE    isNull(Articulos.Descatalogado,'False')='False'  ORDER BY Articulos.NArticulo", DSArticulos)


        Barra.Minimum = 0
        Barra.Maximum = DSArticulos.Tables(0).Rows.Count

        Dim cont As Integer = 1
        For Each Rs In DSArticulos.Tables(0).Rows
            Dim DSIVA As New DataSet

            ConsultaSQL("Select * from TiposIva Where NIva='" & TextoSQL(ExtraeCampo(Rs.Item("NIva"))) & "'", DSIVA)
            Dim PorcIva As Double
            Dim Descripcion As String
            Dim RSPrecio, PrecioIVA, PrecioCoste, PrecioCosteIVA As Double
            Dim DsPrecios, DsPreciosCostes As DataView

            ' The article's own IVA type is used; if it is not found, the predefined type; if
            ' there is none either, 16.
            If DSIVA.Tables(0).Rows.Count > 0 Then
                PorcIva = ExtraeCampo(DSIVA.Tables(0).Rows(0).Item("Valor"), 16)
            Else
                ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DSIVA)
                If DSIVA.Tables(0).Rows.Count > 0 Then
                    PorcIva = ExtraeCampo(DSIVA.Tables(0).Rows(0).Item("Valor"), 16)
                Else
                    PorcIva = 16
                End If
            End If

            ' The sale price is taken from the first row of a tarifa flagged TPV for this article,
            ' talla and colour; an active offer uses PrecioOferta instead of Precio, and no
            ' matching row gives 0.
            DsPrecios = New DataView(DsTarifasPVP.Tables(0), "TPV='True' and NArticulo='" & ExtraeCampo(Rs.Item("NArticulo")) & "' and Talla='" & ExtraeCampo(Rs.Item("Talla")) & "' and Color='" & ExtraeCampo(Rs.Item("Color")) & "'", "", DataViewRowState.CurrentRows)
            If DsPrecios.ToTable.Rows.Count > 0 Then
                If ExtraeCampo(DsPrecios.ToTable.Rows(0).Item("OfertaActiva"), False) Then
                    RSPrecio = ExtraeCampo(DsPrecios.ToTable.Rows(0).Item("PrecioOferta"), 0)
                Else
                    RSPrecio = ExtraeCampo(DsPrecios.ToTable.Rows(0).Item("Precio"), 0)
                End If
            Else
                RSPrecio = 0
            End If

            ' IVA is added on top of the net price: 10 with PorcIva 21 gives 10 + 10 * 21 / 100 =
            ' 12.1.
            PrecioIVA = RSPrecio + (RSPrecio * PorcIva / 100)
            ' The cost is the Precio of the NTarifaCostes tarifa for the same article, talla and
            ' colour, or 0 with no match, and gets IVA added the same way.
            DsPreciosCostes = New DataView(DsTarifasPVP.Tables(0), "NTarifa='" & NTarifaCostes & "' and NArticulo='" & ExtraeCampo(Rs.Item("NArticulo")) & "' and Talla='" & ExtraeCampo(Rs.Item("Talla")) & "' and Color='" & ExtraeCampo(Rs.Item("Color")) & "'", "", DataViewRowState.CurrentRows)
            If DsPreciosCostes.ToTable.Rows.Count > 0 Then
                PrecioCoste = ExtraeCampo(DsPreciosCostes.ToTable.Rows(0).Item("Precio"), 0)
            Else
                PrecioCoste = 0
            End If

            PrecioCosteIVA = PrecioCoste + (PrecioCoste * PorcIva / 100)

            ' Talla and colour are joined with a tilde, so M and ROJO give 'M ~ ROJO', which is
            ' stored in Observaciones.
            Descripcion = ExtraeCampo(Rs.Item("Talla"), "", "dd/MM/yy") & " ~ " & ExtraeCampo(Rs.Item("Color"), "", "dd/MM/yy")
            ' Doubles are turned to text with the regional settings, so commas are replaced by
            ' points to keep the decimal inside one SQL value: 12,1 becomes 12.1. Coste gets the
            ' cost with IVA, CosteR the plain cost, PVP the price with IVA, Impuestos the rate and
            ' Precio the net price; the NArticulo text goes into CodigoBarras.
            If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("INSERT INTO Articulos (CodArticulo,Nombre,Descripcion,CodigoFam,CodigoMarca,Observaciones,Coste,CosteR,PVP,Beneficio,Impuestos,Precio,Compuesto,LstCompuesto,CodigoBarras,RefFab,PVP1,PVP2,PVP3,PrecioActual,Recargo,ImpuestosR,PedirCantidad,PedirPrecio,PedirDescripcion,Detalle) VALUES ('" & _
                                              Format(CInt(Rs.Item("NArticulo")), "000000") & "','" & _
                                              TextoSQL(Mid(ExtraeCampo(Rs.Item("Nombre")), 1, 25)) & "','" & _
                                              Mid(Replace(ExtraeCampo(Rs.Item("Nombre")), "'", "´"), 1, 100) & "','" & _
                                              Format(CInt(ExtraeCampo(Rs.Item("NFamilia"), 0)), "0000") & "','" & _
                                              Format(CInt(ExtraeCampo(Rs.Item("Nmarca"), 0)), "0000") & "','" & _
                                              TextoSQL(Descripcion) & "', " & _
                                 Replace(PrecioCosteIVA, ",", ".") & "," & Replace(PrecioCoste, ",", ".") & "," & Replace(PrecioIVA, ",", ".") & ",0," & Replace(PorcIva, ",", ".") & "," & Replace(RSPrecio, ",", ".") & "," & "0,'" & "||" & "','" & TextoSQL(ExtraeCampo(Rs.Item("NArticulo"))) & "','" & TextoSQL(Mid(ExtraeCampo(Rs.Item("Referencia")), 1, 15)) & "'," & _
                                 "0" & "," & _
                                 "0" & "," & _
                                 "0" & "," & _
                                 "0" & "," & _
                                 "0" & "," & _
                                 Replace(PorcIva, ",", ".") & "," & _
                                 "1" & "," & _
                                 "1" & "," & _
                                 "0" & ",'" & _
                                  "" & "')", Transaccion)

            ' DSIVA is reused to sum StockUbicacion quantities per talla and colour for this
            ' article; an empty talla or colour is matched with IS NULL rather than with an empty
            ' string.
            ConsultaSQL("Select Sum(Cantidad) As Cant, Color, Talla From StockUbicacion where  NArticulo='" & TextoSQL(ExtraeCampo(Rs.Item("NArticulo"))) & "' " & _
             " and StockUbicacion.Talla" & IIf(ExtraeCampo(Rs.Item("Talla")) = "", " is null", "='" & TextoSQL(ExtraeCampo(Rs.Item("Talla"))) & "'") & _
             " and StockUbicacion.Color" & IIf(ExtraeCampo(Rs.Item("Color")) = "", " is null", "='" & TextoSQL(ExtraeCampo(Rs.Item("Color"))) & "'") & " Group By Talla,Color", DSIVA)

            For Each Rp As DataRow In DSIVA.Tables(0).Rows
                ' Each summed quantity goes into almacén 01 with empty group, talla and colour
                ' fields, its decimal comma turned into a point.
                If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Insert into Stock (CodArticulo,CodAlmacen,Cantidad,GrupoTallas,Talla,GrupoColores,Color) values ('" & Format(CInt(Rs.Item("NArticulo")), "000000") & "','01','" & Replace(ExtraeCampo(Rp.Item("Cant"), "0"), ",", ".") & "','','','','')", Transaccion)

            Next

            ' The first barcode is sent when present; the second only when present and different
            ' from the first, so one code is not inserted twice for the same article.
            If ExtraeCampo(Rs.Item("CodBarras")) <> "" Then
                If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Insert into CodigosBarras (CodArticulo,CodigoBarras) values ('" & Format(CInt(Rs.Item("NArticulo")), "000000") & "','" & TextoSQL(ExtraeCampo(Rs.Item("CodBarras"))) & "')", Transaccion)

            End If

            If ExtraeCampo(Rs.Item("CodBarras2")) <> "" And ExtraeCampo(Rs.Item("CodBarras")) <> ExtraeCampo(Rs.Item("CodBarras2")) Then
                If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Insert into CodigosBarras (CodArticulo,CodigoBarras) values ('" & Format(CInt(Rs.Item("NArticulo")), "000000") & "','" & TextoSQL(ExtraeCampo(Rs.Item("CodBarras2"))) & "')", Transaccion)

            End If

            Barra.Value = Barra.Value + 1
            cont = cont + 1
            Application.DoEvents()

            If MsgError <> "" Then Exit For
        Next
        Catch ex As Exception
            MsgError = ex.Message
        End Try

        ' Commit and close only when every step succeeded; otherwise the connection closes without
        ' committing.
        If MsgError = "" Then
            Transaccion.Commit()
            ConexionTPV.Close()
            MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
        Else
            ConexionTPV.Close()
            MsgBox("Error pasando articulos al tpv. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " & MsgError, MsgBoxStyle.Information)
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Export used when moduloSinTallaColor is off: like EnviarATPVTodos but without brands, and
    ''' every row of the article query becomes its own TPV article numbered by the running counter
    ''' cont (000001, 000002, ...), so one main article spans several TPV codes.
    ''' </summary>
    Private Sub EnviarATPVTodosTallaColor()
        Dim DSArticulos As New DataSet
        Dim DSFamilias As New DataSet
        Dim DsTarifasPVP As DataSet
        Dim DSGTallas As New DataSet
        Dim DSGColores As New DataSet
        Dim DSTallas As New DataSet
        Dim DSColores As New DataSet

        ConsultaSQL("Select * from familias order by NFamilia", DSFamilias)
        ConsultaSQL("Select * from GruposTallas", DSGTallas)
        ConsultaSQL("Select * from GruposColores", DSGColores)
        ConsultaSQL("Select * from Tallas", DSTallas)
        ConsultaSQL("Select * from Colores", DSColores)
        ConexionTPV.Open()
        Dim MsgError As String = ""
        Dim Transaccion As SqlClient.SqlTransaction

        IniciaTransaccion(ConexionTPV, Transaccion)
        Try
            MsgError = EjecutaSQLTPVTransaccion("Delete Articulos", Transaccion)

            If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Delete CodigosBarras", Transaccion)

            If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Delete Familias", Transaccion)

            If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Delete Stock", Transaccion)

            Dim Rs As DataRow
            Barra.Minimum = 0
            Barra.Maximum = DSFamilias.Tables(0).Rows.Count
            For Each Rs In DSFamilias.Tables(0).Rows
                ' Here the family code is written as stored, not padded to four digits as in
                ' EnviarATPVTodos, and the TPV articles below use the same unpadded NFamilia.
                If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Insert into familias (Codigo,Familia) values ('" & TextoSQL(ExtraeCampo(Rs.Item("NFamilia"))) & "','" & TextoSQL(Mid(ExtraeCampo(Rs.Item("Nombre")), 1, 25)) & "')", Transaccion)

                Barra.Value = Barra.Value + 1
                Application.DoEvents()
            Next

            Barra.Value = 0

            ConsultaSQL("SELECT TarifasArticulos.NArticulo,Tarifas.TPV,TarifasArticulos.Precio,TarifasArticulos.NTarifa,TarifasArticulos.Talla,TarifasArticulos.Color,TarifasArticulos.OfertaActiva,TarifasArticulos.PrecioOferta FROM TarifasArticulos INNER JOIN Tarifas ON TarifasArticulos.NTarifa = Tarifas.NTarifa", DsTarifasPVP)
            ' StockArticulos is joined without grouping, so each of its rows for the article gives
            ' a row here and a separate TPV article.
            ConsultaSQL("SELECT Articulos.*, StockArticulos.Talla, StockArticulos.Color, StockArticulos.CodBarras, StockArticulos.CodBarras2  FROM Articulos INNER JOIN StockArticulos ON Articulos.NArticulo = StockArticulos.NArticulo WHERE    isNull(Articulos.Descatalogado,'False')='False'  ORDER BY Articulos.NArticulo", DSArticulos)


            Barra.Minimum = 0
            Barra.Maximum = DSArticulos.Tables(0).Rows.Count

            Dim cont As Integer = 1
            For Each Rs In DSArticulos.Tables(0).Rows
                Dim DSIVA As New DataSet

                ' Only the predefined IVA type is used for every article, falling back to 16; the
                ' article's own NIva is not consulted in this export.
                ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DSIVA)
                Dim PorcIva As Double
                Dim Descripcion As String
                Dim RSPrecio, PrecioIVA, PrecioCoste, PrecioCosteIVA As Double
                Dim DsPrecios, DsPreciosCostes As DataView

                If DSIVA.Tables(0).Rows.Count > 0 Then
                    PorcIva = ExtraeCampo(DSIVA.Tables(0).Rows(0).Item("Valor"), 16)
                Else
                    PorcIva = 16
                End If

                ' Prices are looked up per talla and colour exactly as in EnviarATPVTodos: offer
                ' price when the offer is active, else Precio, else 0.
                DsPrecios = New DataView(DsTarifasPVP.Tables(0), "TPV='True' and NArticulo='" & ExtraeCampo(Rs.Item("NArticulo")) & "' and Talla='" & ExtraeCampo(Rs.Item("Talla")) & "' and Color='" & ExtraeCampo(Rs.Item("Color")) & "'", "", DataViewRowState.CurrentRows)
                If DsPrecios.ToTable.Rows.Count > 0 Then
                    If ExtraeCampo(DsPrecios.ToTable.Rows(0).Item("OfertaActiva"), False) Then
                        RSPrecio = ExtraeCampo(DsPrecios.ToTable.Rows(0).Item("PrecioOferta"), 0)
                    Else
                        RSPrecio = ExtraeCampo(DsPrecios.ToTable.Rows(0).Item("Precio"), 0)
                    End If
                Else
                    RSPrecio = 0
                End If

                PrecioIVA = RSPrecio + (RSPrecio * PorcIva / 100)

                DsPreciosCostes = New DataView(DsTarifasPVP.Tables(0), "NTarifa='" & NTarifaCostes & "' and NArticulo='" & ExtraeCampo(Rs.Item("NArticulo")) & "' and Talla='" & ExtraeCampo(Rs.Item("Talla")) & "' and Color='" & ExtraeCampo(Rs.Item("Color")) & "'", "", DataViewRowState.CurrentRows)
                If DsPreciosCostes.ToTable.Rows.Count > 0 Then
                    PrecioCoste = ExtraeCampo(DsPreciosCostes.ToTable.Rows(0).Item("Precio"), 0)
                Else
                    PrecioCoste = 0
                End If

                PrecioCosteIVA = PrecioCoste + (PrecioCoste * PorcIva / 100)

                ' Talla and colour are trimmed: Nombre 'CAMISA' with talla 'M' and colour 'AZUL'
                ' give Descripcion 'M ~ AZUL' and Nombre 'CAMISA M ~ AZUL', cut to 25 characters
                ' for the TPV name.
                Descripcion = ExtraeCampo(Rs.Item("Talla")).Trim() & " ~ " & ExtraeCampo(Rs.Item("Color")).Trim()
                Dim Nombre As String = ExtraeCampo(Rs.Item("Nombre")).Trim() & " " & Descripcion

                ' CodArticulo is the counter cont; Descripcion carries the Referencia,
                ' CodigoBarras the main NArticulo, CodigoMarca stays empty and RefFab takes the
                ' first 15 characters of 'talla ~ colour'. The flags after ImpuestosR are 1, 0, 0
                ' here against 1, 1, 0 in EnviarATPVTodos.
                If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("INSERT INTO Articulos (CodArticulo,Nombre,Descripcion,CodigoFam,Observaciones,Coste,CosteR,PVP,Beneficio,Impuestos,Precio,Compuesto,LstCompuesto,CodigoBarras,CodigoMarca,RefFab,PVP1,PVP2,PVP3,PrecioActual,Recargo,ImpuestosR,PedirCantidad,PedirPrecio,PedirDescripcion,Detalle) VALUES('" & _
                                                  Format(cont, "000000") & "','" & _
                                                  Replace(IIf(Len(Nombre) > 25, Mid(Nombre, 1, 25), Nombre), "'", "´") & "','" & _
                                                  Mid(Replace(ExtraeCampo(Rs.Item("Referencia")), "'", "´"), 1, 100) & "','" & _
                                                  TextoSQL(ExtraeCampo(Rs.Item("NFamilia"))) & "','" & _
                                                  TextoSQL(Descripcion) & "'," & _
                                                  Replace(PrecioCosteIVA, ",", ".") & "," & Replace(PrecioCoste, ",", ".") & "," & Replace(PrecioIVA, ",", ".") & ",0," & Replace(PorcIva, ",", ".") & "," & Replace(RSPrecio, ",", ".") & "," & "0,'" & "||" & "','" & TextoSQL(ExtraeCampo(Rs.Item("NArticulo"))) & "','" & "" & "','" & TextoSQL(Mid(Descripcion, 1, 15)) & "'," & _
                                     "0" & "," & _
                                     "0" & "," & _
                                     "0" & "," & _
                                     "0" & "," & _
                                     "0" & "," & _
                                     Replace(PorcIva, ",", ".") & "," & _
                                     "1" & "," & _
                                     "0" & "," & _
                                     "0" & ",'" & _
                                      "" & "')", Transaccion)

                ' Both barcodes are inserted under the cont code whenever present, without the
                ' equality check EnviarATPVTodos makes.
                If ExtraeCampo(Rs.Item("CodBarras")) <> "" Then
                    If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("INSERT INTO CodigosBarras (CodArticulo,CodigoBarras) VALUES('" & _
                                                  Format(cont, "000000") & "','" & TextoSQL(ExtraeCampo(Rs.Item("CodBarras"))) & "')", Transaccion)

                End If

                If ExtraeCampo(Rs.Item("CodBarras2")) <> "" Then
                    If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("INSERT INTO CodigosBarras (CodArticulo,CodigoBarras) VALUES('" & _
                                                  Format(cont, "000000") & "','" & TextoSQL(ExtraeCampo(Rs.Item("CodBarras2"))) & "')", Transaccion)

                End If

                ' Stock rows are not summed here: each StockUbicacion row of this article, talla
                ' and colour gives its own Stock insert under the cont code.
                ConsultaSQL("Select Cantidad, Color, Talla From StockUbicacion where  NArticulo='" & TextoSQL(ExtraeCampo(Rs.Item("NArticulo"))) & "' " & _
                " and StockUbicacion.Talla" & IIf(ExtraeCampo(Rs.Item("Talla")) = "", " is null", "='" & TextoSQL(ExtraeCampo(Rs.Item("Talla"))) & "'") & _
                " and StockUbicacion.Color" & IIf(ExtraeCampo(Rs.Item("Color")) = "", " is null", "='" & TextoSQL(ExtraeCampo(Rs.Item("Color"))) & "'"), DSIVA)

                For Each Rp As DataRow In DSIVA.Tables(0).Rows
                    If MsgError = "" Then MsgError = EjecutaSQLTPVTransaccion("Insert into Stock (CodArticulo,CodAlmacen,Cantidad,GrupoTallas,Talla,GrupoColores,Color) values ('" & Format(cont, "000000") & "','01','" & Replace(ExtraeCampo(Rp.Item("Cantidad"), "0"), ",", ".") & "','','','','')", Transaccion)

                Next

                Barra.Value = Barra.Value + 1
                ' cont advances once per row, so codes follow the ORDER BY NArticulo of the query
                ' and start again at 000001 on each export, after the full delete above.
                cont = cont + 1
                Application.DoEvents()

                If MsgError <> "" Then Exit For
            Next
        Catch ex As Exception
            MsgError = ex.Message
        End Try
      
        If MsgError = "" Then
            Transaccion.Commit()
            ConexionTPV.Close()
            MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
        Else
            ConexionTPV.Close()
            MsgBox("Error pasando articulos al tpv. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " & MsgError, MsgBoxStyle.Information)
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' The timer is switched off first because the jobs run for long with DoEvents, and a further
    ''' tick processed during them would start the same job again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Timer1.Stop()

        Application.DoEvents()
        Select Case tipo
            Case 0
                ' For tipo 0 the export shape follows moduloSinTallaColor: one TPV article per
                ' grouped article row, or one per stock row keyed by a counter.
                If moduloSinTallaColor Then
                    EnviarATPVTodos()
                Else
                    EnviarATPVTodosTallaColor()
                End If

            Case 1
                EnviarATPVTodosCli()
            Case 2
                ImportarArticulos(ruta)
            Case 3
                ActualizaPrecios(ruta)
            Case 4
                ActualizaCodigosBarras(ruta)
            Case 5
                ActualizarClientes(ruta)
        End Select
    End Sub

    ''' <summary>
    ''' Creates one customer per line of the file at ruta, each with contact 01 and delivery address
    ''' 01. Without moduloSinTallaColor it only closes the form, and a missing file just closes it
    ''' too.
    ''' </summary>
    Private Sub ActualizarClientes(ByVal ruta As String)
        If Not moduloSinTallaColor Then Close() : Exit Sub

        Dim MsgError As String = ""
        Dim XCliente As String = ""
        Dim DsPoblaciones As DataSet

        If System.IO.File.Exists(ruta) Then

            Dim objReader As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)

            'Leemos el fichero para saber el número de registros
            Dim cuentareg As Integer = 0
            Dim Linea As String
            ' First pass only counts lines so the bar's Maximum equals the number of lines the
            ' second pass reads; the loop below steps the bar for every line, skipped or not.
            Do While objReader.EndOfStream <> True
                Linea = objReader.ReadLine
                cuentareg = cuentareg + 1
            Loop
            objReader.Close()

            ' Poblaciones are loaded once and searched in memory by postal code for each line.
            ConsultaSQL("Select Codigo AS NPoblacion,CPostal,NPais,NProvincia from Poblaciones", DsPoblaciones)

            Barra.Value = 0
            Barra.Maximum = cuentareg
            ' The first code is MAX(NCliente) plus one, read before the transaction; later codes
            ' are the previous one plus one without asking the database again.
            XCliente = AsignarCodigoCliente("")
            Conexion.Open()
            MsgError = ""
            Dim Transaccion As SqlClient.SqlTransaction
            IniciaTransaccion(Conexion, Transaccion)
            Dim objReader2 As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)
            Try
                Do While Not objReader2.EndOfStream
                    Linea = objReader2.ReadLine()
                    Dim Datos() As String = Linea.Split(";")

                    ' A line needs at least nine semicolon-separated fields to be imported;
                    ' shorter lines are skipped but still step the bar.
                    If Datos.Length >= 9 Then
                        Dim Cp As Object = ""
                        Dim NPob As Object = "null"
                        Dim NProv As String = "null"
                        Dim NPais As Object = "null"
                        Dim Dv As DataView

                        ' Field 2 holds text with a dash before the postal code: for 'CALLE X -
                        ' 28001' the trimmed part after the first dash is 28001, and the first
                        ' población with that CPostal gives the quoted población, provincia and
                        ' país codes and Cp. With no match the codes are the word null.
                        If Datos(2) <> "" And Datos(2).Split("-").Length > 1 Then
                            Dv = New DataView(DsPoblaciones.Tables(0), "CPostal='" & Datos(2).Split("-")(1).Trim() & "'", "", DataViewRowState.CurrentRows)

                            If Dv.ToTable.Rows.Count > 0 Then
                                NPob = "'" & TextoSQL(ExtraeCampo(Dv.ToTable.Rows(0).Item("NPoblacion"))) & "'"
                                NProv = "'" & TextoSQL(ExtraeCampo(Dv.ToTable.Rows(0).Item("NProvincia"))) & "'"
                                NPais = "'" & TextoSQL(ExtraeCampo(Dv.ToTable.Rows(0).Item("NPais"))) & "'"
                                Cp = ExtraeCampo(Dv.ToTable.Rows(0).Item("CPostal"))
                            Else
                                NPob = "null"
                                NProv = "null"
                                NPais = "null"
                            End If
                        End If

                        ' Fields 11 to 13 are appended as labelled pieces with no separator:
                        ' '9-14' and '16-19' give 'HORARIO MAÑANA 9-14HORARIO TARDE 16-19'.
                        Dim Comentarios As String = ""
                        If Datos.Length >= 12 Then
                            Comentarios = "HORARIO MAÑANA " & Datos(11)
                            If Datos.Length >= 13 Then
                                Comentarios = Comentarios & "HORARIO TARDE " & Datos(12)
                                If Datos.Length >= 14 Then
                                    Comentarios = Comentarios & "COMENTARIOS " & Datos(13)
                                End If
                            End If
                        End If
                        ' NPob, NPais and NProv go in without quotes because each already holds
                        ' either a quoted value or the word null.
                        If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert Into Clientes (NCliente,Nombre,Nif,Direccion,CPostal,Telefono,Telefono2,Fax,NPoblacion,NPais,NProvincia,Observaciones) Values ('" & XCliente & "','" & SqlStr(Datos(0)) & "','" & SqlStr(Datos(3)) & "','" & SqlStr(Datos(1)) & "','" & TextoSQL(Cp) & "','" & SqlStr(Datos(5)) & "','" & SqlStr(Datos(6)) & "','" & SqlStr(Datos(7)) & "'," & NPob & "," & NPais & "," & NProv & ",'" & SqlStr(Comentarios) & "')", Transaccion)

                        If Datos(4) <> "" Then
                            ' The contact is created only when field 4 is not empty, numbered 01,
                            ' with its name cut to 100 characters.
                            If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert Into ContactosCliente (NCliente,NContacto,Nombre) values ('" & XCliente & "','" & "01" & "','" & Mid(SqlStr(Datos(4)), 1, 100) & "')", Transaccion)

                        End If

                        ' Field 9 is resolved the same way for the delivery address; when it has
                        ' no dash, the codes and Cp found for field 2 carry over to the address.
                        If Datos(9) <> "" And Datos(9).Split("-").Length > 1 Then
                            Dv = New DataView(DsPoblaciones.Tables(0), "CPostal='" & Datos(9).Split("-")(1).Trim() & "'", "", DataViewRowState.CurrentRows)

                            If Dv.ToTable.Rows.Count > 0 Then
                                NPob = "'" & TextoSQL(ExtraeCampo(Dv.ToTable.Rows(0).Item("NPoblacion"))) & "'"
                                NProv = "'" & TextoSQL(ExtraeCampo(Dv.ToTable.Rows(0).Item("NProvincia"))) & "'"
                                NPais = "'" & TextoSQL(ExtraeCampo(Dv.ToTable.Rows(0).Item("NPais"))) & "'"

                                Cp = ExtraeCampo(Dv.ToTable.Rows(0).Item("CPostal"))
                            Else
                                NPob = "null"
                                NProv = "null"
                                NPais = "null"
                            End If
                        End If

                        If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert Into DireccionesEntregaCliente (NCliente,NDireccion,Direccion,CPostal,NPoblacion,NPais,NProvincia) values ('" & XCliente & "','" & "01" & "','" & Mid(SqlStr(Datos(8)), 1, 100) & "','" & TextoSQL(Cp) & "'," & NPob & "," & NPais & "," & NProv & ")", Transaccion)

                        ' The next code is this one plus one in six digits, 000041 becoming
                        ' 000042; it advances only when a line was imported, so skipped lines
                        ' leave no gap.
                        XCliente = AsignarCodigoCliente(XCliente)
                    End If
                    Barra.Value = Barra.Value + 1
                    Application.DoEvents()

                    If MsgError <> "" Then Exit Do
                Loop
            Catch ex As Exception
                MsgError = ex.Message
            Finally
                ' The reader is closed whether the loop finished, stopped on an error or threw.
                objReader2.Close()
            End Try

            If MsgError = "" Then
                Transaccion.Commit()
                Conexion.Close()
                MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
            Else
                Conexion.Close()
                MsgBox("Error importando clientes. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " & MsgError, MsgBoxStyle.Information)
            End If

        End If

        Me.Close()
    End Sub
    ''' <summary>
    ''' With a code given, returns it plus one padded to six digits; with an empty string, reads
    ''' MAX(NCliente) plus one, or 000001 when there are no customers. A non-numeric code makes CInt
    ''' throw.
    ''' </summary>
    Private Function AsignarCodigoCliente(ByVal NCliente As String) As String
        If NCliente <> "" Then
            Return Format(CInt(NCliente) + 1, "000000")
        Else
            Dim Ds As New DataSet
            ConsultaSQL("SELECT MAX(NCliente) as Maximo FROM Clientes", Ds)
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0)) = "" Then
                Return "000001"
            Else
                Return Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0)) + 1, "000000")
            End If
        End If
    End Function

    ''' <summary>
    ''' Each line 'referencia;barcode' sets CodBarras2 of the article with that Referencia; lines
    ''' with fewer than two fields, an unknown reference or a blank barcode change nothing but still
    ''' step the bar.
    ''' </summary>
    Private Sub ActualizaCodigosBarras(ByVal ruta As String)
        If Not moduloSinTallaColor Then Close() : Exit Sub

        Dim MsgError As String = ""
        Dim XArticulo As String = ""
        Dim DSArticulos As DataSet

        If System.IO.File.Exists(ruta) Then

            Dim objReader As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)

            'Leemos el fichero para saber el número de registros
            Dim cuentareg As Integer = 0
            Dim Linea As String

            Do While objReader.EndOfStream <> True
                Linea = objReader.ReadLine
                cuentareg = cuentareg + 1
            Loop
            objReader.Close()

            ' Articles are read once and matched by Referencia in memory, so the file is never
            ' checked against the database line by line.
            ConsultaSQL("Select NArticulo,Referencia from Articulos", DSArticulos)

            Barra.Value = 0
            Barra.Maximum = cuentareg

            Conexion.Open()
            MsgError = ""
            Dim Transaccion As SqlClient.SqlTransaction
            IniciaTransaccion(Conexion, Transaccion)
            Dim objReader2 As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)
            Try
                Do While Not objReader2.EndOfStream
                    Linea = objReader2.ReadLine()
                    Dim Datos() As String = Linea.Split(";")

                    If Datos.Length >= 2 Then
                        ' If several articles share a Referencia, only the first row of the view
                        ' gets the barcode.
                        Dim Dv As DataView = New DataView(DSArticulos.Tables(0), "Referencia='" & TextoSQL(Datos(0)) & "'", "", DataViewRowState.CurrentRows)


                        If Dv.ToTable.Rows.Count > 0 Then
                            Dim NArticulo As String = Dv.ToTable.Rows(0).Item("Narticulo")

                            If Datos(1).Trim <> "" Then
                                ' The update hits every almacén row of the article with talla
                                ' NINGUNA and colour NINGUNO, the shape ImportarArticulos creates;
                                ' quotes in the barcode are doubled.
                                If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Update StockArticulos set CodBarras2='" & Replace(Datos(1), "'", "''") & "' Where  NArticulo='" & TextoSQL(NArticulo) & "' and Talla='NINGUNA' and Color='NINGUNO'", Transaccion)

                            End If
                        End If
                    End If

                    Barra.Value = Barra.Value + 1
                    Application.DoEvents()

                    If MsgError <> "" Then Exit Do
                Loop
            Catch ex As Exception
                MsgError = ex.Message
            Finally
                objReader2.Close()
            End Try

            If MsgError = "" Then
                Transaccion.Commit()
                Conexion.Close()
                MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
            Else
                Conexion.Close()
                MsgBox("Error importando articulos. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " & MsgError, MsgBoxStyle.Information)
            End If

        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Each line 'referencia;price;tpv price' updates the article's price in the default tarifa
    ''' and, when a third field is present, in the TPV tarifa. Both tarifas must exist, otherwise a
    ''' message is shown, the form closes and the file is not read.
    ''' </summary>
    Private Sub ActualizaPrecios(ByVal ruta As String)
        If Not moduloSinTallaColor Then Close() : Exit Sub

        Dim MsgError As String = ""
        Dim XArticulo As String = ""
        Dim DSArticulos As DataSet

        If System.IO.File.Exists(ruta) Then

            Dim objReader As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)
            Dim DsTarifa As DataSet
            Dim Tarifa, TarifaTPV As String
            Dim Salir As Boolean

            ' The first tarifa marked Defecto is used; a missing one only sets Salir here, so both
            ' missing tarifas are reported before leaving.
            ConsultaSQL("Select * from Tarifas Where Defecto='True'", DsTarifa)
            If DsTarifa.Tables(0).Rows.Count > 0 Then
                Tarifa = ExtraeCampo(DsTarifa.Tables(0).Rows(0).Item("NTarifa"))
            Else
                MsgBox("Debe indicar una tarifa como tarifa por defecto para poder guardar los precios.", MsgBoxStyle.Information)
                Salir = True
                Close()
            End If

            ConsultaSQL("Select * from Tarifas Where TPV='True'", DsTarifa)
            If DsTarifa.Tables(0).Rows.Count > 0 Then
                TarifaTPV = ExtraeCampo(DsTarifa.Tables(0).Rows(0).Item("NTarifa"))
            Else
                MsgBox("Debe indicar una tarifa como tarifa para ventas en TPV para poder guardar los precios.", MsgBoxStyle.Information)
                Salir = True
                Close()
            End If

            ' The reader opened above is closed before leaving so the file is not kept open.
            If Salir Then objReader.Close() : Exit Sub

            'Leemos el fichero para saber el número de registros
            Dim cuentareg As Integer = 0
            Dim Linea As String

            Do While objReader.EndOfStream <> True
                Linea = objReader.ReadLine
                cuentareg = cuentareg + 1
            Loop
            objReader.Close()

            ConsultaSQL("Select NArticulo,Referencia from Articulos", DSArticulos)

            Barra.Value = 0
            Barra.Maximum = cuentareg

            Conexion.Open()
            MsgError = ""
            Dim Transaccion As SqlClient.SqlTransaction
            IniciaTransaccion(Conexion, Transaccion)
            Dim objReader2 As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)
            Try
                Do While Not objReader2.EndOfStream
                    Linea = objReader2.ReadLine()
                    Dim Datos() As String = Linea.Split(";")

                    If Datos.Length >= 2 Then
                        Dim Dv As DataView = New DataView(DSArticulos.Tables(0), "Referencia='" & TextoSQL(Datos(0)) & "'", "", DataViewRowState.CurrentRows)


                        If Dv.ToTable.Rows.Count > 0 Then
                            Dim NArticulo As String = Dv.ToTable.Rows(0).Item("Narticulo")


                            If Datos(1).Trim <> "" Then
                                ' The price text loses the euro sign and every dot, and its comma
                                ' becomes the decimal point: '1.234,50 €' becomes 1234.50, while
                                ' '12.50' becomes 1250. Text that is then not numeric leaves that
                                ' price unchanged.
                                Dim Precio As String = Replace(Replace(Replace(Datos(1), "€", "").Trim, ".", ""), ",", ".")
                                If IsNumeric(Precio) Then
                                    ' Only existing NINGUNA/NINGUNO price rows are updated; an
                                    ' article with no row in that tarifa stays without a price.
                                    If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Update TarifasArticulos set Precio='" & IIf(Precio = "", "0", Precio) & "' Where NTarifa='" & TextoSQL(Tarifa) & "' and NArticulo='" & TextoSQL(NArticulo) & "' and Talla='NINGUNA' and Color='NINGUNO'", Transaccion)

                                End If
                            End If

                            ' The TPV price is optional: a line with only two fields updates just
                            ' the default tarifa.
                            If Datos.Length > 2 AndAlso Datos(2).Trim <> "" Then
                                Dim Precio As String = Replace(Replace(Replace(Datos(2), "€", "").Trim, ".", ""), ",", ".")
                                If IsNumeric(Precio) Then
                                    If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Update TarifasArticulos set Precio='" & IIf(Precio = "", "0", Precio) & "' Where NTarifa='" & TextoSQL(TarifaTPV) & "' and NArticulo='" & TextoSQL(NArticulo) & "' and Talla='NINGUNA' and Color='NINGUNO'", Transaccion)

                                End If
                            End If
                        End If
                    End If

                    Barra.Value = Barra.Value + 1
                    Application.DoEvents()

                    If MsgError <> "" Then Exit Do
                Loop
            Catch ex As Exception
                MsgError = ex.Message
            Finally
                objReader2.Close()
            End Try

            If MsgError = "" Then
                Transaccion.Commit()
                Conexion.Close()
                MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
            Else
                Conexion.Close()
                MsgBox("Error importando articulos. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " & MsgError, MsgBoxStyle.Information)
            End If

        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates one article per line with more than three fields, read as
    ''' page;referencia;name;price;TPV price;brand;family;units per pack;IVA;surcharge. Each gets
    ''' stock rows with talla NINGUNA and colour NINGUNO in every almacén, a Uni measure of 1 and
    ''' prices in the default and TPV tarifas.
    ''' </summary>
    Private Sub ImportarArticulos(ByVal ruta As String)
        If Not moduloSinTallaColor Then Close() : Exit Sub

        Dim MsgError As String = ""
        Dim XArticulo As String = ""
        Dim DsAlmacenes, DsMarcas, DsFamilias, DsIvas As DataSet
        Dim IVA, TarifaTPV, Tarifa As String
        Dim NRegistro As Integer
        Dim Salir As Boolean

        If System.IO.File.Exists(ruta) Then

            Dim objReader As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)
            Dim DsTarifa As DataSet

            ' Three things must exist before importing: a default tarifa, a predefined IVA type
            ' and a TPV tarifa; each missing one shows its own message before the form closes.
            ConsultaSQL("Select * from Tarifas Where Defecto='True'", DsTarifa)
            If DsTarifa.Tables(0).Rows.Count > 0 Then
                Tarifa = ExtraeCampo(DsTarifa.Tables(0).Rows(0).Item("NTarifa"))
            Else
                MsgBox("Debe indicar una tarifa como tarifa por defecto para poder guardar los precios.", MsgBoxStyle.Information)
                Salir = True
                Close()
            End If

            ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DsTarifa)
            If DsTarifa.Tables(0).Rows.Count > 0 Then
                IVA = ExtraeCampo(DsTarifa.Tables(0).Rows(0).Item("NIVA"))
            Else
                MsgBox("Debe indicar un iva por defecto para poder guardar los precios.", MsgBoxStyle.Information)
                Salir = True
                Close()
            End If

            ConsultaSQL("Select * from Tarifas Where TPV='True'", DsTarifa)
            If DsTarifa.Tables(0).Rows.Count > 0 Then
                TarifaTPV = ExtraeCampo(DsTarifa.Tables(0).Rows(0).Item("NTarifa"))
            Else
                MsgBox("Debe indicar una tarifa como tarifa para ventas en TPV para poder guardar los precios.", MsgBoxStyle.Information)
                Salir = True
                Close()
            End If
            If Salir Then objReader.Close() : Exit Sub

            'Leemos el fichero para saber el número de registros
            Dim cuentareg As Integer = 0
            Dim Linea As String
            Do While objReader.EndOfStream <> True
                Linea = objReader.ReadLine
                cuentareg = cuentareg + 1
            Loop
            objReader.Close()

            ConsultaSQL("Select NAlmacen from Almacenes", DsAlmacenes)
            ConsultaSQL("Select NMarca,Marca From Marcas", DsMarcas)
            ' Brands get Marca as primary key so Rows.Find can look one up by the name in field 5;
            ' families are keyed by Nombre for field 6 in the same way.
            Dim Pk(1) As DataColumn
            Pk(0) = DsMarcas.Tables(0).Columns("Marca")
            DsMarcas.Tables(0).PrimaryKey = Pk
            Dim Keys(0) As Object
            Dim RsMarca, RsFamilia, RsIva As DataRow
            RsMarca = Nothing
            ConsultaSQL("Select * From Familias", DsFamilias)
            Dim PkFam(1) As DataColumn
            PkFam(0) = DsFamilias.Tables(0).Columns("Nombre")
            DsFamilias.Tables(0).PrimaryKey = PkFam
            Dim KeyFam(0) As Object
            RsFamilia = Nothing
            ' IVA types are keyed by the pair Valor and ValorRecargo, nulls read as '0', so a
            ' line's fields 8 and 9 find the type with that rate and surcharge.
            ConsultaSQL("Select NIva,IsNUll(Valor,'0') As Valor,IsNUll(ValorRecargo,'0') As ValorRecargo From TiposIva", DsIvas)
            Dim PkIva(2) As DataColumn
            PkIva(0) = DsIvas.Tables(0).Columns("Valor")
            PkIva(1) = DsIvas.Tables(0).Columns("ValorRecargo")
            DsIvas.Tables(0).PrimaryKey = PkIva
            Dim KeyIva(1) As Object
            RsIva = Nothing
            Barra.Value = 0
            Barra.Maximum = cuentareg
            ' The first article number is read before the transaction opens; each following one is
            ' computed from the previous one.
            XArticulo = AsignarCodigo("")
            Conexion.Open()
            MsgError = ""
            Dim Transaccion As SqlClient.SqlTransaction
            IniciaTransaccion(Conexion, Transaccion)
            Dim objReader2 As New System.IO.StreamReader(ruta, System.Text.Encoding.Default)
            Try
                Do While Not objReader2.EndOfStream
                    Linea = objReader2.ReadLine()
                    Dim Datos() As String = Linea.Split(";")

                    ' Fields 0 to 3 are required; every later field is optional and checked by
                    ' length before use.
                    If Datos.Length > 3 Then
                        ' Field 7, when numeric, is stored as UdsPaquete; otherwise 0.
                        NRegistro = 0
                        If Datos.Length > 7 Then
                            If IsNumeric(Datos(7)) Then NRegistro = CInt(Datos(7))
                        End If

                        Dim Marca As Object = "null"
                        Dim Familia As String = "null"

                        If Datos.Length > 5 Then
                            Keys(0) = Datos(5)
                            RsMarca = DsMarcas.Tables(0).Rows.Find(Keys)
                            If Not RsMarca Is Nothing Then
                                ' A brand or family found is written as a quoted two-digit code (3
                                ' becomes '03'); one not found leaves the unquoted word null.
                                Marca = "'" & Format(CInt(ExtraeCampo(RsMarca.Item("NMarca"), 0)), "00") & "'"
                            End If
                        End If
                        If Datos.Length > 6 Then
                            KeyFam(0) = Datos(6)
                            RsFamilia = DsFamilias.Tables(0).Rows.Find(KeyFam)
                            If Not RsFamilia Is Nothing Then
                                Familia = "'" & Format(CInt(ExtraeCampo(RsFamilia.Item("NFamilia"), 0)), "00") & "'"
                            End If
                        End If
                        Dim PorcIva As String = "null"
                        ' The IVA type is the one matching rate and surcharge from fields 8 and 9,
                        ' a missing field 9 counting as 0; a miss, a non-numeric rate or a short
                        ' line falls back to the predefined IVA read at the start.
                        If Datos.Length > 8 Then
                            If IsNumeric(Datos(8)) Then
                                KeyIva(0) = IIf(IsNumeric(Datos(8)), Replace(Datos(8), ",", "."), "0")
                                If Datos.Length > 9 Then
                                    KeyIva(1) = IIf(IsNumeric(Datos(9)), Replace(Datos(9), ",", "."), "0")
                                Else
                                    KeyIva(1) = "0"
                                End If
                                RsIva = DsIvas.Tables(0).Rows.Find(KeyIva)
                                If Not RsIva Is Nothing Then
                                    PorcIva = "'" & Format(CInt(ExtraeCampo(RsIva.Item("NIva"), 0)), "00") & "'"
                                Else
                                    PorcIva = "'" & TextoSQL(IVA) & "'"
                                End If
                            Else
                                PorcIva = "'" & TextoSQL(IVA) & "'"
                            End If
                        Else
                            PorcIva = "'" & TextoSQL(IVA) & "'"
                        End If
                        ' Name and reference are cut to 100 and 50 characters with quotes turned
                        ' into ´; Unidad, Tallas, the groups and the model get fixed values, and
                        ' field 0 goes into Observaciones after 'PAGINA CATÁLOGO : '.
                        If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert into Articulos (NArticulo,Nombre,Referencia,Unidad,UdsPaquete,NIva,NMarca,NFamilia,Referencia2,Tallas,NGrupoTallas,NGrupoColores,NModelo,Observaciones) values ('" & XArticulo & "','" & Replace(Mid(Datos(2), 1, 100), "'", "´") & "','" & Replace(Mid(Datos(1), 1, 50), "'", "´") & "','2','" & NRegistro & "'," & PorcIva & "," & Marca & "," & Familia & ",'','True','00','00','01','" & "PAGINA CATÁLOGO : " & Replace(Datos(0), "'", "''") & "')", Transaccion)

                        For Each Rs As DataRow In DsAlmacenes.Tables(0).Rows
                            ' The article's own number is also written as its barcode in every
                            ' almacén.
                            If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert into StockArticulos (NArticulo,Nalmacen,Color,Talla,StockAct,CodBarras) Values ('" & XArticulo & "','" & TextoSQL(ExtraeCampo(Rs.Item("NAlmacen"))) & "','NINGUNO','NINGUNA','0','" & XArticulo & "')", Transaccion)
                        Next
                        If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert into MedidasArticulos (NArticulo,NMedida,Color,Talla,Cantidad) Values ('" & XArticulo & "','Uni','NINGUNO','NINGUNA','1')", Transaccion)

                        If Datos(3).Trim <> "" Then
                            ' The price text is cleaned exactly as in ActualizaPrecios and goes
                            ' into the default tarifa; field 4 goes into the TPV tarifa the same
                            ' way.
                            Dim Precio As String = Replace(Replace(Replace(Datos(3), "€", "").Trim, ".", ""), ",", ".")
                            If IsNumeric(Precio) Then
                                If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert into TarifasArticulos (NTarifa,NArticulo,Talla,Color,Precio) values ('" & TextoSQL(Tarifa) & "','" & XArticulo & "','NINGUNA','NINGUNO','" & IIf(Precio = "", "0", Precio) & "')", Transaccion)

                            End If
                        End If

                        If Datos.Length > 4 AndAlso Datos(4).Trim <> "" Then
                            Dim Precio As String = Replace(Replace(Replace(Datos(4), "€", "").Trim, ".", ""), ",", ".")
                            If IsNumeric(Precio) Then
                                If MsgError = "" Then MsgError = EjecutaSQLTransaccion("Insert into TarifasArticulos (NTarifa,NArticulo,Talla,Color,Precio) values ('" & TextoSQL(TarifaTPV) & "','" & XArticulo & "','NINGUNA','NINGUNO','" & IIf(Precio = "", "0", Precio) & "')", Transaccion)

                            End If
                        End If

                    End If
                    Barra.Value = Barra.Value + 1
                    Application.DoEvents()
                    ' The number advances on every line, imported or not, so a skipped line leaves
                    ' a gap in the article numbers.
                    XArticulo = AsignarCodigo(XArticulo)

                    If MsgError <> "" Then Exit Do
                Loop
            Catch ex As Exception
                MsgError = ex.Message
            Finally
                objReader2.Close()
            End Try

            If MsgError = "" Then
                Transaccion.Commit()
                Conexion.Close()
                MsgBox("Importación finalizada correctamente", MsgBoxStyle.Information)
            Else
                Conexion.Close()
                MsgBox("Error importando articulos. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " & MsgError, MsgBoxStyle.Information)
            End If

        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike AsignarCodigoCliente, numbers are not padded: an empty input reads MAX(NArticulo)
    ''' plus one, or 1 when the maximum reads as 0; a given number plus one comes back as plain
    ''' text, so 41 gives '42'.
    ''' </summary>
    Private Function AsignarCodigo(ByVal NArticulo As String) As String
        Dim Ds As New DataSet
        If NArticulo = "" Then
            ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM Articulos", Ds)
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), 0) = 0 Then
                Return 1
            Else
                Return ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), 0) + 1
            End If
        Else
            Return CDbl(NArticulo) + 1
        End If
    End Function

    ''' <summary>
    ''' Doubles single quotes so a value stays inside a SQL string literal; Convert.ToString gives
    ''' an empty string for Nothing or DBNull, so null fields are written as ''.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

End Class
