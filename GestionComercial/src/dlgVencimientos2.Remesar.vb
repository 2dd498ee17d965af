' Turns the vencimientos selected in dgVencimientos into a fixed-width bank remittance text file
' and marks them as collected in VencimientosFacturas. Remesar first validates the selection and
' asks whether to group vencimientos of the same client and date. It then takes the remittance
' code, type and bank entity from dlgGenerarRemesa and loads the rows to write into
' TablaVencimientos. It writes header, presenter, per-row detail and total records in the layout
' chosen by dlg.TipoRemesa. Finally it updates each selected row, records the code in UltimaRemesa
' and offers to print it through ImprimirRemesa.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Text
Imports CrystalDecisions.ReportSource
Imports Printing = System.Drawing.Printing

Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Work is split into phases: check the selection, ask the user, open the output file, validate
    ''' company and bank data, write records, then update the database. Validation exits after the
    ''' file is opened call sw.Close() first, so the file handle is released. The file created on
    ''' disk stays, possibly holding records already written.
    ''' </summary>
    Private Sub Remesar()
        ' Despite its name, this becomes True as soon as any selected row has a Clase other than
        ' "Remesa", not when all of them do.
        Dim TodosVencimientosTipoRemesa As Boolean
        Dim Agrupar As Boolean

        Dim TablaVencimientosRemesar As New DataTable
        Dim FilaMayusculas As DataRow
        Dim FilaRemesa As DataRow
        Dim sw As StreamWriter
        Dim Fila As DataGridViewRow
        Dim Codigo5180, CIFRCCRemesa5180, SufiijoEntidad, NombreRC59, PoblacionRemesa, ProvinciaRC, CPostalRemesa, RndVar, FechaVencimiento As String
        Dim FechaRemesa, ImporteTotal, OficinaRC, DCRC, CuentaRC As String
        Dim dsRemesas5180, dsClientes5580, dsRemesas59, ds5686 As DataSet
        Dim NifRC, CPostalClienteRC, DireccionEntrega, PoblacionClienteRC, NombreClienteRC, EntidadCliente, OficinaCliente, CuentaCliente, DCCliente As String
        Dim ImporteTotal5180, ImporteTotal58 As Double
        Dim NumRegistros As Integer
        Dim FechaCargo As String
        Dim Fila2, Fila3, Fila4, Fila5 As DataGridViewRow
        Dim Concepto, MiConcepto, Sufijo, Procedimiento, NumOrdenantes, EntidadRemesa As String

        ' With nothing selected there is no key list to build, so the method returns before any
        ' query or dialog.
        If dgVencimientos.SelectedRows.Count <= 0 Then
            Exit Sub
        End If

        ' Each selected grid row is bound to a DataRowView, and .Row gives the underlying DataRow
        ' whose columns the checks read.
        For Each Fila In dgVencimientos.SelectedRows
            FilaRemesa = Fila.DataBoundItem.Row
            ' A single cobrado or contabilizado row stops the whole remittance, and nothing has
            ' been written at that point. The later UPDATE sets FechaCobro, so once the grid data
            ' is reloaded the same rows are rejected here.
            If Not IsDBNull(FilaRemesa.Item("FechaCobro")) Then
                MsgBox("No se puede remesar un vencimiento ya cobrado", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If FilaRemesa.Item("Contabilizado") = "Sí" Then
                MsgBox("No se puede remesar un vencimiento ya contabilizado", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Rows of another Clase are not rejected here; they only trigger the confirmation
            ' prompt further down.
            If FilaRemesa.Item("Clase") <> "Remesa" Then
                TodosVencimientosTipoRemesa = True
            End If
            ' Builds the SQL IN list of "NFactura/NVencimiento" keys, doubling quotes inside the
            ' invoice number. For example, selected rows A-1 vencimiento 2 and B'3 vencimiento 1
            ' give "'A-1/2', 'B''3/1', ". The same list is reused by every later query that must
            ' be limited to the selection.
            Concepto = Concepto & "'" & Replace(FilaRemesa.Item("NFactura"), "'", "''") & "/" & FilaRemesa.Item("NVencimiento") & "', "
        Next

        ' Drops the trailing ", " so the list ends in a quoted key. The Len check keeps Mid from
        ' getting a negative length on an empty list.
        If Len(Concepto) <> 0 Then Concepto = Mid(Concepto, 1, Concepto.Length - 2)
        ' The keys are matched against NFactura+'/'+cast(Numero as varchar), the same shape built
        ' above. Any result row is a client and date with more than one selected vencimiento,
        ' which is the only case where grouping is offered.
        ConsultaSQL("SELECT VencimientosFacturas.Fecha,Facturas.NCliente,COUNT(*) AS Cantidad FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE VencimientosFacturas.NFactura+'/'+cast(VencimientosFacturas.Numero as varchar) IN (" & Concepto & ") GROUP BY VencimientosFacturas.Fecha,NCliente HAVING COUNT(*) > 1", TablaVencimientosRemesar)
        If TablaVencimientosRemesar.Rows.Count > 0 Then
            Agrupar = MsgBox("Existen vencimientos de un mismo cliente y de la misma fecha, ¿desea agruparlos en un mismo registro?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        Else
            Agrupar = False
        End If

        ' Declining here leaves everything untouched, because the file has not been opened yet.
        If TodosVencimientosTipoRemesa Then
            If MsgBox("Atención: Existen vencimientos no marcados como remesa. ¿Desea marcarlos como remesa?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' dlgGenerarRemesa supplies the remittance code (NRemesa), the layout (TipoRemesa), the
        ' bank entity (NEntidad) and the Ok flag read below.
        Dim dlg As New dlgGenerarRemesa
        dlg.Owner = Me
        ' GeneraCodigoRemesa only proposes a code; the user can change it in the dialog, so the
        ' duplicate check after the dialog is still needed.
        dlg.NRemesa = GeneraCodigoRemesa()
        dlg.ShowDialog()

        ' Nothing below runs unless the dialog was accepted.
        If dlg.Ok Then
            Dim dsRemesas As New DataSet

            ' A code already present in VencimientosFacturas.NRemesa is allowed, but only after
            ' the user confirms; answering No exits before the file is created.
            ConsultaSQL("Select * from VencimientosFacturas WHere NRemesa='" & Replace(dlg.NRemesa, "'", "''") & "'", dsRemesas)
            If dsRemesas.Tables(0).Rows.Count > 0 Then
                If MsgBox("Ya existe una remesa generada con ese codigo, ¿Esta seguro que desea asignar este código para esta remesa?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If


            Dim TablaVencimientos As New DataTable
            dsRemesas5180 = New DataSet
            dsClientes5580 = New DataSet
            dsRemesas59 = New DataSet
            ds5686 = New DataSet
            ' Suggests "<NRemesa>.txt" as the name; the user can pick another path, and Cancel
            ' exits before any file exists.
            sdGuardarFichero.FileName = dlg.NRemesa & ".txt"
            If sdGuardarFichero.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            ' Opens the file in overwrite mode (append False) with ASCII encoding, which writes
            ' characters outside ASCII as '?'. Text fields are passed through QuitaAcentos before
            ' they are written.
            sw = New StreamWriter(sdGuardarFichero.FileName, False, System.Text.Encoding.ASCII, 10000) 'creamos fichero
            ' When grouping, one row is produced per client, date and identical invoice
            ' bank/address data. Total is summed, and CantidadVencimientos counts how many
            ' vencimientos were merged. This query has no NFactura column, which is why
            ' single-item groups look the invoice number up again later.
            If Agrupar Then
                ConsultaSQL("SELECT VencimientosFacturas.Fecha, Facturas.NCliente, " & _
                         "SUM(VencimientosFacturas.Total) AS Total, Facturas.NIF, Facturas.Cliente, Facturas.EntidadCuenta,  " & _
                         "Facturas.OficinaCuenta, Facturas.DCCuenta, Facturas.CuentaCuenta, Facturas.DireccionEntrega, Facturas.CPostal, " & _
                         "Facturas.Poblacion, COUNT(VencimientosFacturas.Numero) AS CantidadVencimientos " & _
                         "FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE VencimientosFacturas.NFactura+'/'+cast(VencimientosFacturas.Numero as varchar) IN (" & Concepto & ") " & _
                         "GROUP BY VencimientosFacturas.Fecha, Facturas.NCliente, Facturas.NIF, Facturas.Cliente, Facturas.EntidadCuenta, Facturas.OficinaCuenta, Facturas.DCCuenta,  " & _
                         "Facturas.CuentaCuenta, Facturas.DireccionEntrega, Facturas.CPostal, Facturas.Poblacion ", TablaVencimientos)
            Else
                ' Without grouping, each selected vencimiento is its own row. CantidadVencimientos
                ' is the literal '1', so every row later gets a single-invoice concept built from
                ' its own NFactura.
                ConsultaSQL("SELECT VencimientosFacturas.Fecha, Facturas.NCliente, VencimientosFacturas.Total, Facturas.NIF, Facturas.Cliente, Facturas.EntidadCuenta,  " & _
                         "Facturas.OficinaCuenta, Facturas.DCCuenta, Facturas.CuentaCuenta, VencimientosFacturas.Total, Facturas.DireccionEntrega, Facturas.CPostal, " & _
                         "Facturas.Poblacion, VencimientosFacturas.NFactura, '1' AS CantidadVencimientos FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE VencimientosFacturas.NFactura+'/'+cast(VencimientosFacturas.Numero as varchar) IN (" & Concepto & ")", TablaVencimientos)
            End If
            ' The company data read here fills the presenter fields of both layouts; with no row,
            ' either branch stops with a message.
            ConsultaSQL("Select * from DatosEmpresa", dsRemesas5180)

            ' Only "19" and "58" produce records. Both branches write the same sequence: a header
            ' record, a presenter record, two records per TablaVencimientos row, and two total
            ' records. They differ in record codes, procedure code and the extra fields of the
            ' detail records.
            If dlg.TipoRemesa = "19" Then 'Si es recibo nac.R5180 y la cabecera en un formato distinto a los dmas
                Codigo5180 = "5180"
                If dsRemesas5180.Tables(0).Rows.Count > 0 Then
                    CIFRCCRemesa5180 = ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("CIF"))
                    ' The company name is cut to 40 characters with Strings.Left before
                    ' RellenaCaracter pads it to 40 and it is upper-cased, so it fills exactly
                    ' that field.
                    NombreRC59 = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Nombre")), 40), 40, " ").ToUpper)
                    PoblacionRemesa = QuitaAcentos(Mid(ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Poblacion")), 1, 38))
                    CPostalRemesa = ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("CPostal"))
                    ' The two-character province value is taken from the start of the company
                    ' postal code, for example "28001" gives "28". An empty postal code therefore
                    ' fails the province check below.
                    ProvinciaRC = Mid(CPostalRemesa, 1, 2)
                Else
                    MsgBox("Debe rellenar el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If CIFRCCRemesa5180 = "" Then
                    MsgBox("Debe introducir el CIF en los Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If NombreRC59.Trim() = "" Then
                    MsgBox("Debe introducir el Nombre en los Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If PoblacionRemesa = "" Then
                    MsgBox("Debe introducir la población en los Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If ProvinciaRC = "" Then
                    MsgBox("Debe introducir el código postal en los Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If
                'Datos de la entidad y el sufijo
                ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(dlg.NEntidad, "'", "''") & "'", dsRemesas5180)
                ' From here Tables(0) of dsRemesas5180 is read as the Entidades row for
                ' dlg.NEntidad. Entidad, Oficina, Sufijo and later DC and Cuenta all come from its
                ' first row.
                If dsRemesas5180.Tables(0).Rows.Count > 0 Then
                    EntidadRemesa = dsRemesas5180.Tables(0).Rows(0).Item("Entidad")
                    OficinaRC = dsRemesas5180.Tables(0).Rows(0).Item("Oficina")
                    Sufijo = ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Sufijo"))
                Else
                    MsgBox("Debe introducir los datos de la entidad bancaria.", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If Sufijo = "" Then
                    MsgBox("Debe introducir el sufijo para la entidad bancaria", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If
                ' The entity's DC and Cuenta are checked before any record is written, because the
                ' presenter record writes both.
                If ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("DC")) = "" OrElse ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Cuenta")) = "" Then
                    MsgBox("Debe introducir el DC y la cuenta para la entidad bancaria", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If
                ' The header uses today's date as ddMMyy, for example 5 March 2024 becomes
                ' "050324".
                FechaRemesa = Format(Date.Today, "ddMMyy")
                ' First record of the file: the header with CIF, sufijo, date, company name and
                ' entity/office, plus blank filler blocks from Libre.
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & FechaRemesa & Libre(6) & NombreRC59 & Libre(20) & EntidadRemesa & OficinaRC & Libre(12) & Libre(40) & Libre(14) & vbNewLine)

                ' Entity fields are read again from the same Entidades row. The presenter record
                ' writes today's date twice, in the two date fields of this layout.
                Codigo5180 = "5380"
                FechaRemesa = Format(Date.Today, "ddMMyy")
                EntidadRemesa = dsRemesas5180.Tables(0).Rows(0).Item("Entidad")
                OficinaRC = dsRemesas5180.Tables(0).Rows(0).Item("Oficina")
                DCRC = dsRemesas5180.Tables(0).Rows(0).Item("DC")
                CuentaRC = dsRemesas5180.Tables(0).Rows(0).Item("Cuenta")
                Procedimiento = "01"
                ' Procedimiento "01" belongs to this layout; the "58" branch writes "06" in the
                ' same position.
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & FechaRemesa & FechaRemesa & NombreRC59 & EntidadRemesa & OficinaRC & DCRC & CuentaRC & Libre(8) & Procedimiento & Libre(10) & Libre(40) & Libre(14) & vbNewLine)

                ' Starts the running total that feeds both total records at the end.
                ImporteTotal5180 = 0

                ' Pre-check pass over all selected rows before any detail record: each invoice
                ' must have non-empty EntidadCuenta, OficinaCuenta, DCCuenta and CuentaCuenta. If
                ' one fails, the message names that client and the file keeps only its header
                ' lines.
                For Each Fila2 In dgVencimientos.SelectedRows
                    FilaRemesa = Fila2.DataBoundItem.Row
                    ConsultaSQL("SELECT Facturas.* FROM         Facturas WHERE Facturas.NFactura='" & Replace(FilaRemesa.Item("NFactura"), "'", "''") & "' AND Facturas.EntidadCuenta <> '' AND Facturas.OficinaCuenta <> '' AND Facturas.DCCuenta <> '' and Facturas.CuentaCuenta <> ''", dsClientes5580)
                    If dsClientes5580.Tables(0).Rows.Count <= 0 Then
                        MsgBox("Debe introducir todos los datos del cliente " & FilaRemesa.Item("Cliente") & ". Revise la cuenta bancaria del cliente asi como los datos de país,población y provincia.", MsgBoxStyle.Exclamation)
                        sw.Close()
                        Exit Sub
                    End If
                Next

                ' One 5680 and one 5686 record per TablaVencimientos row. With grouping, that is
                ' one pair per merged group, not per selected vencimiento.
                For Each FilaMayusculas In TablaVencimientos.Rows

                    Codigo5180 = "5680"
                    If ExtraeCampo(FilaMayusculas.Item("NIF")) <> "" Then
                        ' The identifier field is 12 characters: the NIF cut to 12, or the client
                        ' number when the invoice has no NIF.
                        NifRC = RellenaCaracter(Mid(ExtraeCampo(FilaMayusculas.Item("NIF")), 1, 12), 12, " ")
                    Else
                        NifRC = RellenaCaracter(ExtraeCampo(FilaMayusculas.Item("NCliente")), 12, " ")
                    End If
                    NombreClienteRC = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(FilaMayusculas.Item("Cliente")), 40), 40, " ").ToUpper)
                    EntidadCliente = ExtraeCampo(FilaMayusculas.Item("EntidadCuenta"))

                    ' Empty bank parts are replaced by zero strings of the field width (4, 4, 2
                    ' and 10 digits), so the record keeps its fixed length.
                    If EntidadCliente = "" Then
                        EntidadCliente = "0000"
                    End If

                    OficinaCliente = ExtraeCampo(FilaMayusculas.Item("OficinaCuenta"))

                    If OficinaCliente = "" Then
                        OficinaCliente = "0000"
                    End If

                    DCCliente = ExtraeCampo(FilaMayusculas.Item("DCCuenta"))

                    If DCCliente = "" Then
                        DCCliente = "00"
                    End If

                    CuentaCliente = ExtraeCampo(FilaMayusculas.Item("CuentaCuenta"))

                    If CuentaCliente = "" Then
                        CuentaCliente = "0000000000"
                    End If

                    ' Adds the row's Total, which for grouped rows is already the SQL SUM of its
                    ' vencimientos.
                    ImporteTotal5180 = ImporteTotal5180 + CDec(ExtraeCampo(FilaMayusculas.Item("Total"), 0))
                    ' Formats the amount with 2 decimals and removes a comma separator to leave
                    ' digits only. For example, 123.45 on a culture using a decimal comma gives
                    ' "00000123,45" and then "0000012345".
                    ImporteTotal = Replace(Format(CDec(ExtraeCampo(FilaMayusculas.Item("Total"), 0)), "00000000.00"), ",", "")

                    ' With grouping, a group of one still names its invoice; a group of several
                    ' gets the generic "VARIAS FRAS." concept with the shared due date.
                    If ExtraeCampo(FilaMayusculas.Item("CantidadVencimientos"), 0) = 1 Then
                        If Agrupar Then
                            ' The grouped query has no NFactura column, so the invoice number for
                            ' a single-item group is looked up again by customer, due date, bank
                            ' account and the selected keys.
                            ConsultaSQL("SELECT VencimientosFacturas.* FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE Facturas.NCliente='" & Replace(ExtraeCampo(FilaMayusculas.Item("NCliente")), "'", "''") & "' AND VencimientosFacturas.Fecha='" & ExtraeCampo(FilaMayusculas.Item("Fecha")) & "' AND ISNULL(Facturas.EntidadCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("EntidadCuenta")), "'", "''") & "' AND ISNULL(Facturas.OficinaCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("OficinaCuenta")), "'", "''") & "' AND ISNULL(Facturas.DCCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("DCCuenta")), "'", "''") & "' AND ISNULL(Facturas.CuentaCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("CuentaCuenta")), "'", "''") & "' AND VencimientosFacturas.NFactura+'/'+cast(VencimientosFacturas.Numero as varchar) IN (" & Concepto & ")", dsClientes5580)
                            If dsClientes5580.Tables(0).Rows.Count > 0 Then
                                MiConcepto = RellenaCaracter("FRA. " + ExtraeCampo(dsClientes5580.Tables(0).Rows(0).Item("NFactura")) + "  VTO. FECHA " + ExtraeCampo(FilaMayusculas.Item("Fecha")), 40, " ").ToUpper
                            End If
                        Else
                            MiConcepto = RellenaCaracter("FRA. " + ExtraeCampo(FilaMayusculas.Item("NFactura")) + "  VTO. FECHA " + ExtraeCampo(FilaMayusculas.Item("Fecha")), 40, " ").ToUpper
                        End If
                    Else
                        ' Used only for grouped rows whose CantidadVencimientos is above 1.
                        MiConcepto = RellenaCaracter("VARIAS FRAS. VTO. FECHA " + ExtraeCampo(FilaMayusculas.Item("Fecha")), 40, " ").ToUpper
                    End If

                    ' Detail record: identifier, name, client bank account, amount, 16 blanks and
                    ' the 40-character concept.
                    sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & NifRC & NombreClienteRC & EntidadCliente & OficinaCliente & DCCliente & CuentaCliente & ImporteTotal & Libre(16) & MiConcepto & Libre(8) & vbNewLine)

                    ' Companion address record for the same client, written straight after its
                    ' 5680 record.
                    Codigo5180 = "5686"
                    DireccionEntrega = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(FilaMayusculas.Item("DireccionEntrega")), 40), 40, " ").ToUpper)
                    PoblacionClienteRC = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(FilaMayusculas.Item("Poblacion")), 35), 35, " ").ToUpper)
                    ' The postal code is cut to 5 characters and left-padded with zeros, so "8001"
                    ' becomes "08001".
                    CPostalClienteRC = Strings.Left(ExtraeCampo(FilaMayusculas.Item("CPostal")), 5).PadLeft(5, "0"c).ToUpper
                    sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & NifRC & NombreClienteRC & DireccionEntrega & PoblacionClienteRC & CPostalClienteRC & Libre(14) & vbNewLine)

                    ' Counts detail rows, not file lines; each increment stands for the two
                    ' records just written.
                    NumRegistros = NumRegistros + 1
                Next

                ' First total record with the summed amount and the detail-row count.
                Codigo5180 = "5880"
                ImporteTotal = Replace(Format(ImporteTotal5180, "00000000.00"), ",", "")
                RndVar = Format(NumRegistros, "0000000000")
                ' 2*N+2 equals the lines from the presenter record through this record inclusive.
                ' For example, 3 detail rows give "0000000008".
                FechaCargo = Format(NumRegistros * 2 + 2, "0000000000")
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & Libre(12) & Libre(40) & Libre(20) & ImporteTotal & Libre(6) & RndVar & FechaCargo & Libre(20) & Libre(18) & vbNewLine)

                ' Final record, repeating the totals with NumOrdenantes fixed at "0001".
                Codigo5180 = "5980"
                ImporteTotal = Replace(Format(ImporteTotal5180, "00000000.00"), ",", "")
                RndVar = Format(NumRegistros, "0000000000")
                ' 2*N+4 equals every line in the file: header, presenter, 2 per row and both total
                ' records. For example, 3 rows give "0000000010".
                FechaCargo = Format(NumRegistros * 2 + 4, "0000000000")
                NumOrdenantes = "0001"
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & Libre(12) & Libre(40) & NumOrdenantes & Libre(16) & ImporteTotal & Libre(6) & RndVar & FechaCargo & Libre(20) & Libre(18) & vbNewLine)

                ' The database is updated only after every record has been written. Each selected
                ' vencimiento, not each grouped row, is marked as remitted and collected today by
                ' NOperarioActual.
                For Each Fila3 In dgVencimientos.SelectedRows
                    FilaRemesa = Fila3.DataBoundItem.Row
                    ' CantidadCobrada comes from Str, which always writes a period as decimal
                    ' separator and prefixes positive numbers with a space. Norma stores the
                    ' chosen layout code.
                    EjecutaSQL("UPDATE VencimientosFacturas SET Norma='" & dlg.TipoRemesa & "',Documento='" & Replace(dlg.NRemesa, "'", "''") & "', NRemesa='" & Replace(dlg.NRemesa, "'", "''") & "', NEntidad='" & Replace(dlg.NEntidad, "'", "''") & "',Clase='2' ,Cobrado='1',FechaCobro='" & Format(Now.Date, "dd/MM/yyyy") & "', CantidadCobrada='" & Str(ExtraeCampo(FilaRemesa.Item("Total"), 0)) & "', NOperarioCobro='" & NOperarioActual & "' WHERE NFactura='" & Replace(FilaRemesa.Item("NFactura"), "'", "''") & "' AND Numero='" & FilaRemesa.Item("NVencimiento") & "'")
                    ' Repeated for every row, but the net effect is that UltimaRemesa ends up
                    ' holding a single row with this remittance code.
                    EjecutaSQL("Delete UltimaRemesa")
                    EjecutaSQL("Insert into UltimaRemesa (NRemesa) values ('" & Replace(dlg.NRemesa, "'", "''") & "')")
                Next

            ElseIf dlg.TipoRemesa = "58" Then 'Efectos comerciales 58
                ' Layout "58" follows the same phases as "19" with its own record codes. It also
                ' includes the entity's CodPlaza, due dates, and the company town and province in
                ' the address records.
                Codigo5180 = "5170"
                '----------si no ha rellenado el apartado "Datos de Empresa"-----------
                If dsRemesas5180.Tables(0).Rows.Count > 0 Then
                    CIFRCCRemesa5180 = ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("CIF"))
                    NombreRC59 = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Nombre")), 40), 40, " ").ToUpper)
                    PoblacionRemesa = QuitaAcentos(Mid(ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Poblacion")), 1, 38))
                    CPostalRemesa = ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("CPostal"))
                    ProvinciaRC = Mid(CPostalRemesa, 1, 2)
                Else
                    MsgBox("Debe rellenar el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If CIFRCCRemesa5180 = "" Then
                    MsgBox("Debe introducir el CIF en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If NombreRC59.Trim() = "" Then
                    MsgBox("Debe introducir el Nombre en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If PoblacionRemesa = "" Then
                    MsgBox("Debe introducir la población en los Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If ProvinciaRC = "" Then
                    MsgBox("Debe introducir el código postal en los Datos de Empresa", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If
                '-----esta nueva sentencia introduce el Sufijo para cada entidad 
                '-----teniendo en cuenta cada una de las Oficinas asignadas a cada entidad
                ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(dlg.NEntidad, "'", "''") & "'", dsRemesas5180)
                If dsRemesas5180.Tables(0).Rows.Count > 0 Then
                    EntidadRemesa = dsRemesas5180.Tables(0).Rows(0).Item("Entidad")
                    OficinaRC = dsRemesas5180.Tables(0).Rows(0).Item("Oficina")
                    Sufijo = ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Sufijo"))
                    ' CodPlaza is read with a nine-blank default and padded to 9 characters for
                    ' the presenter record's trailing field.
                    SufiijoEntidad = RellenaCaracter(ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("CodPlaza"), "         "), 9, " ")
                Else
                    MsgBox("Debe introducir los datos de la entidad bancaria.", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If Sufijo = "" Then
                    MsgBox("Debe introducir el sufijo para la entidad bancaria", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If

                If ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("DC")) = "" OrElse ExtraeCampo(dsRemesas5180.Tables(0).Rows(0).Item("Cuenta")) = "" Then
                    MsgBox("Debe introducir el DC y la cuenta para la entidad bancaria", MsgBoxStyle.Exclamation)
                    sw.Close()
                    Exit Sub
                End If
                FechaRemesa = Format(Date.Today, "ddMMyy")
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & FechaRemesa & Libre(6) & NombreRC59 & Libre(20) & EntidadRemesa & OficinaRC & Libre(12) & Libre(40) & Libre(14) & vbNewLine)

                Codigo5180 = "5370"
                EntidadRemesa = dsRemesas5180.Tables(0).Rows(0).Item("Entidad")
                OficinaRC = dsRemesas5180.Tables(0).Rows(0).Item("Oficina")
                DCRC = dsRemesas5180.Tables(0).Rows(0).Item("DC")
                CuentaRC = dsRemesas5180.Tables(0).Rows(0).Item("Cuenta")
                ' Procedimiento "06" belongs to this layout, in the same position where "19"
                ' writes "01".
                Procedimiento = "06"
                ' Unlike the "19" presenter record, this one writes the date once, followed by 6
                ' blanks, and ends with the padded CodPlaza.
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & FechaRemesa & Libre(6) & NombreRC59 & EntidadRemesa & OficinaRC & DCRC & CuentaRC & Libre(8) & Procedimiento & Libre(10) & Libre(40) & Libre(2) & SufiijoEntidad & Libre(3) & vbNewLine)

                ImporteTotal58 = 0

                ' This pre-check only requires that each selected invoice exists. Missing bank
                ' parts are not rejected and are zero-filled in the detail loop below.
                For Each Fila4 In dgVencimientos.SelectedRows
                    FilaRemesa = Fila4.DataBoundItem.Row
                    ConsultaSQL("SELECT Facturas.*  FROM Facturas WHERE Facturas.NFactura='" & Replace(FilaRemesa.Item("NFactura"), "'", "''") & "'", dsClientes5580)
                    If dsClientes5580.Tables(0).Rows.Count <= 0 Then
                        MsgBox("Debe introducir todos los datos del cliente " & FilaRemesa.Item("Cliente") & ". Revise la cuenta bancaria del cliente asi como los datos de país,población y provincia.", MsgBoxStyle.Exclamation)
                        sw.Close()
                        Exit Sub
                    End If
                Next

                For Each FilaMayusculas In TablaVencimientos.Rows
                    Codigo5180 = "5670"
                    If ExtraeCampo(FilaMayusculas.Item("NIF")) <> "" Then
                        NifRC = RellenaCaracter(Mid(ExtraeCampo(FilaMayusculas.Item("NIF")), 1, 12), 12, " ")
                    Else
                        NifRC = RellenaCaracter(ExtraeCampo(FilaMayusculas.Item("NCliente")), 12, " ")
                    End If
                    NombreClienteRC = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(FilaMayusculas.Item("Cliente")), 40), 40, " ").ToUpper)
                    EntidadCliente = ExtraeCampo(FilaMayusculas.Item("EntidadCuenta"))

                    If EntidadCliente = "" Then
                        EntidadCliente = "0000"
                    End If

                    OficinaCliente = ExtraeCampo(FilaMayusculas.Item("OficinaCuenta"))

                    If OficinaCliente = "" Then
                        OficinaCliente = "0000"
                    End If

                    DCCliente = ExtraeCampo(FilaMayusculas.Item("DCCuenta"))

                    If DCCliente = "" Then
                        DCCliente = "00"
                    End If

                    CuentaCliente = ExtraeCampo(FilaMayusculas.Item("CuentaCuenta"))

                    If CuentaCliente = "" Then
                        CuentaCliente = "0000000000"
                    End If

                    ImporteTotal58 = ImporteTotal58 + CDec(ExtraeCampo(FilaMayusculas.Item("Total"), 0))
                    ImporteTotal = Replace(Format(CDec(ExtraeCampo(FilaMayusculas.Item("Total"), 0)), "00000000.00"), ",", "")
                    ' The due date goes into the detail record as ddMMyy, for example 15/04/2024
                    ' becomes "150424". CDate needs Fecha to parse as a date.
                    FechaVencimiento = Format(CDate(ExtraeCampo(FilaMayusculas.Item("Fecha"))), "ddMMyy")

                    If ExtraeCampo(FilaMayusculas.Item("CantidadVencimientos"), 0) = 1 Then
                        If Agrupar Then
                            ConsultaSQL("SELECT VencimientosFacturas.* FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE Facturas.NCliente='" & Replace(ExtraeCampo(FilaMayusculas.Item("NCliente")), "'", "''") & "' AND VencimientosFacturas.Fecha='" & ExtraeCampo(FilaMayusculas.Item("Fecha")) & "' AND ISNULL(Facturas.EntidadCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("EntidadCuenta")), "'", "''") & "' AND ISNULL(Facturas.OficinaCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("OficinaCuenta")), "'", "''") & "' AND ISNULL(Facturas.DCCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("DCCuenta")), "'", "''") & "' AND ISNULL(Facturas.CuentaCuenta,'')='" & Replace(ExtraeCampo(FilaMayusculas.Item("CuentaCuenta")), "'", "''") & "' AND VencimientosFacturas.NFactura+'/'+cast(VencimientosFacturas.Numero as varchar) IN (" & Concepto & ")", dsClientes5580)
                            If dsClientes5580.Tables(0).Rows.Count > 0 Then
                                MiConcepto = RellenaCaracter("FRA. " + ExtraeCampo(dsClientes5580.Tables(0).Rows(0).Item("NFactura")) + "  VTO. FECHA " + ExtraeCampo(FilaMayusculas.Item("Fecha")), 40, " ").ToUpper
                            End If
                        Else
                            MiConcepto = RellenaCaracter("FRA. " + ExtraeCampo(FilaMayusculas.Item("NFactura")) + "  VTO. FECHA " + ExtraeCampo(FilaMayusculas.Item("Fecha")), 40, " ").ToUpper
                        End If
                    Else
                        MiConcepto = RellenaCaracter("VARIAS FRAS. VTO. FECHA " + ExtraeCampo(FilaMayusculas.Item("Fecha")), 40, " ").ToUpper
                    End If
                    ' Same fields as the "19" detail record, followed by the due date and 2
                    ' blanks.
                    sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & NifRC & NombreClienteRC & EntidadCliente & OficinaCliente & DCCliente & CuentaCliente & ImporteTotal & Libre(16) & MiConcepto & FechaVencimiento & Libre(2) & vbNewLine)

                    Codigo5180 = "5676"
                    DireccionEntrega = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(FilaMayusculas.Item("DireccionEntrega")), 40), 40, " ").ToUpper)
                    PoblacionClienteRC = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(FilaMayusculas.Item("Poblacion")), 35), 35, " ").ToUpper)
                    CPostalClienteRC = Strings.Left(ExtraeCampo(FilaMayusculas.Item("CPostal")), 5).PadLeft(5, "0"c).ToUpper
                    ' The address record carries the client address, town and postal code, then
                    ' the company town padded to 38 and the province padded to 2 with zeros. It
                    ' ends with today's date.
                    sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & NifRC & DireccionEntrega & PoblacionClienteRC & CPostalClienteRC & RellenaCar2(PoblacionRemesa, 38, " ") & ProvinciaRC.PadLeft(2, "0"c) & Format(Now.Date, "ddMMyy") & Libre(8) & vbNewLine)

                    NumRegistros = NumRegistros + 1
                Next

                ' The totals use the same formulas as "19": 2*N+2 on this record and 2*N+4 on the
                ' last, matching the number of lines written.
                Codigo5180 = "5870"
                ImporteTotal = Replace(Format(ImporteTotal58, "00000000.00"), ",", "")
                RndVar = Format(NumRegistros, "0000000000")
                FechaCargo = Format(NumRegistros * 2 + 2, "0000000000")
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & Libre(12) & Libre(40) & Libre(20) & ImporteTotal & Libre(6) & RndVar & FechaCargo & Libre(20) & Libre(18) & vbNewLine)

                Codigo5180 = "5970"
                ImporteTotal = Replace(Format(ImporteTotal58, "00000000.00"), ",", "")
                RndVar = Format(NumRegistros, "0000000000")
                FechaCargo = Format(NumRegistros * 2 + 4, "0000000000")
                NumOrdenantes = "0001"
                sw.Write(Codigo5180 & CIFRCCRemesa5180 & Sufijo & Libre(12) & Libre(40) & NumOrdenantes & Libre(16) & ImporteTotal & Libre(6) & RndVar & FechaCargo & Libre(20) & Libre(18) & vbNewLine)

                ' Same database marking as the "19" branch. Here CantidadCobrada is built from
                ' Total directly, without ExtraeCampo.
                For Each Fila5 In dgVencimientos.SelectedRows
                    FilaRemesa = Fila5.DataBoundItem.Row
                    EjecutaSQL("UPDATE VencimientosFacturas SET Norma='" & dlg.TipoRemesa & "',Documento='" & Replace(dlg.NRemesa, "'", "''") & "', NRemesa='" & Replace(dlg.NRemesa, "'", "''") & "', NEntidad='" & Replace(dlg.NEntidad, "'", "''") & "',Clase='2', Cobrado='1',FechaCobro='" & Format(Now.Date, "dd/MM/yyyy") & "', CantidadCobrada='" & Str(FilaRemesa.Item("Total")) & "', NOperarioCobro='" & NOperarioActual & "' WHERE NFactura='" & Replace(FilaRemesa.Item("NFactura"), "'", "''") & "' AND Numero='" & FilaRemesa.Item("NVencimiento") & "'")
                    EjecutaSQL("Delete UltimaRemesa")
                    EjecutaSQL("Insert into UltimaRemesa (NRemesa) values ('" & Replace(dlg.NRemesa, "'", "''") & "')")
                Next
            End If
            ' Flush and Close run only on the path that reached the end. The early exits above
            ' close the writer themselves.
            sw.Flush()
            sw.Close()
            ' Printing is offered after the file is complete and the rows are updated, using the
            ' code stored by those updates.
            If MsgBox("Remesa generada correctamente. ¿Desea imprimirla?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call ImprimirRemesa(dlg.NRemesa)
            End If
            ' Reached after a successful generation whether or not the user chose to print.
            inicializeTimer()
        End If

    End Sub


End Class
