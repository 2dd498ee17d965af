''' <summary>
''' A dialog that lists the carriers able to deliver to a given town and a shipping price for each,
''' and returns the one the user picks. The caller fills the public fields before showing it:
''' location codes, metres, packages, kilos, and for per-package-type pricing the grid tablaAux and
''' cantTotal. On load, GeneraLista finds the zones that cover the town, or the fallback "Resto"
''' zones of carriers with no explicit coverage. It prices each zone from that carrier's
''' TarifasTrans thresholds (Baremo) and fills the ListView Tabla. Accept copies the selected
''' carrier code and price text back into NTransportista and Precio and sets Ok. Column clicks
''' re-sort through the shared OrdenarFilas sorter.
''' </summary>
Public Class dlgListadoPrecios
    ''' <summary>
    ''' Shipment measures the caller sets before loading. GeneraLista compares them against each
    ''' carrier's Baremo thresholds, depending on which unit the carrier prices by.
    ''' </summary>
    Public metros As Double
    Public bultos As Integer
    Public kgs As Double
    ''' <summary>
    ''' Location keys, each passed through TextoSQL, that select the zones in PoblacionesZona
    ''' covering the destination.
    ''' </summary>
    Public NPoblacion As String
    Public NPais As String
    Public NProvincia As String
    ''' <summary>
    ''' Result flag read by the caller after the dialog closes: True only after Accept with a
    ''' selected row, False after Cancel.
    ''' </summary>
    Public Ok As Boolean
    Public NTransportista As String
    ''' <summary>
    ''' Shared between GeneraLista, which detaches it while filling and reattaches it afterwards,
    ''' and Tabla_ColumnClick, which re-sorts with it.
    ''' </summary>
    Private OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Output price set only by Accept from the list text. GeneraLista declares a local Precio that
    ''' shadows this field, so loading never changes it.
    ''' </summary>
    Public Precio As Double
    ''' <summary>
    ''' Package lines used only for TIPOSBULTOS pricing: cell 1 is read as the quantity and cell 8
    ''' as the package type of each row.
    ''' </summary>
    Public tablaAux As DataGridView
    ''' <summary>
    ''' Total package count that selects the TIPOSBULTOS price bracket and is shown as the quantity
    ''' for that unit.
    ''' </summary>
    Public cantTotal As Integer
    Private Sub dlgListadoPrecios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        GeneraLista()
    End Sub
    ''' <summary>
    ''' For each zone row, reads the carrier's settings, works out the price through the min/max
    ''' threshold checks or a bracket lookup, then adds one list item. Zones whose carrier has no
    ''' Transportistas row are skipped silently.
    ''' </summary>
    Private Sub GeneraLista()
        Dim dt, dt2, Rs As DataSet
        Dim Dr As DataRow
        Dim TipoCalculo As Integer = 0
        Dim Calculo As String = ""
        Dim PrecioBaremo1, BaremoDia1, BaremoAux, PrecioAux As Double
        ' Local result reset to 0 for every zone, so any unit/TipoCalculo combination not handled
        ' below lists a price of 0.00.
        Dim Precio As Object
        dt = New DataSet
        dt2 = New DataSet
        Rs = New DataSet
        Precio = 0
        ' Sorting is switched off before clearing and adding, so items stay in query order while
        ' loading. It is switched back on after the loop.
        Tabla.ListViewItemSorter = Nothing
        Tabla.Items.Clear()
        ' The first SELECT returns the zones tied to this exact town, country and province. The
        ' WHERE on PoblacionesZona columns discards the outer-joined rows without a match. The
        ' UNION then adds every zone marked Resto = 'True' for carriers that have no zone
        ' containing the town, so each carrier appears either with its specific zones or with its
        ' catch-all ones.
        ConsultaSQL("SELECT     Zonas.NZona, Zonas.Nombre AS Zona, Zonas.NTransportista " & _
                    " FROM         PoblacionesZona RIGHT OUTER JOIN " & _
                    " Zonas ON PoblacionesZona.NTransportista = Zonas.NTransportista AND PoblacionesZona.NZona = Zonas.NZona " & _
                    " WHERE     (PoblacionesZona.NPoblacion = '" & TextoSQL(NPoblacion) & "') AND (PoblacionesZona.NPais = '" & TextoSQL(NPais) & "') AND (PoblacionesZona.NProvincia = '" & TextoSQL(NProvincia) & "') " & _
                    " UNION " & _
                    " SELECT DISTINCT NZona, Nombre AS Zona, NTransportista " & _
                    " FROM         Zonas AS Zonas_2 " & _
                    " WHERE     (NTransportista NOT IN " & _
                    " (SELECT     Zonas_1.NTransportista " & _
                    " FROM          PoblacionesZona AS PoblacionesZona_1 RIGHT OUTER JOIN " & _
                    " Zonas AS Zonas_1 ON PoblacionesZona_1.NTransportista = Zonas_1.NTransportista AND " & _
                    "  PoblacionesZona_1.NZona = Zonas_1.NZona " & _
                    " WHERE      (PoblacionesZona_1.NPoblacion = '" & TextoSQL(NPoblacion) & "') AND (PoblacionesZona_1.NPais = '" & TextoSQL(NPais) & "') AND (PoblacionesZona_1.NProvincia = '" & TextoSQL(NProvincia) & "'))) AND " & _
                    "   (Resto = 'True')", dt)

        Dim Calculado As Boolean
        Dim Calculado2 As Boolean
        ' An empty zone result means nobody covers the town, and the message at the end is shown
        ' instead of an empty list.
        If dt.Tables(0).Rows.Count > 0 Then
            For Each Dr In dt.Tables(0).Rows
                Precio = 0
                ConsultaSQL("Select TiposBultos, NTransportista, Transportistas.Nombre As Transportista,TipoCalculo, Metros,Kilos,Bultos ,Minimo, Maximo from Transportistas Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "'", dt2)
                If dt2.Tables(0).Rows.Count > 0 Then
                    ' The pricing unit is picked by priority: Metros, then Bultos, then
                    ' TiposBultos, with Kilos as the fallback. A carrier with both Metros and
                    ' Bultos set is therefore priced by METROS.
                    TipoCalculo = ExtraeCampo(dt2.Tables(0).Rows(0)("TipoCalculo"), 0, "dd/MM/yy")
                    If ExtraeCampo(dt2.Tables(0).Rows(0)("Metros"), False, "dd/MM/yy") Then
                        Calculo = "METROS"
                    ElseIf ExtraeCampo(dt2.Tables(0).Rows(0)("Bultos"), False, "dd/MM/yy") Then
                        Calculo = "BULTOS"
                    ElseIf ExtraeCampo(dt2.Tables(0).Rows(0)("TiposBultos"), False, "dd/MM/yy") Then
                        Calculo = "TIPOSBULTOS"
                    Else
                        Calculo = "KILOS"
                    End If
                    ' When the carrier's minimum flag is on, the lowest threshold row for this
                    ' carrier and zone supplies a flat price for quantities below it. When the
                    ' flag is off or no rows exist, BaremoDia1 is 0, so "quantity < 0" never
                    ' applies to a non-negative quantity.
                    If ExtraeCampo(dt2.Tables(0).Rows(0)("minimo"), False, "dd/MM/yy") = True Then
                        Calculado2 = True
                        Dim Rs1 As New DataSet
                        ' The subquery is correlated with the outer TarifasTrans row and filtered
                        ' to this carrier and zone. Only that pair's rows whose Baremo equals its
                        ' minimum are returned. If several types share that Baremo, the first row
                        ' returned is used.
                        ConsultaSQL("SELECT     NTransportista, NZona, Baremo, Precio " & _
                                    " FROM TarifasTrans WHERE Baremo = (SELECT MIN(Baremo) AS Barem " & _
                                    " FROM TarifasTrans AS t " & _
                                    " WHERE      (NTransportista = '" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "') AND (NZona = '" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "') AND (NTransportista = TarifasTrans.NTransportista) AND (NZona = TarifasTrans.NZona) " & _
                                    " GROUP BY NTransportista, NZona)", Rs1)

                        If Rs1.Tables(0).Rows.Count > 0 Then
                            PrecioBaremo1 = ExtraeCampo(Rs1.Tables(0).Rows(0)("Precio"), 0, "dd/MM/yy")
                            BaremoDia1 = ExtraeCampo(Rs1.Tables(0).Rows(0)("Baremo"), 0, "dd/MM/yy")

                        Else
                            Calculado2 = False
                            PrecioBaremo1 = 0
                            BaremoDia1 = 0
                        End If
                    Else
                        Calculado2 = False
                        PrecioBaremo1 = 0
                        BaremoDia1 = 0
                    End If
                    ' The maximum flag works the same way with the highest threshold. BaremoAux
                    ' stays 0 when the flag is off or no rows exist, and the "BaremoAux <> 0"
                    ' checks below then skip the top-bracket rule.
                    If ExtraeCampo(dt2.Tables(0).Rows(0)("maximo"), False, "dd/MM/yy") = True Then
                        Calculado = True
                        Dim Rs2 As New DataSet
                        ConsultaSQL("SELECT NTransportista, NZona, Baremo, Precio " & _
                                        " FROM TarifasTrans WHERE Baremo = (SELECT Max(Baremo) AS Barem " & _
                                        " FROM TarifasTrans AS t " & _
                                        " WHERE      (NTransportista = '" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "') AND (NZona = '" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "') AND (NTransportista = TarifasTrans.NTransportista) AND (NZona = TarifasTrans.NZona) " & _
                                        " GROUP BY NTransportista, NZona)", Rs2)
                        If Rs2.Tables(0).Rows.Count > 0 Then
                            Calculado = True
                            PrecioAux = ExtraeCampo(Rs2.Tables(0).Rows(0)("Precio"), 0, "dd/MM/yy")
                            BaremoAux = ExtraeCampo(Rs2.Tables(0).Rows(0)("Baremo"), 0, "dd/MM/yy")
                        Else
                            Calculado = False
                            PrecioAux = 0
                            BaremoAux = 0
                        End If
                    Else
                        Calculado = False
                        PrecioAux = 0
                        BaremoAux = 0
                    End If
                    ' Worked example for METROS: the lowest bracket is 10 at 20, the highest is
                    ' 100 at 2, and TipoCalculo is 1. With 5 m the price is 20 flat. With 120 m it
                    ' is 2 × 120 = 240. With 50 m the bracket lookup returns the first Baremo ≥
                    ' 50, for instance 60 at 3, giving 150. TipoCalculo 0 takes the bracket price
                    ' as a flat total; 1 multiplies it by the quantity.
                    Select Case Calculo
                        Case "METROS"
                            If metros < BaremoDia1 Then
                                Precio = PrecioBaremo1
                            ElseIf metros >= BaremoAux And BaremoAux <> 0 Then
                                Select Case TipoCalculo
                                    Case 0
                                        Precio = PrecioAux
                                    Case 1
                                        Precio = PrecioAux * metros
                                End Select
                            Else
                                Select Case TipoCalculo
                                    Case 0
                                        ' A comma is swapped for a dot so the quantity text keeps
                                        ' a decimal point in locales that write numbers with a
                                        ' comma. Ordering by Baremo ascending makes the first row
                                        ' the smallest threshold at or above the quantity, which
                                        ' is its bracket. No such row gives 0.
                                        ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo>='" & Replace(metros, ",", ".") & "' order by Baremo Asc", Rs)
                                        If Rs.Tables(0).Rows.Count > 0 Then
                                            Precio = ExtraeCampo(Rs.Tables(0).Rows(0)("precio"), 0, "dd/MM/yy")
                                        Else
                                            Precio = 0
                                        End If
                                    Case 1
                                        ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo>='" & Replace(metros, ",", ".") & "' order by Baremo ASC", Rs)

                                        If Rs.Tables(0).Rows.Count > 0 Then
                                            Precio = ExtraeCampo(Rs.Tables(0).Rows(0)("precio"), 0, "dd/MM/yy") * metros
                                        Else
                                            Precio = 0
                                        End If

                                End Select
                            End If
                        ' Same three-way rule as METROS (minimum flat price, top bracket, bracket
                        ' lookup), applied to the package count.
                        Case "BULTOS"
                            If bultos < BaremoDia1 Then
                                Precio = PrecioBaremo1
                            ElseIf bultos >= BaremoAux And BaremoAux <> 0 Then
                                Select Case TipoCalculo
                                    Case 0
                                        Precio = PrecioAux
                                    Case 1
                                        Precio = PrecioAux * bultos
                                End Select
                            Else
                                Select Case TipoCalculo
                                    Case 0
                                        ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo>='" & Replace(bultos, ",", ".") & "' order by Baremo Asc", Rs)
                                        If Rs.Tables(0).Rows.Count > 0 Then
                                            Precio = ExtraeCampo(Rs.Tables(0).Rows(0)("precio"), 0, "dd/MM/yy")
                                        Else
                                            Precio = 0
                                        End If
                                    Case 1
                                        ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo>='" & Replace(bultos, ",", ".") & "' order by Baremo ASC", Rs)
                                        If Rs.Tables(0).Rows.Count > 0 Then
                                            Precio = ExtraeCampo(Rs.Tables(0).Rows(0)("precio"), 0, "dd/MM/yy") * bultos
                                        Else
                                            Precio = 0
                                        End If

                                End Select
                            End If
                        ' Same rule again, applied to the weight in kilos.
                        Case "KILOS"
                            If kgs < BaremoDia1 Then
                                Precio = PrecioBaremo1
                            ElseIf kgs >= BaremoAux And BaremoAux <> 0 Then
                                Select Case TipoCalculo
                                    Case 0
                                        Precio = PrecioAux
                                    Case 1
                                        Precio = PrecioAux * kgs
                                End Select
                            Else
                                Select Case TipoCalculo
                                    Case 0
                                        ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo>='" & Replace(kgs, ",", ".") & "' order by Baremo Asc", Rs)
                                        If Rs.Tables(0).Rows.Count > 0 Then
                                            Precio = ExtraeCampo(Rs.Tables(0).Rows(0)("precio"), 0, "dd/MM/yy")
                                        Else
                                            Precio = 0
                                        End If
                                    Case 1
                                        ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo>='" & Replace(kgs, ",", ".") & "' order by Baremo Asc", Rs)
                                        If Rs.Tables(0).Rows.Count > 0 Then
                                            Precio = ExtraeCampo(Rs.Tables(0).Rows(0)("precio"), 0, "dd/MM/yy") * kgs
                                        Else
                                            Precio = 0
                                        End If
                                End Select
                            End If
                        ' Per-type pricing. The bracket is found once from cantTotal, using the
                        ' package type of the first grid row. Each grid row then adds its quantity
                        ' times the price for that same bracket and its own type. The
                        ' minimum/maximum rules and TipoCalculo are not used on this path.
                        Case "TIPOSBULTOS"
                            Dim CantTmp As Double
                            ' Stays 0 when no bracket is found, in which case the per-row lookups
                            ' search for Baremo = '0'. Being an Integer, it also rounds any
                            ' fractional threshold read from the table.
                            Dim Baremo As Integer = 0
                            Dim TipoBultoInicial As String
                            CantTmp = cantTotal
                            ' Conversion errors on the cell, such as an empty or non-text value,
                            ' are swallowed, and the type is left unset.
                            If tablaAux.Rows.Count > 0 Then
                                Try
                                    TipoBultoInicial = tablaAux.Rows(0).Cells(8).Value
                                Catch ex As Exception

                                End Try
                            End If
                            ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo>='" & Replace(CantTmp, ",", ".") & "' and TipoBulto='" & TextoSQL(TipoBultoInicial) & "' order by Baremo Asc", Rs)
                            If Rs.Tables(0).Rows.Count > 0 Then
                                Baremo = ExtraeCampo(Rs.Tables(0).Rows(0)("baremo"), 0, "dd/MM/yy")
                            Else
                            End If
                            Dim Contador As Integer = 0
                            Dim cantTipo As Double = 0
                            ' Valor and TipoBulto restart at their defaults for each row, so a row
                            ' whose cells fail to convert adds nothing. A row whose type has no
                            ' rate at the chosen bracket also adds nothing to the total.
                            For Contador = 0 To tablaAux.Rows.Count - 1
                                Dim Valor As Double = 0
                                Dim TipoBulto As String = ""
                                Try
                                    Valor = tablaAux.Rows(Contador).Cells(1).Value
                                Catch ex As Exception

                                End Try
                                Try
                                    TipoBulto = tablaAux.Rows(Contador).Cells(8).Value
                                Catch ex As Exception

                                End Try

                                ConsultaSQL("Select baremo,precio from TarifasTrans Where NTransportista='" & TextoSQL(ExtraeCampo(Dr("NTransportista"), "", "dd/MM/yy")) & "' and NZona='" & TextoSQL(ExtraeCampo(Dr("NZona"), "", "dd/MM/yy")) & "' and Baremo='" & Replace(Baremo, ",", ".") & "' and TipoBulto='" & TextoSQL(TipoBulto) & "' order by Baremo Asc", Rs)
                                If Rs.Tables(0).Rows.Count > 0 Then
                                    cantTipo += (Valor * ExtraeCampo(Rs.Tables(0).Rows(0)("precio"), 0, "dd/MM/yy"))
                                End If
                            Next
                            Precio = cantTipo
                    End Select

                    ' Each zone becomes one row: carrier code as the item text, then name, zone,
                    ' unit, quantity and price. Accept reads the price at SubItems index 5.
                    Tabla.Items.Add(ExtraeCampo(dt2.Tables(0).Rows(0)("NTransportista"), "", "dd/MM/yy"))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(dt2.Tables(0).Rows(0)("Transportista"), "", "dd/MM/yy"))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Dr("Zona"), "", "dd/MM/yy"))
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Calculo)
                    ' The quantity column shows the measure that matches the chosen unit,
                    ' formatted to two decimals.
                    Select Case Calculo
                        Case "METROS"
                            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(metros, "0.00"))
                        Case "BULTOS"
                            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(bultos, "0.00"))
                        Case "KILOS"
                            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(kgs, "0.00"))
                        Case "TIPOSBULTOS"
                            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(cantTotal, "0.00"))
                    End Select
                    ' This formatted price text is what Accept later converts back into the public
                    ' Precio.
                    Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(Precio, "0.00"))


                End If
            Next

            ' Reattached only after all items are in, so user column clicks can sort the finished
            ' list.
            Tabla.ListViewItemSorter = OrdenarFilas

        Else
            ' Shown only when the zone query returns no rows at all.
            MsgBox("No hay ningun transportista con cobertura en esta población.", MsgBoxStyle.Information)

        End If


    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal. For example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return Replace(CStr(valor), "'", "''")
    End Function

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses only the first selected row. The price text from index 5 is implicitly converted to
    ''' Double with the current culture, matching how Format wrote it.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Tabla.SelectedItems.Count > 0 Then
            NTransportista = Tabla.SelectedItems(0).Text
            Precio = Tabla.SelectedItems(0).SubItems(5).Text
            Ok = True
            Me.Close()
        Else
            MsgBox("Debe seleccionar al menos un transportista para poder continuar.", MsgBoxStyle.Information)
        End If

    End Sub

    ''' <summary>
    ''' Passes the clicked column index, the list and the shared sorter to OrdenarListView, which
    ''' handles the re-sorting.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub
End Class
