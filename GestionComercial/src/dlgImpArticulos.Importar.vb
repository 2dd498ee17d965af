Imports System.Data.SqlClient
Imports System.IO

Partial Public Class dlgImpArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports the rows of dgArticulos into the database inside one SQL transaction, so either
    ''' every statement of the run is committed or none is. Before the transaction starts, it reads
    ''' the next free article number and checks the supplier. It also marks each reference's rows
    ''' with whether they share one sale price, and loads families, subfamilies, brands, sizes,
    ''' colours, VAT types and warehouses into memory. Each marked row then either creates an
    ''' article for an unseen reference or reuses the stored one, and then adds or updates its
    ''' size/colour combination in the stock, measure, supplier, cost and tariff tables. Every
    ''' insert is also added to the in-memory tables, so later rows see what earlier rows created
    ''' without querying again.
    ''' </summary>
    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        Dim dsArt As DataSet
        Dim sSql As String
        Dim dsProveedores As DataSet
        Dim dsFamilias As DataSet
        Dim dsSubfamilias As DataSet
        Dim dsMarcas As DataSet
        ' Answering No leaves the grid and the database untouched, since nothing has been queried
        ' yet.
        If MsgBox("Se van a importar los artículos de la lista, las referencias existentes no se importarán y se marcaran en amarillo en la lista. Los articulos sin familia asignados tampoco se importarán y se marcarán en rojo." & vbCrLf & "¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ComprobarDatos()

        ' The bar counts every grid row, marked or not, because the loop below advances it once
        ' per row.
        Barra.Value = 0
        Barra.Maximum = dgArticulos.Rows.Count
        lbEspera.Text = "Importando Datos Espere..."
        lbEspera.Visible = True
        ' DoEvents lets the label and the bar repaint before the long synchronous work holds the
        ' UI thread.
        Application.DoEvents()

        ' New article numbers are handed out from this counter in memory, one per inserted
        ' article, instead of being read back from the database after each insert.
        Dim CodArticulo As Integer
        Dim ReferenciaArticulo As String
        ' Reused for each reference in the pass below and reset to True before each reference is
        ' checked.
        Dim PreciosUnicos As Boolean = True

        ' Holds one row per article and distinct size/colour pair found in StockArticulos. The
        ' INNER JOIN drops articles that have no stock rows at all, so such a reference is treated
        ' as new below. Each grid row asks this table two questions: does the reference exist, and
        ' does its size/colour combination exist.
        ConsultaSQL("Select a.NArticulo,a.Referencia,a.NGrupoTallas,a.NGrupoColores,s.Talla,s.Color From Articulos a INNER JOIN (SELECT NArticulo,Talla,Color FROM StockArticulos GROUP BY NArticulo,Talla,Color) s ON a.NArticulo=s.NArticulo ", dsArt)
        ' dsProveedores only holds the maximum here; the supplier query below replaces its
        ' contents.
        ConsultaSQL("SELECT MAX(NArticulo) as Maximo FROM Articulos", dsProveedores)
        ' An empty maximum starts numbering at 1; otherwise numbering continues after it, e.g. a
        ' maximum of 57 makes the first new article 58.
        If CStr(ExtraeCampo(dsProveedores.Tables(0).Rows(0).Item(0), "")) = "" Then
            CodArticulo = 1
        Else
            CodArticulo = ExtraeCampo(dsProveedores.Tables(0).Rows(0).Item(0), 0) + 1
        End If

        ConsultaSQL("Select * from Proveedores Where NProveedor='" & SqlStr(CStr(lbProveedor.Tag)) & "'", dsProveedores)
        ' A provider reference needs a real supplier. The And evaluates both sides. The check runs
        ' before the log file and the transaction exist, so exiting here only has to reset the UI.
        If txtRefProv.Text <> "" And dsProveedores.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe indicar un proveedor valido para insertar la referencia de proveedor", MsgBoxStyle.Exclamation)
            lbEspera.Visible = False
            Barra.Value = 0
            Exit Sub
        End If

        ' Decides for each reference whether all its rows share one sale price and stores the
        ' answer as a Boolean in the cPrecioV Tag of each of its rows. The article insert later
        ' writes it into PreciosUnicos and EscandalloUnico.
        For Each rowArt As DataGridViewRow In dgArticulos.Rows
            ' Work only starts when the reference differs from the previous row's, so a run of
            ' rows with one reference is handled once.
            If ReferenciaArticulo <> rowArt.Cells(cReferencia.Name).Value Then
                ReferenciaArticulo = rowArt.Cells(cReferencia.Name).Value
                ' A Tag that already holds a Boolean means the reference was decided, including on
                ' an earlier click of the button, so it is not recomputed.
                If rowArt.Cells(cPrecioV.Name).Tag Is Nothing Then
                    PreciosUnicos = True
                    For Each row2 As DataGridViewRow In dgArticulos.Rows
                        ' Compares each still-undecided row of the same reference with the current
                        ' row's price after TextoNumerico and CDec. For prices 10 and 10 the flag
                        ' stays True; for 10 and 12 it becomes False and the scan stops.
                        If (row2.Cells(cReferencia.Name).Value = rowArt.Cells(cReferencia.Name).Value And row2.Cells(cPrecioV.Name).Tag Is Nothing) And (CDec(TextoNumerico(row2.Cells(cPrecioV.Name).Value)) <> CDec(TextoNumerico(rowArt.Cells(cPrecioV.Name).Value))) Then
                            PreciosUnicos = False
                            Exit For
                        End If
                    Next
                    ' Writes the result to every row of the reference. Later rows of that
                    ' reference, even non-consecutive ones, then find a non-Nothing Tag and are
                    ' skipped.
                    For Each rowX As DataGridViewRow In dgArticulos.Rows
                        If rowX.Cells(cReferencia.Name).Value = rowArt.Cells(cReferencia.Name).Value Then
                            rowX.Cells(cPrecioV.Name).Tag = PreciosUnicos
                        End If
                    Next
                End If
            End If
        Next


        Dim dtTallas As New DataTable
        Dim dtColores As New DataTable
        Dim dtAlmacenes As New DataTable
        Dim dtIVA As New DataTable

        ' Lookup tables are read once; the loop filters them with DataViews instead of querying
        ' for each row.
        ConsultaSQL("Select NFamilia,Nombre from Familias", dsFamilias)
        ConsultaSQL("Select NFamilia,NSubfamilia,Nombre from Subfamilias", dsSubfamilias)
        ConsultaSQL("Select NMarca,Marca as Nombre from Marcas", dsMarcas)
        ConsultaSQL("Select NGrupoTallas, Talla from Tallas", dtTallas, -1)
        ConsultaSQL("Select NGrupoColores, Color from Colores", dtColores, -1)
        ' Ordering by Predefinido DESC puts the predefined VAT type first, so row 0 serves as the
        ' fallback when a row's VAT code is not found.
        ConsultaSQL("Select NIva, Valor from TiposIva ORDER BY Predefinido DESC", dtIVA, -1)
        ConsultaSQL("Select * from Almacenes", dtAlmacenes, -1)
        'Sacar la medida por defecto.
        Dim dtMed As New DataTable
        ' "Uni" is kept when UnidadesMedida has no row flagged Defecto. The value goes into every
        ' measure row inserted below.
        Dim MedDef As String = "Uni"
        ConsultaSQL("Select NMedida from UnidadesMedida Where Defecto='True'", dtMed, -1)
        If dtMed.Rows.Count > 0 Then
            MedDef = dtMed.Rows(0).Item("NMedida")
        End If

        'Fichero de registro.
        Dim TextoLog As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Log_Importacion" & Format(Now, "ddMMyyyy_HHmmss") & ".txt"
        ' The writer opens here and is closed on both the success path and the error path below.
        ' The connection-failure path also closes it before rethrowing.
        Dim wrfic As New StreamWriter(TextoLog)
        ' Set when any row is skipped for lacking a family. It chooses between the warning and the
        ' success message at the end.
        Dim AlgunosConPosibleError As Boolean = False

        'Transaccion.
        Dim cnx As New SqlConnection(CadenaConexion)

        ' One command object carries every statement; only CommandText changes between executions.
        Dim cmd As SqlCommand = cnx.CreateCommand()


        ' -----------------
        ' Create the metatag configuration.
        Dim config As New clsConfiguracionMetatags()


        ' ----------------------
        ' Start a local transaction.
        Dim sqlTran As SqlTransaction = Nothing
        ' Opening the connection and calling BeginTransaction are kept apart from the main Try. A
        ' failure here closes the log and the connection and rethrows, without trying to roll back
        ' a transaction that doesn't exist.
        Try
            cnx.Open()
            sqlTran = cnx.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
        Catch
            wrfic.Close()
            cnx.Close()
            Throw
        End Try

        ' Enlist the command in the current transaction.
        cmd.Connection = cnx
        ' SqlClient requires a command on a connection with a pending local transaction to carry
        ' that transaction, otherwise ExecuteNonQuery throws. So this must be set before the loop.
        cmd.Transaction = sqlTran

        ' Declared outside the loop so the Catch can still report the row being processed when the
        ' exception occurred.
        Dim row As DataGridViewRow
        Try

            For Each row In dgArticulos.Rows
                ' Only rows whose cMarcar value passes ExtraeCampo as True are imported; the rest
                ' just advance the progress bar.
                If ExtraeCampo(row.Cells(cMarcar.Index).Value, True) = True Then
                    Dim ActualizarArticulo As Boolean = False
                    ' Stays 0 when the row yields no article (no family). The combination step
                    ' below then does nothing for this row.
                    Dim NArticuloActualizar As Integer = 0
                    Dim NGrupoTallasActualizar As Object = ""
                    Dim NGrupoColoresActualizar As String = ""
                    ' For a new article the size and colour groups come from the grid Tags; for an
                    ' existing one the stored groups replace them further down.
                    NGrupoTallasActualizar = CStr(row.Cells(cGrupoTallas.Name).Tag)
                    NGrupoColoresActualizar = row.Cells(cGrupoColores.Name).Tag

                    ' A reference with no rows in dsArt counts as a new article. A reference
                    ' created by an earlier grid row is already in dsArt and counts as existing.
                    Dim dvArt As New DataView(dsArt.Tables(0), "Referencia='" & SqlStr(CStr(row.Cells(cReferencia.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                    If dvArt.ToTable.Rows.Count <= 0 Then
                        ActualizarArticulo = False

                        ' These hold codes as strings, with "" meaning none. IsNumeric later turns
                        ' "" into SQL NULL.
                        Dim CodFam As Object = ""
                        Dim CodSub As Object = ""
                        Dim CodMarca As Object = ""
                        Dim CodTemp As Object = ""
                        Dim CodCat As Object = ""
                        Dim CodTipoIVA As Object = ""
                        Dim CodSubcuenta As String = ""

                        ' A code in the Tag wins. Otherwise the family is looked up by its name
                        ' cut to 50 characters, and created if no family has that name. With
                        ' neither Tag nor name, CodFam stays "" and the row is not imported.
                        If CStr(row.Cells(cFamilia.Name).Tag) <> "" Then
                            CodFam = CStr(row.Cells(cFamilia.Name).Tag)
                        ElseIf CStr(row.Cells(cFamilia.Name).Value) <> "" Then
                            Dim dvFam As New DataView(dsFamilias.Tables(0), "Nombre='" & SqlStr(Mid(row.Cells(cFamilia.Name).Value, 1, 50)) & "'", "", DataViewRowState.CurrentRows)
                            If dvFam.ToTable.Rows.Count > 0 Then
                                CodFam = CStr(ExtraeCampo(dvFam.ToTable.Rows(0).Item("NFamilia"), ""))
                            Else
                                'En vez de ponerla a '' la planteamos de crearla en la tabla y ponerle el codigo que se haya creado.
                                Dim CodNuevo As Integer
                                ' The new code is the in-memory maximum plus one, and its
                                ' Referencia is that code padded to four digits, e.g. 7 becomes
                                ' "0007". Adding the row to dsFamilias keeps the maximum current,
                                ' so a second unknown family gets 8, and a later row with the same
                                ' name finds this one.
                                CodNuevo = ExtraeCampo(dsFamilias.Tables(0).Compute("MAX(NFamilia)", ""), 0) + 1
                                sSql = "Insert into Familias (NFamilia,Referencia,Nombre) values ('" & CodNuevo & "','" & CStr(CodNuevo).PadLeft(4, "0") & "','" & SqlStr(Mid(row.Cells(cFamilia.Name).Value, 1, 50)) & "')"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                                Dim drFamia As DataRow
                                drFamia = dsFamilias.Tables(0).NewRow
                                drFamia.Item("NFamilia") = CodNuevo
                                drFamia.Item("Nombre") = Mid(row.Cells(cFamilia.Name).Value, 1, 50)
                                dsFamilias.Tables(0).Rows.Add(drFamia)
                                CodFam = CStr(CodNuevo) '- necesitamos el código para la subfamilia.
                            End If
                        End If
                        ' A subfamily is only resolved when a family was found, because both the
                        ' lookup and the insert key on CodFam.
                        If CStr(row.Cells(cSubfamilia.Name).Tag) <> "" And CodFam <> "" Then
                            CodSub = CStr(row.Cells(cSubfamilia.Name).Tag)
                        ElseIf CStr(row.Cells(cSubfamilia.Name).Value) <> "" And CodFam <> "" Then
                            Dim dtSubFamSearch As DataTable = dsSubfamilias.Tables(0)
                            ' A match must agree on both family and name, so equal subfamily names
                            ' under different families stay separate.
                            Dim dvSubFam As New DataView(dtSubFamSearch, "NFamilia='" & CInt(TextoNumerico(CodFam)) & "' and Nombre='" & SqlStr(Mid(row.Cells(cSubfamilia.Name).Value, 1, 50)) & "'", "", DataViewRowState.CurrentRows)
                            If dvSubFam.ToTable.Rows.Count > 0 Then
                                CodSub = CStr(ExtraeCampo(dvSubFam.ToTable.Rows(0).Item("NSubFamilia"), ""))
                            Else
                                'Se crea la subfamilia.
                                Dim CodNuevo As Integer
                                ' The maximum is taken over all subfamilies, not per family, so
                                ' subfamily codes are unique across the whole table.
                                CodNuevo = ExtraeCampo(dsSubfamilias.Tables(0).Compute("MAX(NSubfamilia)", ""), 0) + 1
                                sSql = "Insert into Subfamilias (NSubfamilia,NFamilia,Referencia,Nombre) values ('" & CodNuevo & "','" & SqlStr(CStr(CodFam)) & "','" & CStr(CodNuevo).PadLeft(4, "0") & "','" & SqlStr(Mid(row.Cells(cSubfamilia.Name).Value, 1, 50)) & "')"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                                Dim drSubFamia As DataRow
                                drSubFamia = dsSubfamilias.Tables(0).NewRow
                                drSubFamia.Item("NSubfamilia") = CodNuevo
                                drSubFamia.Item("NFamilia") = CodFam
                                drSubFamia.Item("Nombre") = Mid(row.Cells(cSubfamilia.Name).Value, 1, 50)
                                dsSubfamilias.Tables(0).Rows.Add(drSubFamia)
                                CodSub = CStr(CodNuevo)
                            End If
                        End If

                        ' Brands follow the same order as families: Tag, then name lookup, then
                        ' create. The in-memory row stores the name under Nombre because the query
                        ' aliased Marca to that column.
                        If CStr(row.Cells(cMarca.Name).Tag) <> "" Then
                            CodMarca = CStr(row.Cells(cMarca.Name).Tag)
                        ElseIf CStr(row.Cells(cMarca.Name).Value) <> "" Then
                            Dim dvMarcas As New DataView(dsMarcas.Tables(0), "Nombre='" & SqlStr(CStr(row.Cells(cMarca.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
                            If dvMarcas.ToTable.Rows.Count > 0 Then
                                CodMarca = CStr(ExtraeCampo(dvMarcas.ToTable.Rows(0).Item("NMarca"), ""))
                            Else
                                'Crear la marca.
                                Dim CodNuevo As Integer
                                CodNuevo = ExtraeCampo(dsMarcas.Tables(0).Compute("MAX(NMarca)", ""), 0) + 1
                                sSql = "Insert into Marcas (NMarca,Referencia,Marca) values ('" & CodNuevo & "','" & CStr(CodNuevo).PadLeft(4, "0") & "','" & SqlStr(Mid(row.Cells(cMarca.Name).Value, 1, 50)) & "')"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                                Dim drMarca As DataRow
                                drMarca = dsMarcas.Tables(0).NewRow
                                drMarca.Item("NMarca") = CodNuevo
                                drMarca.Item("Nombre") = Mid(row.Cells(cMarca.Name).Value, 1, 50)
                                dsMarcas.Tables(0).Rows.Add(drMarca)
                                CodMarca = CStr(CodNuevo)

                            End If
                        End If

                        ' With VersionArticulosWeb set, season and category stay "" and are
                        ' inserted as NULL.
                        If Not VersionArticulosWeb Then
                            CodTemp = CStr(row.Cells(cTemporada.Name).Tag)
                            CodCat = CStr(row.Cells(cCategoria.Name).Tag)
                        End If
                        CodTipoIVA = CStr(row.Cells(cTipoIVA.Name).Tag)
                        ' The template's Tag feeds the nPlantilla column of the insert; a
                        ' non-numeric value becomes NULL.
                        CodSubcuenta = row.Cells(cPlantilla.Name).Tag
                        Dim PorcIVA As Decimal = 0
                        Dim dvIVA As DataView
                        Dim PReventa As Decimal = 0
                        ' The VAT percentage comes from the row's VAT code, or from the first
                        ' (predefined) VAT type when that code isn't found. With no VAT types at
                        ' all it stays 0.
                        dvIVA = New DataView(dtIVA, "NIva='" & SqlStr(CStr(row.Cells(cTipoIVA.Name).Tag)) & "'", "", DataViewRowState.CurrentRows)
                        If dvIVA.Count > 0 Then
                            PorcIVA = ExtraeCampo(dvIVA.Item(0).Item("Valor"), 0)
                        Else
                            If dtIVA.Rows.Count > 0 Then PorcIVA = ExtraeCampo(dtIVA.Rows(0).Item("Valor"), 0)
                        End If
                        ' Sale price including VAT, e.g. 100 at 21 gives 121. It is only used,
                        ' formatted with two decimals, as input to the metatag generators.
                        PReventa = CDec(TextoNumerico(row.Cells(cPrecioV.Name).Value)) * (1 + (PorcIVA / 100))

                        ' In the Articulos insert that follows, UsarTallasColores is "1" when
                        ' either group code from the grid is non-zero, and category, season, brand
                        ' and template become NULL unless numeric. ExportarAWEB follows moduloWeb,
                        ' and the four meta fields are filled only when chGenerarMetatags is
                        ' checked. Text fields are cut to their column lengths with Mid.
                        If CodFam <> "" Then
                            'NArticulo,Nombre,UsarTallasColores,Referencia,Referencia2,NFamilia,NSubFamilia,NCategoria,NombreIngles,TCode,CodigoIntrastat,ControlLotes,  IncluirEnIntrastat,ExportarAWEB,NTemporada,NMarca,NCalidad,CompraVenta,Tallas,Compuesto,Importacion,NGrupoTallas,NGrupoColores,NIva,SubcuentaVentas,TipoCalculoBeneficio,  Observaciones,PreciosUnicos,MateriasPrimasUnicas,MedidasUnicas,AExtinguir,Descatalogado,FechaCreacion,FechaModificacion,nPlantilla,nEscandallo,FichaUnica,EscandalloUnico,CodigosEANAuto,Descomponer,MetaDescripcion,MetaKeywords,MetaTitulo,UrlAmigable,DescripcionLargaWeb,NivelesSaldoUnicos
                            sSql = "INSERT INTO Articulos " &
                                                      "(NArticulo,Nombre,UsarTallasColores,Referencia,Referencia2,NFamilia,NSubFamilia,NCategoria,NombreIngles,TCode,CodigoIntrastat,ControlLotes, " &
                                                      " IncluirEnIntrastat,ExportarAWEB,NTemporada,NMarca,NCalidad,CompraVenta,Tallas,Compuesto,Importacion,NGrupoTallas,NGrupoColores,NIva,SubcuentaVentas,TipoCalculoBeneficio, " &
                                                      " Observaciones,PreciosUnicos,MateriasPrimasUnicas,MedidasUnicas,AExtinguir,Descatalogado,FechaCreacion,FechaModificacion,nPlantilla,nEscandallo,FichaUnica,EscandalloUnico,CodigosEANAuto,Descomponer,MetaDescripcion,MetaKeywords,MetaTitulo,UrlAmigable,DescripcionLargaWeb,NivelesSaldoUnicos) " &
                                                      "VALUES ('" & CStr(CodArticulo) & "','" &
                                                      SqlStr(Mid(row.Cells(cNombre.Name).Value, 1, 100)) & "','" &
                                                      IIf(CInt(TextoNumerico(NGrupoColoresActualizar)) <> 0 Or CInt(TextoNumerico(CStr(NGrupoTallasActualizar))) <> 0, "1", "0") & "','" &
                                                      SqlStr(Mid(row.Cells(cReferencia.Name).Value, 1, 50)) & "','" &
                                                      "" & "','" &
                                                      TextoNumerico(CodFam) & "','" &
                                                      TextoNumerico(CodSub) & "'," &
                                                      IIf(IsNumeric(CodCat), "'" & CodCat & "'", "Null") & ",'" &
                                                      SqlStr(Mid(row.Cells(cNombreIngles.Name).Value, 1, 100)) & "','" & "" & "','" &
                                                      "" & " ','" &
                                                      SqlBooleano(False) & "','" &
                                                      SqlBooleano(False) & "','" &
                                                      SqlBooleano(IIf(moduloWeb, True, False)) & "'," &
                                                      IIf(IsNumeric(CodTemp), "'" & CodTemp & "'", "Null") & "," &
                                                      IIf(IsNumeric(CodMarca), "'" & CodMarca & "'", "Null") & "," &
                                                      "Null" & ",'" &
                                                      SqlBooleano(True) & "','" &
                                                      "True" & "','" & SqlBooleano(False) & "','" &
                                                      SqlBooleano(False) & "','" & SqlStr(CStr(NGrupoTallasActualizar)) & "','" &
                                                      SqlStr(NGrupoColoresActualizar) & "','" &
                                                      SqlStr(CStr(CodTipoIVA)) & "','" & "" & "','" &
                                                      SqlBooleano(False) & "','" &
                                                      SqlStr(row.Cells(cObservaciones.Name).Value) & "','" &
                                                      SqlBooleano(CBool(row.Cells(cPrecioV.Name).Tag)) & "','" &
                                                      SqlBooleano(True) & "','" &
                                                      SqlBooleano(True) & "','" &
                                                      SqlBooleano(False) & "','" &
                                                      SqlBooleano(False) & "','" &
                                                      SqlFecha(Now) & "','" &
                                                      SqlFecha(Now, True) & "'," &
                                                      IIf(IsNumeric(CodSubcuenta), "'" & CodSubcuenta & "'", "Null") & ",'" &
                                                      "0" & "','" &
                                                      SqlBooleano(True) & "','" &
                                                      SqlBooleano(CBool(row.Cells(cPrecioV.Name).Tag)) & "','" & SqlBooleano(False) & "','" &
                                                      SqlBooleano(False) & "','" &
                                                      IIf(chGenerarMetatags.Checked, SqlStr(config.GenerarMetaDescripcion(row.Cells(cReferencia.Name).Value, row.Cells(cNombre.Name).Value, row.Cells(cNombreIngles.Name).Value, _
                                                                                        CodArticulo, row.Cells(cFamilia.Name).Value, row.Cells(cSubfamilia.Name).Value, row.Cells(cMarca.Name).Value, _
                                                                                        row.Cells(cCodBarras.Name).Value, PReventa.ToString("N2"))), "") & "','" &
                                                      IIf(chGenerarMetatags.Checked, SqlStr(config.GenerarMetaKeywords(row.Cells(cReferencia.Name).Value, row.Cells(cNombre.Name).Value, row.Cells(cNombreIngles.Name).Value, _
                                                                                        CodArticulo, row.Cells(cFamilia.Name).Value, row.Cells(cSubfamilia.Name).Value, row.Cells(cMarca.Name).Value, _
                                                                                        row.Cells(cCodBarras.Name).Value, PReventa.ToString("N2"))), "") & "','" &
                                                       IIf(chGenerarMetatags.Checked, SqlStr(config.GenerarMetaTitulo(row.Cells(cReferencia.Name).Value, row.Cells(cNombre.Name).Value, row.Cells(cNombreIngles.Name).Value, _
                                                                                        CodArticulo, row.Cells(cFamilia.Name).Value, row.Cells(cSubfamilia.Name).Value, row.Cells(cMarca.Name).Value, _
                                                                                        row.Cells(cCodBarras.Name).Value, PReventa.ToString("N2"))), "") & "','" &
                                                       IIf(chGenerarMetatags.Checked, SqlStr(config.GenerarURLAmigable(row.Cells(cReferencia.Name).Value, row.Cells(cNombre.Name).Value, row.Cells(cNombreIngles.Name).Value, _
                                                                                        CodArticulo, row.Cells(cFamilia.Name).Value, row.Cells(cSubfamilia.Name).Value, row.Cells(cMarca.Name).Value, _
                                                                                        row.Cells(cCodBarras.Name).Value, PReventa.ToString("N2"))), "") & "','" &
                                                      SqlStr(row.Cells(cDescripcionLargaWeb.Name).Value) & "','" &
                                                       SqlBooleano(True) & "')"

                            'Put your SQL into the transaction.
                            cmd.CommandText = sSql
                            ' The number is used only after the insert succeeds. The counter then
                            ' moves on so the next new article gets the following number.
                            cmd.ExecuteNonQuery()

                            NArticuloActualizar = CodArticulo
                            CodArticulo = CodArticulo + 1

                        Else
                            ' A row with no family is painted, logged and flagged but left out,
                            ' and the transaction continues with the next row.
                            row.DefaultCellStyle.BackColor = Color.LightSalmon
                            wrfic.WriteLine("La referencia '" & CStr(row.Cells(cReferencia.Name).Value) & "' no tiene asignada una familia válida o no a sido especificada.")
                            AlgunosConPosibleError = True
                            'La dejamos en rojo y no importamos su stock.
                        End If
                    Else
                        'No insertan nada, es un nuevo stock o una nueva nada más.
                        ActualizarArticulo = True
                        ' An existing article is reused: its number and its stored size and colour
                        ' groups replace the grid values, so the combination is built against the
                        ' groups already saved.
                        NArticuloActualizar = dvArt.Item(0).Item("NArticulo")
                        NGrupoTallasActualizar = dvArt.Item(0).Item("NGrupoTallas")
                        NGrupoColoresActualizar = dvArt.Item(0).Item("NGrupoColores")
                    End If
                    ' A missing size or a size group of 0 both map to "NINGUNA", e.g. group 0 with
                    ' size "M" gives "NINGUNA". Colours map to "NINGUNO" the same way. Names are
                    ' cut to 100 characters.
                    Dim NombreTalla As String = Mid(IIf(CStr(row.Cells(cTalla.Name).Value) = "" Or CInt(TextoNumerico(CStr(NGrupoTallasActualizar))) = 0, "NINGUNA", CStr(row.Cells(cTalla.Name).Value)), 1, 100)
                    Dim NombreColor As String = Mid(IIf(CStr(row.Cells(cColor.Name).Value) = "" Or CInt(TextoNumerico(NGrupoColoresActualizar)) = 0, "NINGUNO", CStr(row.Cells(cColor.Name).Value)), 1, 100)

                    ' Looks for this exact reference, size and colour. No match with a known
                    ' article takes the insert branch, and a match takes the update branch. A row
                    ' without an article takes neither.
                    dvArt = New DataView(dsArt.Tables(0), "Referencia='" & SqlStr(row.Cells(cReferencia.Name).Value) & "' AND Talla='" & SqlStr(NombreTalla) & "' AND Color='" & SqlStr(NombreColor) & "'", "", DataViewRowState.CurrentRows)
                    'Esta es para meter nuevo stock al art.
                    If dvArt.ToTable.Rows.Count <= 0 And NArticuloActualizar > 0 Then
                        'Si color no es 0 y no esta insertado el color en el grupo lo adicionamos.

                        'Si talla distinta de 0 y la talla no existe en el grupo, la añadimos.
                        If CInt(TextoNumerico(CStr(NGrupoTallasActualizar))) <> 0 Then
                            Dim dvTallas As DataView
                            ' A size not yet in its group is inserted with TallaIngles equal to
                            ' its name and Orden 100. It is also added to dtTallas, so the next
                            ' row with that size doesn't insert it again.
                            dvTallas = New DataView(dtTallas, "NGrupoTallas='" & SqlStr(CStr(NGrupoTallasActualizar)) & "' AND Talla='" & SqlStr(NombreTalla) & "'", "", DataViewRowState.CurrentRows)
                            If dvTallas.Count <= 0 Then
                                sSql = "Insert into Tallas (NGrupoTallas,Talla,TallaIngles,Orden) values ('" & SqlStr(CStr(NGrupoTallasActualizar)) & "','" & SqlStr(NombreTalla) & "','" & SqlStr(NombreTalla) & "','" & "100" & "')"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                                Dim drNT As DataRow = dtTallas.NewRow
                                drNT("NGrupoTallas") = NGrupoTallasActualizar
                                drNT("Talla") = NombreTalla
                                dtTallas.Rows.Add(drNT)
                            End If
                        End If
                        If CInt(TextoNumerico(NGrupoColoresActualizar)) <> 0 Then
                            Dim dvColores As DataView
                            ' Colours work the same way: a missing colour is inserted into its
                            ' group and into dtColores.
                            dvColores = New DataView(dtColores, "NGrupoColores='" & SqlStr(NGrupoColoresActualizar) & "' AND Color='" & SqlStr(NombreColor) & "'", "", DataViewRowState.CurrentRows)
                            If dvColores.Count <= 0 Then
                                sSql = "Insert into Colores (NGrupoColores,Color,ColorIngles) values ('" & SqlStr(NGrupoColoresActualizar) & "','" & SqlStr(NombreColor) & "','" & SqlStr(NombreColor) & "')"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                                Dim drNC As DataRow = dtColores.NewRow
                                drNC("NGrupoColores") = NGrupoColoresActualizar
                                drNC("Color") = NombreColor
                                dtColores.Rows.Add(drNC)
                            End If
                        End If

                        'Ponemos el stock en todos los almacenes.
                        For Each drAlm As DataRow In dtAlmacenes.Rows
                            ' Each warehouse gets its own StockArticulos row for the combination,
                            ' with zero current and minimum stock and the barcode cut to 15
                            ' characters. With no warehouses, no stock rows are written.
                            Dim NumAlmacen As String
                            NumAlmacen = ExtraeCampo(drAlm.Item("NAlmacen"), "")
                            sSql = "Insert into StockArticulos (NArticulo,Color,Talla,NAlmacen,CodBarras,StockAct,StockMin) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" & SqlStr(NombreTalla) & "','" &
                                NumAlmacen & "','" & SqlStr(Mid(row.Cells(cCodBarras.Name).Value, 1, 15)) & "','" & "0" & "','" & "0" & "')"
                            cmd.CommandText = sSql
                            cmd.ExecuteNonQuery()
                        Next
                        ' One measure row per combination, using the default unit with quantity 1
                        ' and zero dimensions and weight.
                        sSql = "Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" & SqlStr(NombreTalla) & "','" &
                                        MedDef & "','" & "1" & "','" & "1" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "')"
                        cmd.CommandText = sSql
                        cmd.ExecuteNonQuery()

                        ' The default unit is used for the article, purchase, sale and production
                        ' measures alike.
                        sSql = "Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" &
                                        SqlStr(NombreTalla) & "','" & MedDef & "','" & MedDef & "','" & MedDef & "','" & MedDef & "')"
                        cmd.CommandText = sSql
                        cmd.ExecuteNonQuery()

                        ' A supplier reference is stored only when both the row's reference and
                        ' the chosen supplier are present. The same value fills Referencia (50
                        ' characters) and CodBarras (20 characters).
                        If CStr(row.Cells(cRefProveedor.Name).Value) <> "" And CStr(lbProveedor.Tag) <> "" Then
                            sSql = "Insert into ReferenciasProveedores (NArticulo,Color,Talla,NProveedor,Referencia,CodBarras) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" &
                                        SqlStr(NombreTalla) & "','" & SqlStr(CStr(lbProveedor.Tag)) & "','" &
                                        SqlStr(Mid(row.Cells(cRefProveedor.Name).Value, 1, 50)) & "','" & SqlStr(Mid(row.Cells(cRefProveedor.Name).Value, 1, 20)) & "')"
                            cmd.CommandText = sSql
                            cmd.ExecuteNonQuery()
                        End If

                        ' Non-numeric price cells leave both prices at 0.
                        Dim PrecioTarifa As Object = 0
                        Dim PrecioCoste As Decimal = 0
                        If IsNumeric(CStr(row.Cells(cPrecioV.Name).Value)) Then PrecioTarifa = CDec(row.Cells(cPrecioV.Name).Value)
                        If IsNumeric(CStr(row.Cells(cPrecioC.Name).Value)) Then PrecioCoste = row.Cells(cPrecioC.Name).Value

                        ' The cost is written to both PrecioCoste and PrecioEscandallado,
                        ' formatted by SqlNumero.
                        sSql = "Insert into PreciosCosteArticulos (NArticulo,Color,Talla,PrecioCoste,PrecioEscandallado) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" &
                                    SqlStr(NombreTalla) & "','" & SqlNumero(CStr(PrecioCoste)) & "','" & SqlNumero(CStr(PrecioCoste)) & "')"
                        cmd.CommandText = sSql
                        cmd.ExecuteNonQuery()

                        ' Si hay Tarifas, se inserta el precio color talla en la general
                        If cbTarifa.SelectedValue > 0 Then
                            ' Written only when a tariff is selected. Str always uses a period as
                            ' the decimal separator and adds a leading space for non-negative
                            ' values, e.g. 12.5 becomes " 12.5".
                            sSql = "Insert into TarifasArticulos (NArticulo,Color,Talla,NTarifa,FijarPrecio,Precio,PrecioOferta,OfertaActiva) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" &
                                        SqlStr(NombreTalla) & "','" & CStr(cbTarifa.SelectedValue) & "','" & SqlBooleano(False) & "','" & Str(PrecioTarifa) & "','" &
                                        Str(0) & "','" & SqlBooleano(False) & "')"
                            cmd.CommandText = sSql
                            cmd.ExecuteNonQuery()
                        End If

                        ' Hay que meterle el stock si hay.
                        If Not moduloAlmacen Then
                            Dim Stock As Decimal = 0
                            If IsNumeric(CStr(row.Cells(cStock.Name).Value)) Then
                                Stock = row.Cells(cStock.Name).Value
                            End If
                            ' Without moduloAlmacen, the stock cell, or 0 when it isn't numeric,
                            ' is passed to AjusteStockArticulo for the new combination.
                            clsDatosArticulo.AjusteStockArticulo(NArticuloActualizar, NombreTalla, NombreColor, "01", 1, 1, 1, Stock)
                        End If

                        ' Recording the new combination in dsArt makes a later grid row with the
                        ' same reference reuse this article. A later row with the same size and
                        ' colour goes to the update branch.
                        Dim drNuevo As DataRow = dsArt.Tables(0).NewRow
                        drNuevo("NArticulo") = NArticuloActualizar
                        drNuevo("Referencia") = Mid(row.Cells(cReferencia.Name).Value, 1, 50)
                        drNuevo("NGrupoTallas") = NGrupoTallasActualizar
                        drNuevo("NGrupoColores") = NGrupoColoresActualizar
                        drNuevo("Talla") = NombreTalla
                        drNuevo("Color") = NombreColor
                        NArticuloActualizar = CodArticulo

                        dsArt.Tables(0).Rows.Add(drNuevo)
                        ' Green marks a row whose combination was inserted, whether its article is
                        ' new or existing.
                        row.DefaultCellStyle.BackColor = Color.LightGreen
                    Else
                        ' Updates the fields the grid can change for an existing combination: VAT
                        ' type, barcode, supplier reference, tariff price, cost and stock.
                        If NArticuloActualizar > 0 Then
                            'Se actualiza el artículo, no se inserta. (código de barras, tipo de iva ó precio tarifa)
                            Dim sCampos As String = ""
                            ' VAT is set on the article, so it affects every combination of it,
                            ' and only when the row carries a VAT code.
                            If CStr(row.Cells(cTipoIVA.Name).Tag) <> "" Then
                                sCampos = sCampos & IIf(sCampos <> "", ",", "") & "NIVA='" & SqlStr(CStr(row.Cells(cTipoIVA.Name).Tag)) & "'"
                            End If
                            If sCampos <> "" Then
                                sSql = "UPDATE Articulos SET " & sCampos & " WHERE NArticulo='" & NArticuloActualizar & "'"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                            End If

                            If CStr(row.Cells(cCodBarras.Name).Value).Trim <> "" Then
                                ' The barcode is written to the combination's stock rows in every
                                ' warehouse.
                                sSql = "UPDATE StockArticulos SET CodBarras='" & SqlStr(Mid(row.Cells(cCodBarras.Name).Value, 1, 15)) & "'  " &
                                            "WHERE NArticulo='" & NArticuloActualizar & "' AND Color='" & SqlStr(NombreColor) & "' AND Talla='" & SqlStr(NombreTalla) & "' "
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                            End If

                            If CStr(row.Cells(cRefProveedor.Name).Value) <> "" And CStr(lbProveedor.Tag) <> "" Then
                                ' The supplier reference is replaced by a delete followed by an
                                ' insert. The article, size, colour and supplier are left with the
                                ' single row just inserted.
                                sSql = "DELETE FROM ReferenciasProveedores WHERE NArticulo='" & NArticuloActualizar & "' AND Color='" & SqlStr(NombreColor) & "' AND Talla='" & SqlStr(NombreTalla) & "' AND NProveedor='" & SqlStr(CStr(lbProveedor.Tag)) & "' "
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                                sSql = "Insert into ReferenciasProveedores (NArticulo,Color,Talla,NProveedor,Referencia,CodBarras) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" &
                                            SqlStr(NombreTalla) & "','" & SqlStr(CStr(lbProveedor.Tag)) & "','" &
                                            SqlStr(Mid(row.Cells(cRefProveedor.Name).Value, 1, 50)) & "','" & SqlStr(Mid(row.Cells(cRefProveedor.Name).Value, 1, 20)) & "')"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                            End If

                            ' Hay una nueva tarifa general
                            Dim PrecioTarifa As Object = 0
                            Dim PrecioCoste As Decimal = 0
                            ' The tariff price is replaced the same way, and only when the price
                            ' is numeric and a tariff is selected.
                            If IsNumeric(CStr(row.Cells(cPrecioV.Name).Value)) And cbTarifa.SelectedValue > 0 Then
                                PrecioTarifa = CDec(row.Cells(cPrecioV.Name).Value)
                                sSql = "DELETE FROM TarifasArticulos WHERE NArticulo='" & NArticuloActualizar & "' AND Color='" & SqlStr(NombreColor) & "' AND Talla='" & SqlStr(NombreTalla) & "' AND NTarifa='" & CStr(cbTarifa.SelectedValue) & "' "
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()

                                sSql = "Insert into TarifasArticulos (NArticulo,Color,Talla,NTarifa,FijarPrecio,Precio,PrecioOferta,OfertaActiva) values ('" & NArticuloActualizar & "','" & SqlStr(NombreColor) & "','" &
                                        SqlStr(NombreTalla) & "','" & CStr(cbTarifa.SelectedValue) & "','" & SqlBooleano(False) & "','" & Str(PrecioTarifa) & "','" &
                                        Str(0) & "','" & SqlBooleano(False) & "')"
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()
                            End If
                            If IsNumeric(CStr(row.Cells(cPrecioC.Name).Value)) Then
                                PrecioCoste = row.Cells(cPrecioC.Name).Value
                                ' This only updates existing cost rows; if the combination has
                                ' none, the statement changes nothing.
                                sSql = "UPDATE PreciosCosteArticulos SET  PrecioCoste='" & SqlNumero(CStr(PrecioCoste)) & "', PrecioEscandallado='" & SqlNumero(CStr(PrecioCoste)) &
                                                "' WHERE NArticulo='" & NArticuloActualizar & "' AND Color='" & SqlStr(NombreColor) & "' AND Talla='" & SqlStr(NombreTalla) & "' "
                                cmd.CommandText = sSql
                                cmd.ExecuteNonQuery()

                            End If

                            If Not moduloAlmacen Then
                                Dim Stock As Decimal = 0
                                ' Here stock is adjusted only when the cell is numeric, while the
                                ' insert branch adjusts with 0 in that case.
                                If IsNumeric(CStr(row.Cells(cStock.Name).Value)) Then
                                    Stock = row.Cells(cStock.Name).Value
                                    clsDatosArticulo.AjusteStockArticulo(NArticuloActualizar, NombreTalla, NombreColor, "01", 1, 1, 1, Stock)
                                End If
                            End If
                            ' Yellow marks a row whose combination already existed and was
                            ' updated.
                            row.DefaultCellStyle.BackColor = Color.LightYellow
                        End If
                    End If
                End If

                ' The guard keeps Value within Maximum. DoEvents runs whenever Value is a multiple
                ' of 20, e.g. at 20 and 40, to keep the window responsive.
                If Barra.Value < Barra.Maximum Then
                    Barra.Value = Barra.Value + 1
                End If
                If Barra.Value Mod 20 = 0 Then Application.DoEvents()

            Next

            ' Committing only after the whole loop makes the import all or nothing.
            sqlTran.Commit()

            ' The log is closed before Process.Start, so the default viewer opens the complete
            ' file.
            wrfic.Flush()
            wrfic.Close()
            wrfic.Dispose()
            ' The log is offered only when rows were skipped; otherwise it is just left in the
            ' documents folder.
            If AlgunosConPosibleError Then
                If MsgBox("Algunos artículos no han podido ser importados." & vbCrLf & "¿Quiere ver el registro de la importación?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.Yes Then System.Diagnostics.Process.Start(TextoLog)
            Else
                MsgBox("Artículos importados correctamente", MsgBoxStyle.Information)
            End If

        Catch eProd As Exception

            Try
                ' Rolling back by the name given to BeginTransaction undoes every statement of the
                ' run, including created families, subfamilies, brands, sizes and colours.
                sqlTran.Rollback("Transaccion")
            Catch exSql As SqlException
                ' A rollback error is shown only while the transaction still has a connection.
                If Not (sqlTran.Connection Is Nothing) Then
                    MsgBox("Hubo el siguiente error deshaciendo los cambios: " + exSql.Message, MsgBoxStyle.Critical)
                End If
            End Try

            ' row still holds the row being processed when the exception was thrown. Size and
            ' colour are left out of the message when moduloSinTallaColor is set.
            If Not row Is Nothing Then
                wrfic.WriteLine("Error importando la referencia '" & CStr(row.Cells(cReferencia.Name).Value) & "'" & IIf(moduloSinTallaColor, "", ", talla '" & CStr(row.Cells(cTalla.Name).Value) & "', color '" & CStr(row.Cells(cColor.Name).Value) & "'") & ". Detalle del error: " & eProd.Message)
            End If
            wrfic.WriteLine("La importación ha finalizado con error. No se ha importado ningún artículo.")
            wrfic.Flush()
            wrfic.Close()
            wrfic.Dispose()
            ' The log offered here also contains any no-family entries written before the failure.
            If MsgBox("Ha ocurrido el siguiente error guardando en la base de datos: " & eProd.Message & vbCrLf & "No se han podido importar los artículos." & vbCrLf & "¿Quiere ver el resumen de los errores encontrados?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                System.Diagnostics.Process.Start(TextoLog)
            End If

        Finally
            ' Runs on success and on error, closing the connection and resetting the label and the
            ' bar whatever happened in the loop.
            cnx.Close()
            lbEspera.Visible = False
            Barra.Value = 0
        End Try
    End Sub
End Class
