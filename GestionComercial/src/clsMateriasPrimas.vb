''' <summary>
''' Holds one raw material in memory and carries it between the screens and the database, along with
''' shared routines for its stock, lots, supplier data and costs. The constructor that takes a code
''' loads the MateriasPrimas row together with the names joined from groups, families, subfamilies,
''' brands and qualities, and then fills the colour, supplier, support, stock and technical-sheet
''' tables. Guardar validates the fields and writes them back in a fixed order: it deletes the child
''' rows, updates or inserts the main row, syncs the stock rows with the colours, and then reinserts
''' the child rows. The shared stock routines all go through OperacionStock, which changes a
''' StockUbicacionMP row and logs a MovimientosMateriasPrimas entry. StockMateria,
''' AjusteStockMateriaPrima and EliminarMateriaUbicacionStock are built on top of it, and
''' AjusteStockDesactivacionControlLotes combines them.
''' </summary>
Public Class clsMateriasPrimas
    ''' <summary>
    ''' Code that Guardar writes. When an existing record is being edited, changing it renames the
    ''' material.
    ''' </summary>
    Public NMateriaPrima As Integer
    ''' <summary>
    ''' Code the record had when it was loaded, or 0 for a record not yet saved. Guardar uses it as
    ''' the WHERE key and, when it is above zero, takes the record as an edit. After a save it is
    ''' set to NMateriaPrima, so the next Guardar updates the row instead of inserting a new one.
    ''' </summary>
    Public NMateriaPrimaModificando As Integer
    Public Nombre As String
    ''' <summary>
    ''' Loaded from and saved to the Medida column of MateriasPrimas.
    ''' </summary>
    Public MedidaCompras As String
    Public MedidaProduccion As String
    ''' <summary>
    ''' Falls back to 1 when the column is empty on load. Inicializar also starts it at 1.
    ''' </summary>
    Public CantidadMedidaProduccion As Decimal
    Public Descatalogado As Boolean
    Public Observaciones As String
    Public NGrupoColores As Integer
    Public NombreGrupoColores As String
    Public Referencia As String  '-- USANDO PLANTILLAS DE ACABADOS COMO MATERIAS PRIMAS
    Public NPlantilla As Integer  '-- USANDO PLANTILLAS DE ACABADOS COMO MATERIAS PRIMAS
    Public NFamilia As Integer
    Public ReferenciaFamilia As String
    Public NombreFamilia As String
    Public NSubFamilia As Integer
    Public ReferenciaSubfamilia As String
    Public NombreSubfamilia As String
    Public NMarca As Integer
    Public ReferenciaMarca As String
    Public NombreMarca As String
    Public NCalidad As Integer
    Public ReferenciaCalidad As String
    Public NombreCalidad As String

    ''' <summary>
    ''' When this is saved as False while ModuloControlLotes is on, Guardar merges the stock held in
    ''' lots into stock rows without a lot.
    ''' </summary>
    Public ControlLotes As Boolean
    ''' <summary>
    ''' Read from and written to the CosteMedio column, not a column named PrecioCoste.
    ''' </summary>
    Public PrecioCoste As Decimal


    ''' <summary>
    ''' Guardar refuses to save when this table is empty. On save, its colour list decides which
    ''' StockMateriasPrimas rows are created or deleted.
    ''' </summary>
    Public dtColores As New dsAplicacion.ColoresMateriaPrimaDataTable
    ''' <summary>
    ''' Guardar reinserts every row of this table, so rows removed here disappear from
    ''' DatosProveedoresMateriasPrimas.
    ''' </summary>
    Public dtDatosProveedores As New dsAplicacion.DatosProveedoresMateriaPrimaDataTable
    ''' <summary>
    ''' Filled by CargarTablaStockColores for display. Guardar never writes it back.
    ''' </summary>
    Public dtStock As New dsAplicacion.StockMateriaPrimaDataTable '-- USANDO PLANTILLAS DE ACABADOS COMO MATERIAS PRIMAS
    ''' <summary>
    ''' Rebuilt by CargarDatosPlantilla. Guardar saves its rows to CaracteristicasMateriasPrimas,
    ''' with each row's position as Indice.
    ''' </summary>
    Public dtFichaTecnica As New dsAplicacion.FichaTecnicaMateriaPrimaDataTable '-- USANDO PLANTILLAS DE ACABADOS COMO MATERIAS PRIMAS
    ''' <summary>
    ''' Supports are saved with numbers per material. Guardar gives numbers to rows that have none.
    ''' </summary>
    Public dtSoportes As New dsAplicacion.SoportesMateriaPrimaDataTable


    ''' <summary>
    ''' Filters CaracteristicasEspeciales in CargarDatosPlantilla to the characteristics that apply
    ''' to this kind of product.
    ''' </summary>
    Private TipoProducto As String = "2"

    ''' <summary>
    ''' These values are stored in the TipoDocumento column of MovimientosMateriasPrimas, so the
    ''' explicit numbers, gaps included, must not change. OperacionStock processes AjusteStock even
    ''' when the quantity is zero.
    ''' </summary>
    Public Enum TiposDocumentos
        AlbaranProveedor = 2
        Inventario = 3
        AjusteStock = 4
        MovimientoUbicacion = 5
        AlbaranExterno = 6
        Consumo = 8
        AlbaranSalidaP = 10
    End Enum

    ''' <summary>
    ''' Chooses the order and filtering in CargarUbicacionesStockDisponible. The first two values
    ''' sort by warehouse and quantity. The Config values follow the application's entry or exit
    ''' priority settings.
    ''' </summary>
    Public Enum TiposOrdenUbicaciones
        CantidadAscendente = 0
        CantidadDescendente = 1
        ConfigEntradasAlmacen = 2
        ConfigSalidasAlmacen = 3
    End Enum

    ''' <summary>
    ''' Chooses which column CargarDatosProveedor compares against ValorFiltro. SinFiltro adds no
    ''' condition.
    ''' </summary>
    Public Enum CamposFiltroDatosProveedor
        SinFiltro = 0
        Referencia = 1 'Al hacer el cast desde el valor de la combobox (datotipo) restaremos 1
        CodigoBarras = 2
        Color = 3
    End Enum

    ''' <summary>
    ''' The value is also stored in the Operacion column of movements. Restar subtracts from the
    ''' stock row and records the movement as a negative quantity.
    ''' </summary>
    Public Enum OperacionesStock
        Sumar = 0
        Restar = 1
    End Enum

    ''' <summary>
    ''' Starts a new unsaved record: it takes the next free code and the default values, and
    ''' NMateriaPrimaModificando stays 0.
    ''' </summary>
    Public Sub New()
        Inicializar()
    End Sub

    ''' <summary>
    ''' Loads an existing material. A code that is not numeric, or one with no matching row, gives a
    ''' new record through Inicializar instead. Because GruposColores is joined with INNER JOIN, a
    ''' material whose NGrupoColores has no group row also comes back as a new record.
    ''' </summary>
    Public Sub New(ByVal NMatPrima As String)
        If IsNumeric(NMatPrima) Then
            Dim dt As New DataTable
            ConsultaSQL("SELECT m.*,g.Nombre as NombreGrupoColores, f.Referencia as ReferenciaFamilia, f.Nombre as NombreFamilia, s.Referencia as ReferenciaSubfamilia, s.Nombre as NombreSubfamilia, ma.Referencia as ReferenciaMarca, ma.Marca as NombreMarca, c.Referencia as ReferenciaCalidad, c.Calidad as NombreCalidad FROM MateriasPrimas m INNER JOIN GruposColores g ON m.NGrupoColores=g.NGrupoColores LEFT OUTER JOIN Familias f ON m.NFamilia=f.NFamilia LEFT OUTER JOIN Subfamilias s ON m.NFamilia=s.NFamilia AND m.NSubfamilia=s.NSubfamilia LEFT OUTER JOIN Marcas ma ON m.NMarca=ma.NMarca LEFT OUTER JOIN Calidades c ON m.NCalidad=c.NCalidad WHERE NMateriaPrima='" & NMatPrima & "'", dt)
            If dt.Rows.Count > 0 Then

                Dim dr As DataRow = dt.Rows(0)
                NMateriaPrima = ExtraeCampo(dr("NMateriaPrima"), 0, FORMATO_FECHA)
                ' Setting both fields to the loaded code marks the object as an edit of an
                ' existing row for Guardar.
                NMateriaPrimaModificando = ExtraeCampo(dr("NMateriaPrima"), 0, FORMATO_FECHA)
                Nombre = ExtraeCampo(dr("Nombre"), "", FORMATO_FECHA)
                MedidaCompras = ExtraeCampo(dr("Medida"), "", FORMATO_FECHA)
                MedidaProduccion = ExtraeCampo(dr("MedidaProduccion"), "", FORMATO_FECHA)
                CantidadMedidaProduccion = ExtraeCampo(dr("CantidadMedidaProduccion"), 1, FORMATO_FECHA)
                Descatalogado = ExtraeCampo(dr("Descatalogado"), False, FORMATO_FECHA)
                Observaciones = ExtraeCampo(dr("Observaciones"), "", FORMATO_FECHA)
                NGrupoColores = ExtraeCampo(dr("NGrupoColores"), 0, FORMATO_FECHA)
                ' A missing group name shows as "SIN COLOR". The family, subfamily, brand and
                ' quality names below show "<NINGUNA>" when no row is linked.
                NombreGrupoColores = ExtraeCampo(dr("NombreGrupoColores"), "SIN COLOR", FORMATO_FECHA)
                Referencia = ExtraeCampo(dr("Referencia"), "", FORMATO_FECHA)
                NPlantilla = ExtraeCampo(dr("NPlantilla"), 0, FORMATO_FECHA)
                NFamilia = ExtraeCampo(dr("NFamilia"), 0, FORMATO_FECHA)
                ReferenciaFamilia = ExtraeCampo(dr("ReferenciaFamilia"), "", FORMATO_FECHA)
                NombreFamilia = ExtraeCampo(dr("NombreFamilia"), "<NINGUNA>", FORMATO_FECHA)
                NSubFamilia = ExtraeCampo(dr("NSubFamilia"), 0, FORMATO_FECHA)
                ReferenciaSubfamilia = ExtraeCampo(dr("ReferenciaSubfamilia"), "", FORMATO_FECHA)
                NombreSubfamilia = ExtraeCampo(dr("NombreSubfamilia"), "<NINGUNA>", FORMATO_FECHA)
                NMarca = ExtraeCampo(dr("NMarca"), 0, FORMATO_FECHA)
                ReferenciaMarca = ExtraeCampo(dr("ReferenciaMarca"), "", FORMATO_FECHA)
                NombreMarca = ExtraeCampo(dr("NombreMarca"), "<NINGUNA>", FORMATO_FECHA)
                NCalidad = ExtraeCampo(dr("NCalidad"), 0, FORMATO_FECHA)
                ReferenciaCalidad = ExtraeCampo(dr("ReferenciaCalidad"), "", FORMATO_FECHA)
                NombreCalidad = ExtraeCampo(dr("NombreCalidad"), "<NINGUNA>", FORMATO_FECHA)

                ControlLotes = ExtraeCampo(dr("ControlLotes"), False, FORMATO_FECHA)
                PrecioCoste = ExtraeCampo(dr("CosteMedio"), 0, FORMATO_FECHA)

                ' Colours are not read from a table of their own. They come from the
                ' StockMateriasPrimas rows of this material that match a colour in its current
                ' group, so a colour only counts when it has a stock row.
                Dim dtColoresMateriaPrima As DataTable = CargarTablaColores(NMatPrima)
                For Each drColor As DataRow In dtColoresMateriaPrima.Rows
                    dtColores.AddColoresMateriaPrimaRow(ExtraeCampo(drColor("Color"), "", FORMATO_FECHA), ExtraeCampo(drColor("ColorIngles"), "", FORMATO_FECHA))
                Next

                ' The constant "0 as PrecioMedio" fills that column of the typed table with zero,
                ' because the query does not compute it.
                ConsultaSQL("SELECT dp.NProveedor, p.Nombre, dp.Referencia, dp.CodBarras as CodigoBarras, dp.Descripcion, dp.Color, dp.PrecioCoste, 0 as PrecioMedio FROM DatosProveedoresMateriasPrimas dp INNER JOIN Proveedores p ON dp.NProveedor=p.NProveedor WHERE dp.NMateriaPrima='" & NMatPrima & "' ORDER BY Nombre, Color", dtDatosProveedores)

                ' Supports are loaded in NSoporte order, so numbers assigned later by Guardar
                ' follow the existing highest number.
                ConsultaSQL("SELECT s.NSoporte, s.Nombre, s.Peso FROM SoportesMateriasPrimas s WHERE s.NMateriaPrima='" & NMatPrima & "' ORDER BY s.NSoporte", dtSoportes)

                ' Both loads read NMateriaPrima and NPlantilla, so they must run after the fields
                ' above are set.
                CargarTablaStockColores()
                CargarDatosPlantilla()
            Else
                Inicializar()
            End If
        Else
            Inicializar()
        End If
    End Sub


    ''' <summary>
    ''' Returns False with a message at the first failed check, and then nothing has been written.
    ''' On success it rewrites the whole record and its child rows and returns True. MensajeError is
    ''' only set when the save fails.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim dsGuardar As New DataSet

        ' For an edit, the new code must be positive. A new record gets its code from
        ' AsignarCodigo later, so this check does not apply to it.
        If NMateriaPrima <= 0 And NMateriaPrimaModificando > 0 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        ElseIf Nombre.Trim = "" Then
            MensajeError = "Debe introducir un nombre"
            Return False
        ElseIf NGrupoColores < 0 Then
            MensajeError = "Debe indicar un grupo de colores"
            Return False
        ElseIf dtColores.Rows.Count <= 0 Then
            MensajeError = "Debe indicar uno o mas colores"
            Return False
        ElseIf NMateriaPrimaModificando > 0 AndAlso NMateriaPrima <> NMateriaPrimaModificando AndAlso ExisteMateriaPrima(NMateriaPrima) Then
            MensajeError = "Ya existe otra materia prima con el código introducido"
            Return False
        Else
            ' Child rows are deleted under the old code and reinserted under NMateriaPrima further
            ' down, which moves them when the code is renamed. For a new record the old code is 0.
            EjecutaSQL("Delete from CaracteristicasMateriasPrimas where nMateriaPrima='" & NMateriaPrimaModificando & "'")
            EjecutaSQL("Delete from DatosProveedoresMateriasPrimas where nMateriaPrima='" & NMateriaPrimaModificando & "'")
            EjecutaSQL("Delete from SoportesMateriasPrimas where nMateriaPrima='" & NMateriaPrimaModificando & "'")
            If NMateriaPrimaModificando > 0 Then
                ' The UPDATE needs the original row to still exist under the old code.
                If ExisteMateriaPrima(NMateriaPrimaModificando) Then

                    ' Sets NMateriaPrima to the new value while matching on the old one, so this
                    ' single statement performs both the edit and the rename. Str is used on
                    ' decimals so the SQL text always has a dot as the decimal separator.
                    EjecutaSQL("UPDATE MateriasPrimas SET NMateriaPrima='" & NMateriaPrima & "',NFamilia='" & NFamilia & "',NSubFamilia='" & NSubFamilia & "',NMarca='" & NMarca & "',NCalidad='" & NCalidad & "',Medida='" & SqlStr(MedidaCompras) & "',MedidaProduccion='" & SqlStr(MedidaProduccion) & "',CantidadMedidaProduccion='" & Str(CantidadMedidaProduccion) & "',Nombre='" & SqlStr(Nombre) & "',NPlantilla='" & NPlantilla & "',Referencia='" & SqlStr(Referencia) & "',Descatalogado='" & SqlBooleano(Descatalogado) & "',ControlLotes='" & SqlBooleano(ControlLotes) & "',NGrupoColores='" & NGrupoColores & "',Observaciones='" & SqlStr(Observaciones) & "',CosteMedio='" & Str(PrecioCoste) & "' Where NMateriaPrima='" & NMateriaPrimaModificando & "'")

                Else
                    MensajeError = "No existe la materia prima a modificar en la base de datos"
                    Return False
                End If
            Else
                ' The code is taken again at save time, so it can differ from the one shown since
                ' Inicializar ran.
                NMateriaPrima = AsignarCodigo()

                EjecutaSQL("INSERT INTO MateriasPrimas (NMateriaPrima,Nombre,Referencia,Medida,MedidaProduccion,CantidadMedidaProduccion,Descatalogado,ControlLotes,NGrupoColores,Observaciones,nPlantilla,NFamilia,NSubFamilia,NMarca,NCalidad,CosteMedio) VALUES ('" & NMateriaPrima & "','" & SqlStr(Nombre) & "','" & SqlStr(Referencia) & "','" & SqlStr(MedidaCompras) & "','" & SqlStr(MedidaProduccion) & "','" & Str(CantidadMedidaProduccion) & "','" & SqlBooleano(Descatalogado) & "','" & SqlBooleano(ControlLotes) & "','" & NGrupoColores & "','" & SqlStr(Observaciones) & "','" & NPlantilla & "','" & NFamilia & "','" & NSubFamilia & "','" & NMarca & "','" & NCalidad & "','" & Str(PrecioCoste) & "')")
            End If

            ' Removes stock rows for colours that were taken out of dtColores. For example, if the
            ' database holds ROJO and AZUL and dtColores holds AZUL and VERDE, the ROJO rows are
            ' deleted.
            Dim dtColoresMateriaPrima As DataTable = CargarTablaColores(NMateriaPrima)
            Dim dv As New DataView(dtColores)
            For Each drColor As DataRow In dtColoresMateriaPrima.Rows
                dv.RowFilter = "Color='" & SqlStr(ExtraeCampo(drColor("Color"), "", FORMATO_FECHA)) & "'"
                If dv.Count <= 0 Then
                    EjecutaSQL("DELETE FROM StockMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "' AND Color='" & SqlStr(ExtraeCampo(drColor("Color"), "", FORMATO_FECHA)) & "'")
                End If
            Next

            If dtColores.Rows.Count > 0 Then

                ' This view lists the colours already in stock, so that only colours added in
                ' dtColores get new rows. In the example above, only VERDE is inserted.
                Dim dv2 As New DataView(dtColoresMateriaPrima)

                Dim dtAlmacenes As New DataTable
                ConsultaSQL("Select * from Almacenes", dtAlmacenes)

                ' This counter goes up once per colour in dtColores, including colours that
                ' already have rows, and it does not count warehouses. It forms the last two
                ' digits of the barcode.
                Dim nAlmacen As Integer = 1

                ' With no warehouses, new colours get no stock rows. CargarTablaColores then won't
                ' return them, and they are gone after a reload.
                If dtAlmacenes.Rows.Count > 0 Then

                    For Each drColor As dsAplicacion.ColoresMateriaPrimaRow In dtColores
                        dv2.RowFilter = "Color='" & SqlStr(drColor.Color) & "'"
                        If dv2.Count <= 0 Then
                            For Each drAlmacen As DataRow In dtAlmacenes.Rows
                                ' Each new colour gets one row per warehouse, all with the same
                                ' barcode: the code padded to four digits followed by the counter
                                ' padded to two. For example, material 37 with its second colour
                                ' gives "003702".
                                EjecutaSQL("Insert into StockMateriasPrimas (NMateriaPrima,Color,CodBarras,NAlmacen,StockMin) values ('" & NMateriaPrima & "','" & SqlStr(drColor.Color) & "','" & NMateriaPrima.ToString.PadLeft(4, "0"c) & nAlmacen.ToString.PadLeft(2, "0"c) & "','" & ExtraeCampo(drAlmacen("NAlmacen"), "", FORMATO_FECHA) & "','0')")
                            Next
                        End If
                        nAlmacen = nAlmacen + 1
                    Next
                End If
            End If


            ' Every supplier row in memory is inserted again, because the delete above removed all
            ' of the old ones.
            For Each dr As dsAplicacion.DatosProveedoresMateriaPrimaRow In dtDatosProveedores
                EjecutaSQL("Insert into DatosProveedoresMateriasPrimas (NMateriaPrima,NProveedor,Referencia,CodBarras,Descripcion,Color,PrecioCoste) " & _
                                                 " values ('" & NMateriaPrima & "', '" & dr.NProveedor & "', " & _
                                                 " '" & SqlStr(dr.Referencia) & "', " & _
                                                 " '" & SqlStr(dr.CodigoBarras) & "', " & _
                                                 " '" & SqlStr(dr.Descripcion) & "', " & _
                                                 " '" & SqlStr(dr.Color) & "', " & _
                                                 " '" & Str(dr.PrecioCoste) & "') ")
            Next

            ' Indice records the order of the rows in dtFichaTecnica, starting at 0.
            ' CargarDatosPlantilla sorts by it when it reloads.
            Dim nLinea As Integer = 0
            For Each dr As dsAplicacion.FichaTecnicaMateriaPrimaRow In dtFichaTecnica
                EjecutaSQL("Insert into CaracteristicasMateriasPrimas (nMateriaPrima,Indice,Ncaracteristica,Valor,NumImpresion,NomGrupo) " & _
                                                 " values ('" & NMateriaPrima & "', '" & nLinea & "', " & _
                                                 " '" & dr.NCaracteristica & "', " & _
                                                 " '" & SqlStr(dr.Valor) & "', " & _
                                                 " '" & dr.NumImpresion & "', " & _
                                                 " '" & SqlStr(dr.Grupo) & "') ")
                nLinea = nLinea + 1
            Next

            For Each dr As dsAplicacion.SoportesMateriaPrimaRow In dtSoportes
                If dr.IsNSoporteNull Then
                    ' A support with no number gets the highest number in the in-memory table plus
                    ' one. Each row is given its number before the next Compute runs, so with
                    ' supports 1 and 2 present, two new rows become 3 and then 4.
                    dr.NSoporte = ExtraeCampo(dtSoportes.Compute("MAX(NSoporte)", ""), 0, FORMATO_FECHA) + 1
                ElseIf dr.NSoporte <= 0 Then
                    dr.NSoporte = ExtraeCampo(dtSoportes.Compute("MAX(NSoporte)", ""), 0, FORMATO_FECHA) + 1

                End If
                If dr.IsPesoNull Then
                    ' A missing weight is saved as 0, because Str cannot format a null value.
                    dr.Peso = 0
                End If
                EjecutaSQL("Insert into SoportesMateriasPrimas (NMateriaPrima,NSoporte,Nombre,Peso) " & _
                                                 " values ('" & NMateriaPrima & "', '" & dr.NSoporte & "', " & _
                                                 " '" & SqlStr(dr.Nombre) & "', " & _
                                                 " '" & Str(dr.Peso) & "') ")
            Next

            ' Runs after the main row is saved, because AjusteStockDesactivacionControlLotes reads
            ' ControlLotes from the database, not from this object.
            If ModuloControlLotes And Not ControlLotes Then
                AjusteStockDesactivacionControlLotes(NMateriaPrima)
            End If

            ' Reloads the stock summary so it includes the colour rows just created or deleted.
            CargarTablaStockColores()
            NMateriaPrimaModificando = NMateriaPrima

            Return True
        End If
    End Function

    ''' <summary>
    ''' Resets every field and replaces all the in-memory tables, so no data from an earlier load
    ''' survives. It leaves NMateriaPrimaModificando alone, and in both constructor paths that field
    ''' is still 0 at this point.
    ''' </summary>
    Private Sub Inicializar()
        NMateriaPrima = AsignarCodigo()
        Nombre = ""
        MedidaCompras = "Kg"
        MedidaProduccion = "Kg"
        CantidadMedidaProduccion = 1
        Descatalogado = False
        Observaciones = ""
        ' The string "0" is converted to the Integer field.
        NGrupoColores = "0"
        NombreGrupoColores = "SIN COLOR"
        Referencia = ""
        NPlantilla = 0
        NFamilia = 0
        NombreFamilia = "<NINGUNA>"
        NSubFamilia = 0
        NombreSubfamilia = "<NINGUNA>"
        NMarca = 0
        NombreMarca = "<NINGUNA>"
        NCalidad = 0
        NombreCalidad = "<NINGUNA>"
        ControlLotes = False
        PrecioCoste = Decimal.Zero

        dtColores = New dsAplicacion.ColoresMateriaPrimaDataTable
        dtDatosProveedores = New dsAplicacion.DatosProveedoresMateriaPrimaDataTable
        dtStock = New dsAplicacion.StockMateriaPrimaDataTable 'Utilizar PlantillasAcabados como Materias Primas
        dtFichaTecnica = New dsAplicacion.FichaTecnicaMateriaPrimaDataTable 'Utilizar PlantillasAcabados como Materias Primas
        dtSoportes = New dsAplicacion.SoportesMateriaPrimaDataTable


        ' When the default group has exactly one colour, that colour is preselected. A new record
        ' then passes Guardar's colour check without the user picking a colour.
        Dim dtColoresGrupos As DataTable = clsDatosArticulo.CargarTablaColoresGrupo(NGrupoColores)
        If dtColoresGrupos.Rows.Count = 1 Then
            dtColores.AddColoresMateriaPrimaRow(ExtraeCampo(dtColoresGrupos.Rows(0)("Color"), "", FORMATO_FECHA), ExtraeCampo(dtColoresGrupos.Rows(0)("ColorIngles"), "", FORMATO_FECHA))
        End If

    End Sub

    ''' <summary>
    ''' Always starts from an empty table, and it stays empty when NPlantilla is 0. A later Guardar
    ''' would then delete every stored characteristic and insert none.
    ''' </summary>
    Public Sub CargarDatosPlantilla()
        Dim sCadAlm As String = ""

        dtFichaTecnica = New dsAplicacion.FichaTecnicaMateriaPrimaDataTable

        If NPlantilla <> 0 Then

            ' Keeps only the characteristics linked to the group whose number equals NPlantilla.
            sCadAlm = " and (ISNULL(CaracteristicasGrupos.NGrupo, 0) = '" & NPlantilla & "') "
            ' Lists the characteristics of this product type in the chosen group, each joined to
            ' any value saved for this material under the same code and group name. A missing
            ' value becomes an empty string. NumImpresion comes from the saved row if there is
            ' one, otherwise from the group. Rows are ordered by group, then by the saved Indice,
            ' falling back to the group's own index.
            ConsultaSQL("SELECT T1.Indice,ISNULL(CaracteristicasGrupos.Grupo,'SIN GRUPO') AS Grupo, isnull(t1.NumImpresion,ISNULL(CaracteristicasGrupos.NumImpresion,0)) as NumImpresion," & _
                        "ISNULL(CaracteristicasEspeciales.Codigo,0) AS NCaracteristica, " & _
                        "ISNULL(T1.Valor,'') AS Valor, ISNULL(CaracteristicasEspeciales.Nombre,'') as Nombre, ISNULL(CaracteristicasEspeciales.TipoDato,0) as TipoDato " & _
                        "FROM CaracteristicasGrupos RIGHT OUTER JOIN CaracteristicasEspeciales ON " & _
                        "CaracteristicasGrupos.NCaracteristica = CaracteristicasEspeciales.Codigo" & _
                        " LEFT OUTER JOIN (SELECT DISTINCT NMateriaPrima, Indice, NCaracteristica,NumImpresion, Valor,NomGrupo FROM CaracteristicasMateriasPrimas" & _
                        " WHERE (ISNULL(NMateriaPrima, '" & NMateriaPrima & "') = '" & NMateriaPrima & "')) AS T1" & _
                        " ON CaracteristicasEspeciales.Codigo = T1.NCaracteristica and T1.NomGrupo = CaracteristicasGrupos.Grupo" & _
                        " WHERE " & _
                        "1=1 and caracteristicasespeciales.tipoproducto='" & TipoProducto & "' " & sCadAlm & " group by T1.Indice, CaracteristicasGrupos.Grupo, T1.NumImpresion, CaracteristicasEspeciales.Codigo, T1.Valor," & _
                        " CaracteristicasEspeciales.Nombre, CaracteristicasEspeciales.TipoDato,CaracteristicasGrupos.indice,CaracteristicasGrupos.NumImpresion order by CaracteristicasGrupos.Grupo,isnull(t1.indice,CaracteristicasGrupos.indice)", dtFichaTecnica)

        End If


    End Sub

    ''' <summary>
    ''' Builds one row per colour and barcode. StockActual is the total of StockUbicacionMP across
    ''' every location and lot, rounded to two decimals. StockMin is the total of the minimums
    ''' across warehouses, so minimums of 5 and 3 in two warehouses show as 8.
    ''' </summary>
    Public Sub CargarTablaStockColores()
        dtStock = New dsAplicacion.StockMateriaPrimaDataTable
        ConsultaSQL("SELECT s.Color,ISNULL(s.CodBarras,'') AS CodBarras,ROUND(ISNULL(su.Stock,0),2) as StockActual," & _
                    " ROUND(SUM(ISNULL(s.StockMin,0)),2) AS StockMin" & _
                    " FROM StockMateriasPrimas s LEFT OUTER JOIN (SELECT Color,SUM(Cantidad) as Stock FROM StockUbicacionMP WHERE NMateriaPrima='" & NMateriaPrima & "' GROUP BY Color) su ON s.Color=su.Color" & _
                    " WHERE s.NMateriaPrima='" & NMateriaPrima & "' GROUP BY s.Color,ISNULL(s.CodBarras,''),su.Stock", dtStock)

    End Sub

    ''' <summary>
    ''' Returns the highest existing code plus one, so a highest code of 120 gives 121. When the
    ''' table is empty, MAX returns null, which fails the numeric test, and the result is 1. The
    ''' code is not reserved, so two callers can receive the same value.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer
        Dim dt As New DataTable
        ConsultaSQL("SELECT MAX(NMateriaPrima) as Maximo FROM MateriasPrimas", dt)
        If Not IsNumeric(ExtraeCampo(dt.Rows(0).Item(0), "", FORMATO_FECHA)) Then
            Return 1
        Else
            Return ExtraeCampo(dt.Rows(0).Item(0), "", FORMATO_FECHA) + 1
        End If

    End Function

    ''' <summary>
    ''' A value that is not numeric returns False without running a query.
    ''' </summary>
    Public Shared Function ExisteMateriaPrima(ByVal NMateriaPrima As String) As Boolean
        Dim Dt As New DataTable

        If IsNumeric(NMateriaPrima) Then
            ConsultaSQL("SELECT NMateriaPrima FROM MateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "'", Dt)

            If Dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when at least one movement exists for this material and colour.
    ''' </summary>
    Public Shared Function ExisteColorEnMovimientos(ByVal Color As String, ByVal NMatPrima As String) As Boolean

        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM MovimientosMateriasPrimas m WHERE m.NMateriaPrima='" & NMatPrima & "' AND m.Color='" & SqlStr(Color) & "'", dt)

        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when a StockMateriasPrimas row links this material to the colour, which is the same
    ''' condition CargarTablaColores uses to list a colour.
    ''' </summary>
    Public Shared Function ExisteCombinacion(ByVal NMateriaPrima As String, ByVal Color As String) As Boolean

        Dim dtStock As New DataTable
        ConsultaSQL("SELECT sm.Color FROM StockMateriasPrimas sm WHERE sm.NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "' AND sm.Color='" & SqlStr(Color) & "'", dtStock)

        If dtStock.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Every lot is accepted unless the configuration has a row with RequerirValidacion set. In
    ''' that case the lot must appear in ValidacionLotesEntrada for this material and colour with
    ''' Origen=2.
    ''' </summary>
    Public Shared Function LoteValidado(ByVal NMateriaPrima As String, ByVal Color As String, ByVal NLote As String) As Boolean
        Dim dtConfig As New DataTable
        ConsultaSQL("SELECT * FROM ConfiguracionValidacionLotesEntrada", dtConfig)
        ' Stays False when there is no configuration row, so validation is then off.
        Dim RequerirValidacion As Boolean
        If dtConfig.Rows.Count > 0 Then
            RequerirValidacion = ExtraeCampo(dtConfig.Rows(0)("RequerirValidacion"), False, FORMATO_FECHA)
        End If

        If RequerirValidacion Then
            ConsultaSQL("SELECT * FROM ValidacionLotesEntrada WHERE Origen=2 AND NArticulo='" & TextoNumerico(NMateriaPrima) & "' AND Color='" & SqlStr(Color) & "' AND NLote='" & SqlStr(NLote) & "'", dtConfig)
            If dtConfig.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Lists the validated lots of a material and colour. With SoloLotesConStock, each lot's
    ''' quantity is totalled over all locations, and only lots with a positive total are kept.
    ''' </summary>
    Public Shared Function CargarTablaLotesValidados(ByVal NMateriaPrima As String, ByVal Color As String, Optional ByVal SoloLotesConStock As Boolean = False) As dsAplicacion.LotesValidadosDataTable

        Dim dtLotesValidados As New dsAplicacion.LotesValidadosDataTable
        ConsultaSQL("SELECT v.NLote" & _
                    " FROM ValidacionLotesEntrada v " & IIf(SoloLotesConStock, "INNER JOIN  (SELECT su.NMateriaPrima,su.Color,su.NLote,SUM(su.Cantidad) as Cantidad" & _
                    " FROM StockUbicacionMP su GROUP BY su.NMateriaPrima,su.Color,su.NLote) s ON v.NArticulo=s.NMateriaPRima AND v.Color=s.Color and v.NLote=s.NLote", "") & _
                    " WHERE v.Origen=2 AND v.NArticulo='" & TextoNumerico(NMateriaPrima) & "' AND v.Color='" & SqlStr(Color) & "' " & _
                    IIf(SoloLotesConStock, "AND s.Cantidad > 0", "") & _
                    " ORDER BY NLote", dtLotesValidados)
        Return dtLotesValidados
    End Function

    ''' <summary>
    ''' True when any location row exists for the lot, even one whose quantity is zero or negative.
    ''' </summary>
    Public Shared Function ExisteLote(ByVal NMateriaPrima As String, ByVal Color As String, ByVal NLote As String) As Boolean

        Dim dtLotes As New DataTable
        ConsultaSQL("SELECT NLote FROM StockUbicacionMP WHERE NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "' AND Color='" & SqlStr(Color) & "' AND NLote='" & SqlStr(NLote) & "'", dtLotes)

        If dtLotes.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes the material and its stock, location, supplier and characteristic rows, but only
    ''' when the code is numeric. No stock movements are posted.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NMateriaPrima As String)
        If IsNumeric(NMateriaPrima) Then
            EjecutaSQL("DELETE MateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "'")
            EjecutaSQL("DELETE StockMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "'")
            EjecutaSQL("DELETE StockUbicacionMP WHERE NMateriaPrima='" & NMateriaPrima & "'")
            EjecutaSQL("DELETE DatosProveedoresMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "'")
            EjecutaSQL("DELETE CaracteristicasMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "'")

        End If
    End Sub

    ''' <summary>
    ''' Brings the location's quantity for this lot to zero through an AjusteStock movement, so the
    ''' removal appears in the history, and then deletes the row. With 12.5 held, a movement of
    ''' -12.5 is logged. With -3 held, the Restar operation logs +3.
    ''' </summary>
    Public Shared Sub EliminarMateriaUbicacionStock(ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal NLote As String, _
                                                ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer)

        ' The lot is passed on, so only that lot's quantity at this location is cancelled.
        Dim StockAnular As Decimal = StockMateria(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura, NLote)

        If StockAnular <> 0 Then
            OperacionStock(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura, StockAnular, OperacionesStock.Restar, TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual, True, NLote)
        End If

        EjecutaSQL("DELETE StockUbicacionMP WHERE NMateriaPrima='" & NMateriaPrima & "' AND Color='" & SqlStr(Color) & "' AND NLote='" & SqlStr(NLote) & "'" & _
                   " AND NAlmacen='" & SqlStr(NAlmacen) & "' AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "'")
    End Sub

    ''' <summary>
    ''' Sets a location's quantity to Cantidad by adding the difference. With 10 held and a target
    ''' of 7, Sumar is called with -3. No lot is passed, so both the reading and the update apply
    ''' only to the row with an empty lot.
    ''' </summary>
    Public Shared Sub AjusteStockMateriaPrima(ByVal NMateriaPrima As Integer, ByVal Color As String, _
                                              ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, _
                                              ByVal Cantidad As Decimal)

        Dim StockActual As Decimal = StockMateria(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura)
        Dim IncrementoStock As Decimal = Cantidad - StockActual

        ' AjusteStock is processed even when the difference is zero, so the call can still create
        ' an empty row and log a zero movement.
        OperacionStock(NMateriaPrima, Color, NAlmacen, NPasillo, Hilera, Altura, IncrementoStock, OperacionesStock.Sumar, TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual)

    End Sub

    ''' <summary>
    ''' Only acts when the material has ControlLotes off and still has location rows with a lot. It
    ''' merges all stock at each location into the row without a lot.
    ''' </summary>
    Public Shared Sub AjusteStockDesactivacionControlLotes(ByVal NMateriaPrima As Integer)
        Dim dt As New DataTable
        ConsultaSQL("SELECT StockUbicacionMP.* FROM StockUbicacionMP INNER JOIN MateriasPrimas ON StockUbicacionMP.NMateriaPrima=MateriasPrimas.NMateriaPrima WHERE isnull(ControlLotes,0)=0 AND MateriasPrimas.NMateriaPrima='" & NMateriaPrima & "' AND isnull(NLote,'')<>''", dt)
        If dt.Rows.Count > 0 Then

            Dim dtStockActual As New DataTable
            ' The totals per location, across every lot plus the row without a lot, must be read
            ' before the lot rows are deleted. For example, lots of 4 and 6 plus 2 without a lot
            ' give a total of 12.
            ConsultaSQL("SELECT SUM(Cantidad) AS Total,Color,NAlmacen,NPasillo,Hilera,Altura FROM StockUbicacionMP WHERE NMateriaPrima='" & NMateriaPrima & "' GROUP BY Color,NAlmacen,NPasillo,Hilera,Altura", dtStockActual)

            For Each dr As DataRow In dt.Rows
                ' Cancels and deletes each lot row, posting a negative adjustment for each one (-4
                ' and -6 in the example).
                EliminarMateriaUbicacionStock(NMateriaPrima, dr("Color"), dr("NLote"), dr("NAlmacen"), dr("NPasillo"), dr("Hilera"), dr("Altura"))
            Next

            For Each dr As DataRow In dtStockActual.Rows
                ' Raises the row without a lot to the earlier total. In the example it goes from 2
                ' to 12, an adjustment of +10, so the overall quantity is unchanged.
                AjusteStockMateriaPrima(NMateriaPrima, dr("Color"), dr("NAlmacen"), dr("NPasillo"), dr("Hilera"), dr("Altura"), dr("Total"))
            Next

        End If


    End Sub

    ''' <summary>
    ''' Adds up location quantities for the material. An empty filter value skips that filter. The
    ''' lot filter is only skipped when NLote is Nothing, so the default "" counts only rows without
    ''' a lot. When nothing matches, SUM returns null and the result falls back to 0.
    ''' </summary>
    Public Shared Function StockMateria(ByVal NMateriaPrima As String, Optional ByVal Color As String = "", Optional ByVal NAlmacen As String = "", Optional ByVal Pasillo As String = "", Optional ByVal Hilera As String = "", Optional ByVal Altura As String = "", Optional ByVal NLote As String = "") As Decimal

        Dim dt As New DataTable
        ConsultaSQL("SELECT sum(StockUbicacionMP.Cantidad) as Stock" & _
                    " FROM StockUbicacionMP LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacionMP.NAlmacen" & _
                    " WHERE " & _
                    " StockUbicacionMP.NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "'" & _
                    IIf(Color = "", "", " AND StockUbicacionMP.Color='" & SqlStr(Color) & "'") & _
                    IIf(IsNothing(NLote), "", " AND StockUbicacionMP.NLote='" & SqlStr(NLote) & "'") & _
                    IIf(NAlmacen = "", "", " and StockUbicacionMP.NAlmacen='" & SqlStr(NAlmacen) & "'") & _
                    IIf(Pasillo = "", "", " and StockUbicacionMP.NPasillo='" & SqlStr(Pasillo) & "'") & _
                    IIf(Hilera = "", "", " and StockUbicacionMP.Hilera='" & SqlStr(Hilera) & "'") & _
                    IIf(Altura = "", "", " and StockUbicacionMP.Altura='" & SqlStr(Altura) & "'"), dt)


        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0)("Stock"), 0, FORMATO_FECHA)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Deletes every movement of one document and type. StockUbicacionMP quantities are left
    ''' unchanged.
    ''' </summary>
    Public Shared Sub EliminarMovimientosDocumento(ByVal NDocumento As String, ByVal TipoDocumento As TiposDocumentos)
        EjecutaSQL("Delete from MovimientosMateriasPrimas where NDocumento='" & SqlStr(NDocumento) & "' and TipoDocumento='" & TipoDocumento & "'")
    End Sub

    ''' <summary>
    ''' Same deletion, limited to one material, colour, lot and exact location within the document.
    ''' </summary>
    Public Shared Sub EliminarMovimientosDocumento(ByVal NDocumento As String, ByVal TipoDocumento As TiposDocumentos, ByVal NMateriaPrima As Integer, ByVal Color As String, ByVal NLote As String, _
                                                ByVal NAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer)
        EjecutaSQL("Delete from MovimientosMateriasPrimas where NDocumento='" & SqlStr(NDocumento) & "' and TipoDocumento='" & TipoDocumento & "'" & _
                   " AND NMateriaPrima='" & NMateriaPrima & "' AND Color='" & SqlStr(Color) & "' AND NLote='" & SqlStr(NLote) & "' AND NAlmacen='" & SqlStr(NAlmacen) & "'" & _
                   " AND NPasillo='" & NPasillo & "' AND Hilera='" & Hilera & "' AND Altura='" & Altura & "'")

    End Sub

    ''' <summary>
    ''' Averages the price over the last N purchase invoices that contain this material, where N is
    ''' AlbaranesCosteMedio (1 if the field is empty). The average is total Importe divided by total
    ''' quantity, with quantity being Cantidad times CantidadMedida. For example, 100 for 20 units
    ''' and 60 for 10 units give 160/30. The result is saved as CosteMedio, and the compound
    ''' articles are then recalculated.
    ''' </summary>
    Public Shared Function ActualizarCosteMPUltimasCompras(ByVal nMateriaPrima As String) As Double
        Dim ds As New DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", ds)
        Dim UltimosAlbaranes As Integer
        If ds.Tables(0).Rows.Count > 0 Then
            UltimosAlbaranes = ExtraeCampo(ds.Tables(0).Rows(0)("AlbaranesCosteMedio"), 1, FORMATO_FECHA)
        End If

        ' A code of zero, or a count of zero because the configuration has no row, skips the whole
        ' update.
        If TextoNumerico(nMateriaPrima) <> 0 And UltimosAlbaranes > 0 Then
            Dim dt As New DataTable
            Dim Filtro As String

            Dim PrecioMedio As Double = 0

            ' The inner query keeps the N invoices with the highest NFactura that contain lines
            ' for this material with Origen 2, and adds up each invoice. The outer query adds up
            ' those per-invoice totals.
            ConsultaSQL("SELECT  Sum(T1.Importe) AS Imp, Sum (T1.Cantidad) AS Cant" & _
                        " FROM (SELECT TOP(" & UltimosAlbaranes & ") DetalleFacturaEntrada.NFactura, Sum(DetalleFacturaEntrada.Importe) As Importe," & _
                        " Sum(DetalleFacturaEntrada.Cantidad * ISNULL(DetalleFacturaEntrada.CantidadMedida,1)) AS Cantidad" & _
                        " FROM DetalleFacturaEntrada" & _
                        " INNER JOIN FacturasEntrada" & _
                        " ON FacturasEntrada.NFactura=DetalleFacturaEntrada.NFactura" & _
                        " WHERE (ISNULL(Origen, '1')='2') and NArticulo='" & SqlStr(nMateriaPrima) & "'" & _
                        Filtro & _
                        " GROUP BY DetalleFacturaEntrada.NFactura" & _
                        " Order By DetalleFacturaEntrada.NFactura DESC) AS T1 ", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("Cant"), 0, FORMATO_FECHA) > 0 Then
                    ' Format rounds the average to the purchase decimals set in the application
                    ' before it is stored.
                    PrecioMedio = Format(ExtraeCampo(ds.Tables(0).Rows(0).Item("Imp"), 0, FORMATO_FECHA) / _
                                                    ExtraeCampo(ds.Tables(0).Rows(0).Item("Cant"), 0, FORMATO_FECHA), Aplicacion.Decimales.DecimCompra)
                Else
                    ' When the total quantity is zero, the cost is set to 0 rather than dividing
                    ' by zero.
                    PrecioMedio = 0
                End If

            Else
                PrecioMedio = 0
            End If

            ActualizarPrecioMateriaPrima(nMateriaPrima, PrecioMedio)
            ActualizarCosteArticulosCompuestosMP(nMateriaPrima)
            Return PrecioMedio
        End If
    End Function

    ''' <summary>
    ''' Replace turns a comma decimal separator into a dot for the SQL literal, so 5,33 is written
    ''' as 5.33.
    ''' </summary>
    Public Shared Sub ActualizarPrecioMateriaPrima(ByVal NMateriaPrima As String, ByVal Precio As Double)
        EjecutaSQL("Update MateriasPrimas set costeMedio='" & Replace(Precio, ",", ".") & "' where NMateriaPrima='" & SqlStr(NMateriaPrima) & "'")
    End Sub

    ''' <summary>
    ''' Shows the combination picker for the material. It returns the selected combinations on OK
    ''' and an empty table otherwise, and the dialog is disposed in both cases.
    ''' </summary>
    Public Shared Function AñadirCombinaciones(ByVal NMateriaPrima As String) As dsAplicacion.CombinacionesArticuloDataTable

        Dim dtCombinaciones As New dsAplicacion.CombinacionesArticuloDataTable
        Dim DlgCombinacionesArticulo As New dlgAgregarMateriasPrimasCombinaciones
        DlgCombinacionesArticulo.NMateriaPrima = NMateriaPrima

        If DlgCombinacionesArticulo.ShowDialog = DialogResult.OK Then
            dtCombinaciones = DlgCombinacionesArticulo.CombinacionesSeleccionadas
        End If
        DlgCombinacionesArticulo.Dispose()

        Return dtCombinaciones
    End Function

    ''' <summary>
    ''' Recalculates the cost breakdown of every distinct article whose composition uses this
    ''' material, so a change in its cost reaches those articles.
    ''' </summary>
    Public Shared Sub ActualizarCosteArticulosCompuestosMP(ByVal NMateriaPrima As String)
        Dim dt As New DataTable
        ConsultaSQL("Select distinct nArticulo from ComposicionArticulos where nMateriaPrima='" & SqlStr(NMateriaPrima) & "'", dt)
        For Each dr As DataRow In dt.Rows
            clsDatosArticulo.ActualizarEscandalloArticulo(ExtraeCampo(dr("NArticulo"), "", FORMATO_FECHA))
        Next
    End Sub

    ''' <summary>
    ''' Returns the distinct colours that have a stock row and belong to the material's current
    ''' colour group. Stock rows whose colour is not in that group are left out.
    ''' </summary>
    Public Shared Function CargarTablaColores(ByVal NMateriaPrima As String) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT c.Color,c.ColorIngles FROM StockMateriasPrimas s" & _
                    " INNER JOIN MateriasPrimas m  ON s.NMateriaPrima=m.NMateriaPrima" & _
                    " INNER JOIN Colores c ON m.NGrupoColores=c.NGrupoColores" & _
                    " AND s.Color=c.Color" & _
                    " WHERE s.NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "'" & _
                    " GROUP BY c.Color,c.ColorIngles ORDER BY c.Color", dt)
        Return dt
    End Function

    ''' <summary>
    ''' Lists location rows with their quantity rounded to three decimals, including only active
    ''' heights and locations that have an Alturas row. The lot filter applies when
    ''' ModuloControlLotes is on and FiltrarLote is True. In that case the default NLote "" returns
    ''' only rows without a lot.
    ''' </summary>
    Public Shared Function CargarUbicacionesStockDisponible(ByVal NMateriaPrima As String, Optional ByVal Talla As String = "",
                                                        Optional ByVal Color As String = "", Optional ByVal NLote As String = "", Optional ByVal NAlmacen As String = "",
                                                        Optional ByVal TipoOrdenUbicaciones As TiposOrdenUbicaciones = TiposOrdenUbicaciones.CantidadDescendente,
                                                        Optional ByVal MostrarAlmacenesBloqueadosConfigEntradaSalida As Boolean = False, Optional ByVal Conex As SqlClient.SqlConnection = Nothing,
                                                        Optional ByVal FiltrarLote As Boolean = True) As DataTable
        Dim Sql As String
        Dim dt As New DataTable
        Dim SqlOrden As String

        ' Without a connection, the shared application connection is used.
        If IsNothing(Conex) Then
            Conex = Conexion
        End If

        Sql = "SELECT StockUbicacionMP.NAlmacen,Almacenes.Nombre as NomAlmacen,StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura,StockUbicacionMP.NLote,ROUND(StockUbicacionMP.Cantidad,3) as Cantidad,Alturas.BloqueoEntradas,Alturas.BloqueoSalidas" & _
            " FROM StockUbicacionMP" & _
            " INNER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacionMP.NAlmacen" & _
            " INNER JOIN Alturas ON StockUbicacionMP.NAlmacen=Alturas.NAlmacen AND StockUbicacionMP.NPasillo=Alturas.NPasillo AND StockUbicacionMP.Hilera=Alturas.Hilera AND StockUbicacionMP.Altura=Alturas.Altura" & _
            " WHERE StockUbicacionMP.NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "' AND ISNULL(Alturas.Activo,'1')='1'" & _
            IIf(Color = "", "", " AND StockUbicacionMP.Color='" & SqlStr(Color) & "'") & _
            IIf(Not ModuloControlLotes Or Not FiltrarLote, "", " AND StockUbicacionMP.NLote='" & SqlStr(NLote) & "'") & _
            IIf(NAlmacen = "", "", " and StockUbicacionMP.NAlmacen='" & SqlStr(NAlmacen) & "'") & _
            " "

        Select Case TipoOrdenUbicaciones
            ' Hides warehouses blocked for entries unless the caller asks to see them. The
            ' configured first priority decides whether the ordering starts with warehouse
            ' priority and height priority, or with the height's entry block.
            Case TiposOrdenUbicaciones.ConfigEntradasAlmacen
                If Not MostrarAlmacenesBloqueadosConfigEntradaSalida Then
                    Sql &= " AND ISNULL(Almacenes.BloqueoEntradas,'0')='0' "
                End If

                If Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraEntrada = clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion Then
                    ' Warehouse and height priorities fall back to the warehouse number and the
                    ' height when they are not set. When MayorCantidad is the second priority,
                    ' quantity is sorted descending.
                    SqlOrden = "ORDER BY ISNULL(Almacenes.PrioridadEntradas,StockUbicacionMP.NAlmacen), ISNULL(Alturas.BloqueoEntradas,'0'), ISNULL(Alturas.PrioridadEntradas,StockUbicacionMP.Altura), StockUbicacionMP.Cantidad " & IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & "," &
                    "StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                Else
                    SqlOrden = "ORDER BY ISNULL(Alturas.BloqueoEntradas,'0'), StockUbicacionMP.Cantidad " & IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & "," &
                    "StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                End If

            ' Hides warehouses blocked for exits and orders by exit priority. In the
            ' height-priority branch, any second priority other than MenorCantidad sorts quantity
            ' descending. In the other branch, only MayorCantidad does.
            Case TiposOrdenUbicaciones.ConfigSalidasAlmacen
                If Not MostrarAlmacenesBloqueadosConfigEntradaSalida Then
                    Sql &= " AND ISNULL(Almacenes.BloqueoSalidas,'0')='0' "
                End If


                If Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraSalida = clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion Then
                    SqlOrden = "ORDER BY ISNULL(Almacenes.PrioridadSalidas,StockUbicacionMP.NAlmacen), ISNULL(Alturas.BloqueoSalidas,'0'), ISNULL(Alturas.PrioridadSalidas,StockUbicacionMP.Altura), StockUbicacionMP.Cantidad " & IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MenorCantidad, "", "DESC") & "," &
                    "StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                Else
                    SqlOrden = "ORDER BY ISNULL(Alturas.BloqueoSalidas,'0'), StockUbicacionMP.Cantidad " & IIf(Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & "," &
                    "StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                End If

            ' CantidadAscendente and CantidadDescendente also hide warehouses blocked for exits,
            ' and order by warehouse number and then by quantity.
            Case Else
                If Not MostrarAlmacenesBloqueadosConfigEntradaSalida Then
                    Sql &= " AND ISNULL(Almacenes.BloqueoSalidas,'0')='0' "
                End If

                SqlOrden = "ORDER BY StockUbicacionMP.NAlmacen,StockUbicacionMP.Cantidad " & IIf(TipoOrdenUbicaciones = TiposOrdenUbicaciones.CantidadAscendente, "", "DESC") & "," &
                        "StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
        End Select

        ' The query runs on the given connection, so it uses the same connection as the caller's
        ' other statements.
        ConsultaSQL(Sql & SqlOrden, dt, Conex)

        Return dt

    End Function

    ''' <summary>
    ''' Applies one stock change to one exact location and lot, and then optionally logs it as a
    ''' movement. A zero quantity is ignored unless the document is AjusteStock.
    ''' </summary>
    Public Shared Sub OperacionStock(ByVal NMateriaPrima As String, ByVal Color As String, ByVal NAlmacen As String, ByVal Pasillo As String, ByVal Hilera As String, ByVal Altura As String, _
                                     ByVal Cantidad As Decimal, ByVal Operacion As OperacionesStock, ByVal TipoDocumento As TiposDocumentos, _
                                     ByVal NDocumento As String, ByVal NLinea As Integer, ByVal Fecha As Date, ByVal NOperario As Integer, _
                                     Optional ByVal RegistrarMovimientos As Boolean = True, Optional ByVal NLote As String = "", Optional ByVal Conex As SqlClient.SqlConnection = Nothing)

        If IsNothing(Conex) Then
            Conex = Conexion
        End If

        If Cantidad <> 0 Or TipoDocumento = clsMateriasPrimas.TiposDocumentos.AjusteStock Then
            If Color = "" Then
                ' An empty colour is stored as "NINGUNO", so the update, the insert and the
                ' movement all use the same key.
                Color = "NINGUNO"
            End If
            ' The value EjecutaSQL returns decides the next step. When it is zero or less, no
            ' existing row matched, and a new row is inserted. Replace writes a dot as the decimal
            ' separator.
            If EjecutaSQL("Update StockUbicacionMP set Cantidad=isnull(Cantidad,0) " & IIf(Operacion = OperacionesStock.Sumar, "+", "-") & " '" & Replace(Cantidad, ",", ".") & "' " & _
                           " where NMateriaPrima='" & SqlStr(NMateriaPrima) & "' and ISNULL(Color,'')='" & SqlStr(Color) & "' and NLote='" & SqlStr(NLote) & "' and NAlmacen='" & SqlStr(NAlmacen) & "' and nPasillo='" & SqlStr(Pasillo) & "' " & _
                           " and hilera='" & SqlStr(Hilera) & "' and altura='" & SqlStr(Altura) & "'", True, Nothing, Conex) <= 0 Then

                ' The new row starts from zero with the signed quantity. For example, Restar 5 at
                ' an empty location creates a row with -5.
                EjecutaSQL("Insert into StockUbicacionMP (NMateriaPrima,Color,NLote,Nalmacen,NPasillo,Hilera,altura,cantidad)" & _
                            " values ('" & SqlStr(NMateriaPrima) & "','" & SqlStr(Color) & "','" & SqlStr(NLote) & "','" & SqlStr(NAlmacen) & "','" & SqlStr(Pasillo) & "','" & SqlStr(Hilera) & "','" & SqlStr(Altura) & "','" & Replace((IIf(Operacion = OperacionesStock.Sumar, 1, -1) * Cantidad), ",", ".") & "')", Conex, True, True, 30)

            End If

            Select Case Operacion
                Case OperacionesStock.Restar
                    ' The sign is flipped only after the stock update, which already applied it
                    ' through the + or - operator. The movement then stores a signed quantity.
                    Cantidad = Cantidad * -1
            End Select

            If RegistrarMovimientos Then
                ' Fecha takes the server's current time on this connection, while FechaDocumento
                ' keeps the date the caller passed in.
                EjecutaSQL("Insert into MovimientosMateriasPrimas ([TipoDocumento],[NDocumento],[NLinea],[Fecha],[NOperario],[NMateriaPrima],[Color],[Cantidad],[NAlmacen],[NPasillo],[Hilera],[Altura],[Operacion],[FechaDocumento],[NLote]) values ('" & TipoDocumento & "','" & SqlStr(NDocumento) & "','" & NLinea.ToString() & "','" & SqlFecha(ObtenerFechaServidor(Conex), True) & "','" & NOperario.ToString() & "','" & SqlStr(NMateriaPrima) & "','" & SqlStr(Color.ToString()) & "','" & Str(Cantidad) & "','" & SqlStr(NAlmacen) & "','" & SqlStr(Pasillo) & "','" & SqlStr(Hilera) & "','" & SqlStr(Altura) & "','" & Operacion & "','" & SqlFecha(Fecha, False) & "','" & SqlStr(NLote) & "')", Conex, True, True, 30)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Totals stock per lot for a material and colour, skipping rows without a lot. Totals of zero
    ''' or below are kept. Each location filter applies only when its argument is not Nothing, so an
    ''' empty string restricts the result to rows where that column is empty.
    ''' </summary>
    Public Shared Function CargarTablaLotes(ByVal NMateriaPrima As String, ByVal Color As String, Optional ByVal NAlmacen As String = Nothing, Optional ByVal NPasillo As String = Nothing, Optional ByVal Hilera As String = Nothing, Optional ByVal Altura As String = Nothing) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT NLote, SUM(Cantidad) AS Cantidad FROM StockUbicacionMP WHERE NLote<>'' AND NMateriaPrima='" & SqlStr(NMateriaPrima) & "' AND Color='" & SqlStr(Color) & "'" & _
                    IIf(IsNothing(NAlmacen), "", " AND NAlmacen='" & SqlStr(NAlmacen) & "'") & _
                    IIf(IsNothing(NPasillo), "", " AND NPasillo='" & SqlStr(NPasillo) & "'") & _
                    IIf(IsNothing(Hilera), "", " AND Hilera='" & SqlStr(Hilera) & "'") & _
                    IIf(IsNothing(Altura), "", " AND Altura='" & SqlStr(Altura) & "'") & _
                    " GROUP BY NLote", dt)
        Return dt
    End Function

    ''' <summary>
    ''' Returns the first matching supplier row, ordered by supplier name and then colour, or
    ''' Nothing when no row matches. The material filter and the field filter are each optional.
    ''' </summary>
    Public Shared Function CargarDatosProveedor(ByVal NProveedor As String, Optional ByVal NMateriaPrima As String = "", Optional ByVal ValorFiltro As String = "", Optional ByVal Campo As CamposFiltroDatosProveedor = CamposFiltroDatosProveedor.SinFiltro) As dsAplicacion.DatosProveedoresMateriaPrimaRow
        Dim dtDatosProveedor As New dsAplicacion.DatosProveedoresMateriaPrimaDataTable
        Dim SqlFiltro As String = ""

        Dim Filtro As String = ""


        If NMateriaPrima <> "" Then
            SqlFiltro = " AND dp.NMateriaPrima='" & SqlStr(NMateriaPrima) & "'"
        End If

        Select Case Campo
            Case CamposFiltroDatosProveedor.Referencia
                Filtro = " AND dp.Referencia='" & SqlStr(ValorFiltro) & "' "

            Case CamposFiltroDatosProveedor.CodigoBarras
                Filtro = " AND dp.CodBarras='" & SqlStr(ValorFiltro) & "' "

            Case CamposFiltroDatosProveedor.Color
                Filtro = " AND dp.Color='" & SqlStr(ValorFiltro) & "' "

            Case Else
                Filtro = ""
        End Select

        ConsultaSQL("SELECT dp.NProveedor, p.Nombre, dp.Referencia, dp.CodBarras as CodigoBarras, dp.Descripcion, dp.Color, dp.PrecioCoste, 0 as PrecioMedio FROM DatosProveedoresMateriasPrimas dp INNER JOIN Proveedores p ON dp.NProveedor=p.NProveedor WHERE dp.NProveedor='" & SqlStr(NProveedor) & "' " & SqlFiltro & Filtro & " ORDER BY Nombre, Color", dtDatosProveedor)

        If dtDatosProveedor.Count > 0 Then
            Return dtDatosProveedor.Item(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns every support row saved for the material.
    ''' </summary>
    Public Shared Function CargarTablaSoportes(ByVal NMateriaPrima As Integer) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM SoportesMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "'", dt)
        Return dt
    End Function

    ''' <summary>
    ''' Returns 0 when the support does not exist.
    ''' </summary>
    Public Shared Function ObtenerPesoSoporte(ByVal NMateriaPrima As Integer, ByVal NSoporte As Integer) As Decimal
        Dim dt As New DataTable
        ConsultaSQL("SELECT Peso FROM SoportesMateriasPrimas WHERE NMateriaPrima='" & NMateriaPrima & "' AND NSoporte='" & NSoporte & "'", dt)
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0)("Peso"), 0, FORMATO_FECHA)
        Else
            Return Decimal.Zero
        End If
    End Function

    ''' <summary>
    ''' Finds the supplier row for this material and colour and adds it when missing. An existing
    ''' row only gets its reference or barcode overwritten, and only with a new value that is not
    ''' empty and differs from the stored one. Description and price on existing rows stay as they
    ''' are.
    ''' </summary>
    Public Shared Sub ActualizarDatosProveedorMateriaPrima(ByVal NProveedor As String, ByVal NMateriaPrima As String, ByVal Color As String, ByVal Referencia As String, ByVal CodBarras As String, ByVal Concepto As String, ByVal PrecioCoste As Decimal)
        Dim dr As dsAplicacion.DatosProveedoresMateriaPrimaRow = clsMateriasPrimas.CargarDatosProveedor(NProveedor, NMateriaPrima, Color, CamposFiltroDatosProveedor.Color)
        If dr Is Nothing Then
            If Referencia <> "" Or CodBarras <> "" Then 'Solo insertar registro si la referencia y el codigo barras no estan vacios.
                EjecutaSQL("Insert into DatosProveedoresMateriasPrimas (NMateriaPrima,NProveedor,Referencia,CodBarras,Descripcion,Color,PrecioCoste) " & _
                                                " values ('" & SqlStr(NMateriaPrima) & "', '" & SqlStr(NProveedor) & "', " & _
                                                " '" & SqlStr(Referencia) & "', " & _
                                                " '" & SqlStr(CodBarras) & "', " & _
                                                " '" & SqlStr(Concepto) & "', " & _
                                                " '" & SqlStr(Color) & "', " & _
                                                " '" & Str(PrecioCoste) & "') ")
            End If
        Else
            If dr.Referencia <> Referencia And Referencia <> "" Then
                ' Actualizar Referencia.
                EjecutaSQL("UPDATE DatosProveedoresMateriasPrimas SET Referencia='" & SqlStr(Referencia) & "' WHERE NMateriaPrima='" & SqlStr(NMateriaPrima) & "' AND NProveedor='" & SqlStr(NProveedor) & "' AND Color='" & SqlStr(Color) & "'")
            End If
            If dr.CodigoBarras <> CodBarras And CodBarras <> "" Then
                ' Actualizar CodigoBarras.
                EjecutaSQL("UPDATE DatosProveedoresMateriasPrimas SET CodBarras='" & SqlStr(CodBarras) & "' WHERE NMateriaPrima='" & SqlStr(NMateriaPrima) & "' AND NProveedor='" & SqlStr(NProveedor) & "' AND Color='" & SqlStr(Color) & "'")
            End If
        End If
    End Sub

    ''' <summary>
    ''' When Descatalogados is False, discontinued materials are excluded, and a null flag counts as
    ''' not discontinued.
    ''' </summary>
    Public Shared Function CargarTablaNArticulosMateriaPrima(Optional ByVal Descatalogados As Boolean = False) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT NMateriaPrima FROM MateriasPrimas" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0'"), dt)
        Return dt
    End Function

    ''' <summary>
    ''' Same filtering as above, returning the reference column.
    ''' </summary>
    Public Shared Function CargarTablaReferenciasMateriaPrima(Optional ByVal Descatalogados As Boolean = False) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT Referencia FROM MateriasPrimas" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0'"), dt)
        Return dt
    End Function

    ''' <summary>
    ''' Same filtering, returning the name column.
    ''' </summary>
    Public Shared Function CargarTablaNombresMateriaPrima(Optional ByVal Descatalogados As Boolean = False) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT Nombre FROM MateriasPrimas" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0'"), dt)
        Return dt
    End Function

    ''' <summary>
    ''' Lists the distinct, non-empty supplier references. An empty NProveedor covers every
    ''' supplier. Discontinued materials are excluded unless Descatalogados is True.
    ''' </summary>
    Public Shared Function CargarTablaReferenciasProveedorMateriaPrima(ByVal NProveedor As String, Optional ByVal Descatalogados As Boolean = False) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT dp.Referencia FROM DatosProveedoresMateriasPrimas dp INNER JOIN MateriasPrimas m ON dp.NMateriaPrima=m.NMateriaPrima WHERE ISNULL(dp.Referencia,'')<>'' " & IIf(NProveedor = "", "", "AND dp.NProveedor='" & SqlStr(NProveedor) & "' ") & IIf(Descatalogados, "", "AND isnull(m.Descatalogado,'0')='0' ") & "GROUP BY dp.Referencia ORDER BY dp.Referencia", dt)
        Return dt
    End Function

    ''' <summary>
    ''' Same as the reference list, applied to supplier barcodes.
    ''' </summary>
    Public Shared Function CargarTablaCodBarrasProveedorMateriaPrima(ByVal NProveedor As String, Optional ByVal Descatalogados As Boolean = False) As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT dp.CodBarras FROM DatosProveedoresMateriasPrimas dp INNER JOIN MateriasPrimas m ON dp.NMateriaPrima=m.NMateriaPrima WHERE ISNULL(dp.CodBarras,'')<>'' " & IIf(NProveedor = "", "", "AND dp.NProveedor='" & SqlStr(NProveedor) & "' ") & IIf(Descatalogados, "", "AND isnull(m.Descatalogado,'0')='0' ") & "GROUP BY dp.CodBarras ORDER BY dp.CodBarras", dt)
        Return dt
    End Function

    ''' <summary>
    ''' Takes the supplier's last NumFacturas invoices by date and then by number, whether or not
    ''' they contain the material. It then applies each invoice's Descuento2 to the matching line
    ''' amounts and divides by total quantity. For example, an amount of 100 with a 10% discount
    ''' over 20 units gives 4.5. With no matching lines, the result falls back to 0.
    ''' </summary>
    Public Shared Function CalcularPrecioMedioProveedor(ByVal NMateriaPrima As String, ByVal NProveedor As String, ByVal Color As String, ByVal NumFacturas As Integer) As Decimal
        Dim dt As New DataTable
        ConsultaSQL("SELECT SUM(df.Importe * (1- (f.Descuento2/100))) / SUM(df.Cantidad) as PrecioCoste" & _
                    " FROM DetalleFacturaEntrada df INNER JOIN (SELECT TOP " & NumFacturas & " NFactura,NProveedor,Descuento2" & _
                    " FROM FacturasEntrada WHERE NProveedor='" & SqlStr(NProveedor) & "' ORDER BY Fecha DESC, NFactura DESC) f ON df.NFactura=f.NFactura" & _
                    " WHERE df.Origen=2 AND df.NArticulo='" & SqlStr(NMateriaPrima) & "'" & _
                    " AND f.NProveedor='" & SqlStr(NProveedor) & "' AND df.Color='" & SqlStr(Color) & "' AND df.Cantidad <> 0 ", dt)
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0)("PrecioCoste"), 0, FORMATO_FECHA)
        Else
            Return Decimal.Zero
        End If
    End Function
End Class
