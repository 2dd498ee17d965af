' Regularizes raw-material stock from the materials grid and fills the articles grid for a chosen
' location. RegularizarM writes the edited quantity, minimum stock and cost of each grid row to
' the database, logs each changed row in a history table, stamps the last regularization date and
' then reloads the grid. GeneraTablaArticulos queries per-variant stock for a warehouse and
' location, filters it and colours each row against its minimum. Both methods turn the selected
' combo text into warehouse, aisle, row and height codes by the same rule, which depends on
' moduloAlmacen. RegularizarM only proceeds when the materials grid was loaded for the location
' now selected.
Partial Public Class frmStock
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#End Region


    ''' <summary>
    ''' Once confirmed, every grid row is saved, including rows the user never touched. The grid is
    ''' reloaded at the end whether or not the user confirmed.
    ''' </summary>
    Private Sub RegularizarM()
        Dim nuevoStockM As Double, nuevoStockMinM As Double, precioM As Double
        Dim fila As New DataGridViewRow, dt As New System.Data.DataSet
        Dim Nalmacen As String, Npasillo As String, Hilera As String, Altura As String
        Dim sSQL As String, cadena As String, sSql2 As String
        Dim codMateria As String
        Dim ubicacionCodigo As String
        Dim Extrae() As String
        Dim cont As Integer
        Dim hecho As Boolean
        Dim fecha As Date

        ' Index 0 is treated as "no location chosen", so nothing is written.
        If cbUbicacionM.SelectedIndex <= 0 Then
            Exit Sub
        End If
        '=============================================================================================

        If UbicacionMatPrimasTabla <> cbUbicacionM.Text Then
            ' UbicacionMatPrimasTabla holds the location the grid was filled for. This check keeps
            ' grid values from being written to a different location.
            MsgBox("Las materias primas de la tabla no pertenecen a la ubicación seleccionada. Filtre para cargar las materias primas de la ubicación seleccionada.", MsgBoxStyle.Information)
            Exit Sub
        End If
        '==============================================================================================================


        fecha = Now
        '--------------------------Esto solo afecta al almacen donde se actualiza el stock como si siempre es 0001--
        If moduloAlmacen = True Then
            ' The code is the text after "- Cod.", split on "-". For "Almacén central -
            ' Cod.01-2-3-4", InStr gives 17 and cont becomes 23, so Mid yields "01-2-3-4". If the
            ' marker is missing, InStr returns 0 and cont is 6, so the method exits; a marker at
            ' positions 1–3 also exits.
            cont = InStr(cbUbicacionM.Text, "- Cod.")
            cont = cont + Len("- Cod.")
            If cont < 10 Then
                Exit Sub
            End If
            ubicacionCodigo = Mid(cbUbicacionM.Text, cont)
            Extrae = ubicacionCodigo.Split("-")
            ' Any code that does not split into exactly four parts ends the method without
            ' changes.
            If Extrae.GetLength(0) <> 4 Then
                Exit Sub
            Else
                Nalmacen = Extrae(0)
                Npasillo = Extrae(1)
                Hilera = Extrae(2)
                Altura = Extrae(3)
            End If

        Else
            ' Without the warehouse module, the last two characters of the combo text are the
            ' warehouse number and the other three coordinates are fixed at "1".
            Nalmacen = Microsoft.VisualBasic.Right(cbUbicacionM.Text, 2)
            Npasillo = "1"
            Hilera = "1"
            Altura = "1"
        End If
        ' Single quotes are doubled because these values are concatenated into SQL string
        ' literals.
        Nalmacen = Replace(Nalmacen, "'", "''")
        Npasillo = Replace(Npasillo, "'", "''")
        Hilera = Replace(Hilera, "'", "''")
        Altura = Replace(Altura, "'", "''")

        '-----------------------------------------------------------------------------------------
        If MsgBox("¿Desea regularizar el stock de las materias primas de la tabla actual? " & vbCrLf & _
        " (No se guardaran aquellas que no esten cumplimentados correctamente)", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then

            For Each fila In TablaMaterias.Rows
                hecho = False
                ' Appending "" turns an empty (Nothing) cell into an empty string.
                codMateria = Replace(fila.Cells(cNMatPrima.Name).Value & "", "'", "''")
                ' Only a numeric new-stock cell triggers a stock write, so a blank cell leaves the
                ' stored quantity untouched.
                If IsNumeric(fila.Cells(cNStockMatPrima.Name).Value) Then
                    nuevoStockM = CDbl(fila.Cells(cNStockMatPrima.Name).Value)

                    ' Replacing "," with "." turns a decimal comma from the current culture into a
                    ' dot, e.g. 12,5 becomes 12.5. When the update reports zero or fewer rows, the
                    ' location has no record yet, so one is inserted.
                    sSQL = "Update StockUbicacionMP set Cantidad='" & Replace(nuevoStockM, ",", ".") & "' where NMateriaPrima='" & codMateria & "' and NAlmacen='" & Nalmacen & "' and nPasillo='" & Npasillo & "' and hilera='" & Hilera & "' and altura='" & Altura & "'"
                    If EjecutaSQL(sSQL) <= 0 Then
                        cadena = "Insert into StockUbicacionMP (NMateriaPrima,Nalmacen,NPasillo,Hilera,altura,cantidad) values ('" & codMateria & "','" & Nalmacen & "','" & Npasillo & "','" & Hilera & "','" & Altura & "','" & Replace(nuevoStockM, ",", ".") & "')"
                        EjecutaSQL(cadena)

                    End If
                    hecho = True
                End If
                '----------------------------

                If IsNumeric(fila.Cells(cNStockMinMatPrima.Name).Value) Then
                    nuevoStockMinM = CDbl(fila.Cells(cNStockMinMatPrima.Name).Value)
                    sSql2 = "Update MateriasPrimas set StockMin='" & Replace(nuevoStockMinM, ",", ".") & "' where NMateriaPrima='" & codMateria & "'"
                    EjecutaSQL(sSql2)
                    hecho = True
                End If

                ' A numeric price cell overwrites the material's average cost; this also marks the
                ' row as changed.
                If IsNumeric(fila.Cells(cNPrecioMatPrima.Name).Value) Then
                    precioM = CDbl(fila.Cells(cNPrecioMatPrima.Name).Value)
                    sSql2 = "Update MateriasPrimas set CosteMedio='" & Replace(precioM, ",", ".") & "' where NMateriaPrima='" & codMateria & "'"
                    EjecutaSQL(sSql2)
                    hecho = True
                End If
                '---------------
                If hecho = True Then
                    '------------------------
                    sSQL = "Insert into HistorialRegulStockMatPrimas (NMateriaPrima,NAlmacen,NPasillo,Hilera,Altura,Fecha,StockActualAnt,StockMinAnt,StockActual,StockMin) values (" & _
                    "'" & codMateria & "'," & _
                    "'" & Nalmacen & "','" & Npasillo & "','" & Hilera & "','" & Altura & "','" & fecha.ToString("dd/MM/yyyy HH:mm:ss") & "'," & _
                    "'" & Str(CDbl(TextoNumerico(ExtraeCampo(fila.Cells(cStockMatPrima.Name).Value), "0"))) & "'," & _
                    "'" & Str(CDbl(TextoNumerico(ExtraeCampo(fila.Cells(cStockMinMatPrima.Name).Value), "0"))) & "'," & _
                    "'" & IIf(IsNumeric(ExtraeCampo(fila.Cells(cNStockMatPrima.Name).Value)), Str(nuevoStockM), Str(CDbl(TextoNumerico(ExtraeCampo(fila.Cells(cStockMatPrima.Name).Value), "0")))) & "'," & _
                    "'" & IIf(IsNumeric(ExtraeCampo(fila.Cells(cNStockMinMatPrima.Name).Value)), Str(nuevoStockMinM), Str(CDbl(TextoNumerico(ExtraeCampo(fila.Cells(cStockMinMatPrima.Name).Value), "0")))) & "')"
                    ' The history row stores the previous stock and minimum from the displayed
                    ' columns and the new ones. When a new cell is not numeric, the previous value
                    ' is repeated as the new one. All rows share the single timestamp taken before
                    ' the loop. Str always uses a dot as the decimal separator.
                    EjecutaSQL(sSQL)
                    '----------------
                End If
            Next

            '-------------Registramos la operación anotando la fecha y poniendo que las materias estan regularizadas
            ConsultaSQL("Select * from UltimaRegularizacionStock", dt)
            ' This date is written only when the question above was answered Yes.
            If dt.Tables(0).Rows.Count > 0 Then
                ' Only the materials date column is changed. A newly inserted row leaves the
                ' articles date null.
                EjecutaSQL("Update UltimaRegularizacionStock set UltimaMaterias='" & Now.ToShortDateString & "'")
            Else
                EjecutaSQL("Insert into UltimaRegularizacionStock (UltimaArticulos,UltimaMaterias) values (null,'" & Now.ToShortDateString & "')")

            End If
        End If


        '---------------
        cambiadoM = False
        ' With cambiadoM cleared and the grid rebuilt from the database, any unsaved edits are
        ' discarded, also after a "No" answer.
        GeneraTablaMaterias()
        CargaFechas()
    End Sub



    ''' <summary>
    ''' Rebuilds TablaArticulos from the database for the location selected in cbUbicacion. Text
    ''' filters and the zero-stock filter run in SQL; the stock range filter runs per row.
    ''' </summary>
    Private Sub GeneraTablaArticulos()
        Dim sSQL As String
        Dim dtAux As New DataTable
        Dim fila As DataRow
        Dim fila2 As New DataGridViewRow
        Dim n As Integer
        Dim cond1 As String
        Dim condArticulo As String
        Dim Nalmacen As String, Npasillo As String, Hilera As String, Altura As String
        Dim cont As Integer
        Dim ubicacionCodigo As String
        Dim Extrae() As String
        Dim ubiArticulo As String
        Dim MostrarFila As Boolean
        '----------------------------------
        Dim Temporadas As String
        '----------------------
        Dim CV As String

        ' Exits before cargado is touched when no real location is selected.
        If cbUbicacion.SelectedIndex <= 0 Then
            Exit Sub
        End If
        '=============================================================================================

        cargado = False

        '------------------------------------------------------------
        '-Obtenemos el nAlmacen, nPasillo,hilera y altura en función de la ubicación seleccionada en el combo----------
        '------------------------------------------------------------
        If moduloAlmacen = True Then
            ' Same location parsing as in RegularizarM. An exit here leaves cargado False and the
            ' grid unchanged.
            cont = InStr(cbUbicacion.Text, "- Cod.")
            cont = cont + Len("- Cod.")
            If cont < 10 Then
                Exit Sub
            End If
            ubicacionCodigo = Mid(cbUbicacion.Text, cont)
            Extrae = ubicacionCodigo.Split("-")
            If Extrae.GetLength(0) <> 4 Then
                Exit Sub
            Else
                Nalmacen = Extrae(0)
                Npasillo = Extrae(1)
                Hilera = Extrae(2)
                Altura = Extrae(3)
            End If

        Else
            ' Same fallback as for materials: last two characters for the warehouse, "1" for the
            ' rest.
            Nalmacen = Microsoft.VisualBasic.Right(cbUbicacion.Text, 2)
            Npasillo = "1"
            Hilera = "1"
            Altura = "1"
        End If
        Nalmacen = Replace(Nalmacen, "'", "''")
        Npasillo = Replace(Npasillo, "'", "''")
        Hilera = Replace(Hilera, "'", "''")
        Altura = Replace(Altura, "'", "''")
        '-----------------------------
        n = 0
        ' UbicacionArticulosTabla records the location these rows were loaded for.
        TablaArticulos.Rows.Clear()
        UbicacionArticulosTabla = cbUbicacion.Text
        '-------------------------
        If chNombre.Checked = True Then
            ' The CP850 CI_AI collation makes LIKE ignore case and accents, so "cafe" matches
            ' "Café".
            cond1 = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtArticulo.Text, "'", "''") & "%'"
        Else
            cond1 = ""
        End If
        If chFamilia.Checked = True Then
            ' Family-name filter, using the same case- and accent-insensitive LIKE.
            Temporadas = " AND Familias.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtFamilia.Text, "'", "''") & "%'"
        Else
            Temporadas = ""
        End If
        If ckArticulosSinStock.Checked = True Then
            CV = ""
        Else
            ' ISNULL counts a variant with no row at this location as 0, so such variants are
            ' hidden unless the checkbox is ticked.
            CV = " AND ISNULL(StUbic.Cantidad,0) <> 0"
        End If
        ' Restricts the location subquery to the four parsed coordinates.
        ubiArticulo = "StockUbicacion.NAlmacen='" + Nalmacen + "' and StockUbicacion.nPasillo='" + Npasillo + "' and StockUbicacion.hilera='" + Hilera + "' and StockUbicacion.altura='" + Altura + "'"
        condArticulo = cond1 & Temporadas & CV
        ' Every variant of the warehouse in StockArticulos is returned. The location stock is
        ' left-joined, so a variant with no location record shows a null Stock. CompraVenta 1/0
        ' becomes "Si"/"No", and any other value gives null.
        sSQL = "Select StockArticulos.Color,StockArticulos.Talla,StockArticulos.StockMin As stMin,StUbic.Cantidad as Stock,MedidasArticulosPorDefecto.NMedidaArticulo as Medida,Articulos.Referencia,Articulos.NArticulo AS Cod,Articulos.Nombre AS Art, Temporadas.Nombre As Temporada, Case Articulos.CompraVenta When 1 then 'Si' When 0 then 'No' end as CV " & _
        " FROM Articulos INNER JOIN StockArticulos ON Articulos.NArticulo = StockArticulos.NArticulo LEFT OUTER JOIN Temporadas ON Articulos.NTemporada = Temporadas.NTemporada LEFT OUTER JOIN Familias ON Articulos.NFamilia = Familias.NFamilia LEFT OUTER JOIN MedidasArticulosPorDefecto ON StockArticulos.NArticulo = MedidasArticulosPorDefecto.NArticulo AND StockArticulos.Talla = MedidasArticulosPorDefecto.Talla AND StockArticulos.Color = MedidasArticulosPorDefecto.Color" & _
        " LEFT OUTER JOIN (SELECT * FROM StockUbicacion WHERE " & ubiArticulo & ") as StUbic  ON StockArticulos.NArticulo = StUbic.NArticulo AND StockArticulos.Talla = StUbic.Talla AND StockArticulos.Color = StUbic.Color AND StockArticulos.NAlmacen = StUbic.NAlmacen" & _
        " WHERE StockArticulos.NAlmacen='" & Nalmacen & "' " & condArticulo & _
        " order by Articulos.NArticulo,StockArticulos.Color,StockArticulos.Talla"

        ConsultaSQL(sSQL, dtAux)
        For Each fila In dtAux.Rows
            If chStock.Checked = True Then
                ' The range is inclusive and a null stock counts as 0. With limits 0 and 10, stock
                ' 10 is shown and 10.5 is not.
                If (ExtraeCampo(fila("Stock"), 0) >= stockMin.Value And ExtraeCampo(fila("Stock"), 0) <= StockMax.Value) Then
                    MostrarFila = True
                Else
                    MostrarFila = False
                End If
            Else
                MostrarFila = True
            End If

            If MostrarFila = True Then
                n = TablaArticulos.Rows.Add
                fila2 = TablaArticulos.Rows(n)
                fila2.Cells(cNArticulo.Name).Value = ExtraeCampo(fila("Cod"))
                fila2.Cells(cReferenciaArticulo.Name).Value = ExtraeCampo(fila("Referencia"))
                fila2.Cells(cNombreArticulo.Name).Value = ExtraeCampo(fila("Art"))
                fila2.Cells(cColorArticulo.Name).Value = ExtraeCampo(fila("Color"))
                fila2.Cells(cTallaArticulo.Name).Value = ExtraeCampo(fila("Talla"))
                fila2.Cells(cTemporadaArticulo.Name).Value = ExtraeCampo(fila("Temporada"))
                fila2.Cells(cCompraVentaArticulo.Name).Value = ExtraeCampo(fila("CV"))
                fila2.Cells(cStockArticulo.Name).Value = Format(ExtraeCampo(fila("Stock"), 0), "0.00")
                fila2.Cells(cStockMinArticulo.Name).Value = Format(ExtraeCampo(fila("stMin"), 0), "0.00")
                ' The new-value columns start blank, so only values the user types count as
                ' changes.
                fila2.Cells(cNStockActArticulo.Name).Value = ""
                fila2.Cells(cNStockMinArticulo.Name).Value = ""
                fila2.Cells(cMedidaArticulo.Name).Value = ExtraeCampo(fila("Medida"))
                ' Suggested label count is the stock rounded to an integer by CInt, with negatives
                ' clamped to 0: 3.6 gives 4, -2 gives 0.
                fila2.Cells(cNumEtiqArticulo.Name).Value = CStr(IIf(ExtraeCampo(fila("Stock"), 0) < 0, 0, CInt(ExtraeCampo(fila("Stock"), 0))))


                ' A row is green only when stock is strictly above the minimum. Stock 5 with
                ' minimum 5 is coloured coral.
                If ExtraeCampo(fila("Stock"), 0) > CDbl(ExtraeCampo(fila("stMin"), 0)) Then
                    fila2.DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    fila2.DefaultCellStyle.BackColor = Color.LightCoral
                End If
            End If
        Next
        ' cargado is set back to True only after every row has been added. An early exit after it
        ' was cleared leaves it False.
        cargado = True
    End Sub
End Class
