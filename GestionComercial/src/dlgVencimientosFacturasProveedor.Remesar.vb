' Builds a fixed-width remittance text file for supplier promissory-note due dates, using the rows
' selected in the due-dates grid, and then records the remittance on those rows in the database.
' The Remesar routine first checks the selection. It then opens dlgGenerarRemesa, pre-filled with
' the next remittance code from GeneraCodigoRemesa. It writes one header record, six detail
' records per selected row and one trailer record, and only after that updates
' VencimientosFacturasEntrada. The selection handlers, and the end of a successful remittance,
' call Filtrar to refresh the grid. The print handler passes the first selected row's remittance
' code to ImprimirRemesa.
Imports System.IO

Partial Public Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    Private Sub cmbTipo_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' While Bloquear is True, a change of type neither shows or hides the promissory-note
        ' panel nor refilters the grid.
        If Bloquear = True Then Exit Sub
        If cmbTipo.Text = "Pagaré" Then
            Me.PanelPagareAlaOrden.Visible = True
        Else
            Me.PanelPagareAlaOrden.Visible = False
        End If
        Filtrar()
    End Sub

    Private Sub Remesar()

        ' With nothing selected, no dialog opens and nothing is written.
        If dgVencimientos.SelectedRows.Count <= 0 Then Exit Sub

        Dim DrPaso As DataRow

        Dim HayNoPagares As Boolean
        Dim FaltaFechaRecepcion As Boolean

        For Each Registro As DataGridViewRow In dgVencimientos.SelectedRows

            DrPaso = Registro.DataBoundItem.Row

            ' Any single selected row that is already paid or already posted aborts the whole
            ' operation before the dialog opens or any file is created.
            If Not IsDBNull(DrPaso("FechaCobro")) Then
                MsgBox("No se puede remesar un vencimiento ya cobrado", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If DrPaso("Contabilizado") = "Sí" Then
                MsgBox("No se puede remesar un vencimiento ya contabilizado", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' HayNoPagares becomes True when any selected row is not of class "Pagaré"; the check after
            ' the loop then blocks generation.
            If DrPaso("Clase") <> "Pagaré" Then
                HayNoPagares = True
            End If

            ' A row without a reception date only sets a flag here. The check after the loop gives
            ' the non-promissory-note warning precedence over this one.
            If ExtraeCampo(DrPaso("FechaRecepcionPagare"), "", "dd/MM/yy") = "" Then
                FaltaFechaRecepcion = True
            End If

        Next

        If HayNoPagares = True Then
            MsgBox("Atención: Existen vencimientos no marcados como pagaré.", MsgBoxStyle.Exclamation)
        ElseIf FaltaFechaRecepcion = True Then
            MsgBox("Atención: Existen pagares con fecha de vencimiento no especificada", MsgBoxStyle.Exclamation)
        Else

            ' The dialog is set up with only the Norma 68 panel visible. The suggested code can
            ' still be changed by the user, which is why the duplicate check runs after the dialog
            ' closes.
            Dim fGenerarRemesa As New dlgGenerarRemesa

            fGenerarRemesa.Owner = Me
            fGenerarRemesa.Text = "Generacion Norma 68"
            fGenerarRemesa.pNorma68.Visible = True
            fGenerarRemesa.pNorma19.Visible = False
            fGenerarRemesa.NRemesa = GeneraCodigoRemesa()

            fGenerarRemesa.ShowDialog()

            If fGenerarRemesa.Ok = True Then

                Dim ds As New DataSet
                ' Single quotes are doubled so the code can sit inside the SQL string literal.
                ' Here and in the later queries this is how text values are embedded.
                ConsultaSQL("Select * from VencimientosFacturasEntrada WHere NRemesa='" & Replace(fGenerarRemesa.NRemesa, "'", "''") & "'", ds)

                ' A code that is already in use is only a warning. If the user confirms, the new
                ' rows share that code with the earlier remittance.
                If ds.Tables(0).Rows.Count > 0 Then
                    If MsgBox("Ya existe una remesa generada con ese codigo, ¿Esta seguro que desea asignar este código para esta remesa?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If


                Dim DsDatos As New DataSet
                Dim DsPaso As New DataSet
                Dim Total As Double = 0
                Dim ContArchivo As Integer = 0


                ' The save dialog suggests the remittance code as the file name. Cancelling here
                ' exits before any file is created.
                sdGuardarFichero.FileName = fGenerarRemesa.NRemesa & ".txt"
                If sdGuardarFichero.ShowDialog = DialogResult.Cancel Then
                    Exit Sub
                End If
                ' The writer uses ASCII encoding, so characters outside ASCII cannot be written as
                ' they are. This is why the text fields pass through QuitaAcentos before being
                ' written. Every path that leaves the Try reaches the Finally, which closes the
                ' file.
                Dim Archivo_creado As New StreamWriter(sdGuardarFichero.FileName, False, System.Text.Encoding.ASCII, 10000)
                Try

                ConsultaSQL("Select * from DatosEmpresa", DsDatos)

                If fGenerarRemesa.TipoRemesa = "68" Then

                    Dim FechaVencimiento As String
                    Dim Importe As Double

                    ' Three record codes are used: 0359 once before the rows, 0659 for each detail
                    ' record and 0859 once after the rows.
                    Dim CodigoRegistro As String = "0359"
                    Dim NIFACREEDOR As String
                    Dim NIFPROVEEDOR As String
                    Dim NOMBREACREEDOR As String
                    Dim DOMICILIO As String
                    Dim CODPOSTAL As String
                    Dim CPCodPostal As String
                    Dim PROVINCIA As String
                    Dim POBLACION As String
                    Dim PAIS As String
                    Dim TIPOPAGO As String = "001"
                    Dim FECHAFACTURA As String
                    Dim FORMATO As String
                    Dim CodigoRegistro_Clase As String

                    If DsDatos.Tables(0).Rows.Count > 0 Then
                        NIFACREEDOR = ExtraeCampo(DsDatos.Tables(0).Rows(0)("CIF"), "", "dd/MM/yy")
                        ' The company name is only checked for blankness below. Each selected row
                        ' later replaces this variable with its supplier's name.
                        NOMBREACREEDOR = QuitaAcentos(RellenaCaracter(Strings.Left(ExtraeCampo(DsDatos.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy"), 40), 40, " "c).ToUpper)
                        POBLACION = QuitaAcentos(Mid(ExtraeCampo(DsDatos.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy"), 1, 38))
                        CODPOSTAL = ExtraeCampo(DsDatos.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy")
                        ' Only the first two characters of the company postal code are kept, and
                        ' they serve only the emptiness check. The per-row supplier data
                        ' overwrites the variable later.
                        CPCodPostal = Mid(CODPOSTAL, 1, 2)
                    Else
                        MsgBox("Debe rellenar el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                        Archivo_creado.Close()
                        Exit Sub
                    End If

                    If NIFACREEDOR = "" Then
                        MsgBox("Debe introducir el CIF en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                        Archivo_creado.Close()
                        Exit Sub
                    End If

                    If Trim(NOMBREACREEDOR) = "" Then
                        MsgBox("Debe introducir el Nombre en el apartado Datos de Empresa", MsgBoxStyle.Exclamation)
                        Archivo_creado.Close()
                        Exit Sub
                    End If

                    If POBLACION = "" Then
                        MsgBox("Debe introducir la población en los Datos de Empresa", MsgBoxStyle.Exclamation)
                        Archivo_creado.Close()
                        Exit Sub
                    End If

                    If CPCodPostal = "" Then
                        MsgBox("Debe introducir el código postal en los Datos de Empresa", MsgBoxStyle.Exclamation)
                        Archivo_creado.Close()
                        Exit Sub
                    End If


                    Dim Entidad As String
                    Dim Oficina As String
                    Dim NCuenta As String
                    Dim DC As String
                    Dim Sufijo As String

                    Dim Codigo As String
                    Dim CodigoPlaza As String

                    Dim IBAN As String


                    ' The bank entity chosen in the dialog supplies the account parts and suffix
                    ' used in the header and in every record prefix.
                    ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(fGenerarRemesa.NEntidad, "'", "''") & "'", DsDatos)
                    If DsDatos.Tables(0).Rows.Count > 0 Then

                        Entidad = DsDatos.Tables(0).Rows(0)("Entidad")
                        Oficina = DsDatos.Tables(0).Rows(0)("Oficina")
                        DC = DsDatos.Tables(0).Rows(0)("DC")
                        NCuenta = DsDatos.Tables(0).Rows(0)("Cuenta")
                        Sufijo = ExtraeCampo(DsDatos.Tables(0).Rows(0)("Sufijo"), "", "dd/MM/yy")
                        CodigoPlaza = RellenaCaracter(ExtraeCampo(DsDatos.Tables(0).Rows(0)("CodPlaza"), "         ", "dd/MM/yy"), 9, " "c)

                    Else
                        MsgBox("Debe introducir los datos de la entidad bancaria.", MsgBoxStyle.Exclamation)
                        Archivo_creado.Close()
                        Exit Sub
                    End If

                    If Sufijo = "" Then
                        MsgBox("Debe introducir el sufijo para la entidad bancaria", MsgBoxStyle.Exclamation)
                        Archivo_creado.Close()
                        Exit Sub
                    End If


                    ' FORMATO is today's date as six digits (ddMMyy), written into the header.
                    FORMATO = Format(Date.Today, "ddMMyy")
                    IBAN = CalculoIBAN(Entidad, Oficina, DC, NCuenta)

                    ' ContArchivo counts every record written, including header and trailer. For
                    ' example, three selected rows give 1 + 3×6 + 1 = 20, and the trailer writes
                    ' that count in a 10-character field.
                    ContArchivo = ContArchivo + 1


                    ' The header carries the company NIF and suffix, the payment type 001, the
                    ' date, the IBAN and the raw account parts, with blank filler between the
                    ' fields.
                    Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & Libre(12) & TIPOPAGO & FORMATO & Libre(9) & IBAN & Entidad & Oficina & DC & NCuenta & Libre(30) & vbNewLine)

                    ' Each selected row emits six 0659 records, types 010 to 015. The rows are
                    ' updated in the database after the trailer.
                    For Each Registro As DataGridViewRow In dgVencimientos.SelectedRows

                        DrPaso = Registro.DataBoundItem.Row

                        Codigo = ExtraeCampo(DrPaso("NVencimiento"), 0, "dd/MM/yy")

                        ' The supplier is found through the invoice number alone. The WHERE on
                        ' FacturasEntrada keeps only suppliers that have a matching invoice, and
                        ' only the first returned row is used.
                        ConsultaSQL("Select Proveedores.*,FacturasEntrada.Fecha as FechaFactura from Proveedores left outer join FacturasEntrada on FacturasEntrada.NProveedor= Proveedores.NProveedor where FacturasEntrada.nFactura='" & Replace(ExtraeCampo(DrPaso("NFactura"), "", "dd/MM/yy"), "'", "''") & "'", DsPaso)

                        If DsPaso.Tables(0).Rows.Count > 0 Then

                            NIFPROVEEDOR = ExtraeCampo(DsPaso.Tables(0).Rows(0)("CIF"), "", "dd/MM/yy")
                            NOMBREACREEDOR = RellenaCaracter(QuitaAcentos(Mid(ExtraeCampo(DsPaso.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy"), 1, 40)), 40, " "c)
                            DOMICILIO = RellenaCaracter(QuitaAcentos(Mid(ExtraeCampo(DsPaso.Tables(0).Rows(0)("Direccion"), "", "dd/MM/yy"), 1, 45)), 45, " "c)
                            CODPOSTAL = RellenaCaracter(QuitaAcentos(Mid(ExtraeCampo(DsPaso.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy"), 1, 5)), 5, " "c)
                            CPCodPostal = RellenaCaracter(QuitaAcentos(Mid(ExtraeCampo(DsPaso.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy"), 1, 9)), 9, " "c)
                            POBLACION = RellenaCaracter(QuitaAcentos(Mid(ExtraeCampo(DsPaso.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy"), 1, 40)), 40, " "c)
                            PROVINCIA = RellenaCaracter(QuitaAcentos(Mid(ExtraeCampo(DsPaso.Tables(0).Rows(0)("Provincia"), "", "dd/MM/yy"), 1, 30)), 30, " "c)
                            PAIS = RellenaCaracter(QuitaAcentos(Mid(ExtraeCampo(DsPaso.Tables(0).Rows(0)("Pais"), "", "dd/MM/yy"), 1, 20)), 20, " "c)
                            ' When the invoice date is missing, 01/01/1900 is passed as the
                            ' fallback, so the date is written as 01011900.
                            FECHAFACTURA = Format(CDate(ExtraeCampo(DsPaso.Tables(0).Rows(0)("FechaFactura"), "01/01/1900", "dd/MM/yy")), "ddMMyyyy")

                        Else
                            ' No supplier row: the record would carry the previous row's supplier.
                            MsgBox("Debe introducir los datos del proveedor de la factura " & ExtraeCampo(DrPaso("NFactura"), "", "dd/MM/yy"), MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If

                        ' The amount and the note due date are read again from the database by ID,
                        ' not taken from the grid's bound row.
                        ConsultaSQL("Select * from VencimientosFacturasEntrada WHere ID='" & ExtraeCampo(DrPaso("ID"), 0, "dd/MM/yy") & "'", DsPaso)

                        If DsPaso.Tables(0).Rows.Count > 0 Then
                            FechaVencimiento = Format(CDate(DsPaso.Tables(0).Rows(0)("FechaVtoPagare")), "ddMMyyyy")
                            Importe = ExtraeCampo(DsPaso.Tables(0).Rows(0)("Total"), 0, "dd/MM/yy")
                        End If

                        ' All six detail records share one prefix: record code, company NIF,
                        ' suffix, supplier NIF padded to 12, then the type 010–015. Only the tail
                        ' differs: name, address, postal code and town, postal code with province
                        ' and country, payment data, and invoice data.
                        CodigoRegistro = "0659"
                        TIPOPAGO = "010"

                        ContArchivo = ContArchivo + 1
                        Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & RellenaCaracter(NIFPROVEEDOR, 12, " "c) & TIPOPAGO & NOMBREACREEDOR & Libre(29) & vbNewLine)

                        CodigoRegistro = "0659"
                        TIPOPAGO = "011"
                        ContArchivo = ContArchivo + 1
                        Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & RellenaCaracter(NIFPROVEEDOR, 12, " "c) & TIPOPAGO & DOMICILIO & Libre(24) & vbNewLine)

                        CodigoRegistro = "0659"
                        TIPOPAGO = "012"
                        ContArchivo = ContArchivo + 1
                        Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & RellenaCaracter(NIFPROVEEDOR, 12, " "c) & TIPOPAGO & CODPOSTAL & POBLACION & Libre(24) & vbNewLine)

                        CodigoRegistro = "0659"
                        TIPOPAGO = "013"
                        ContArchivo = ContArchivo + 1
                        Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & RellenaCaracter(NIFPROVEEDOR, 12, " "c) & TIPOPAGO & CPCodPostal & PROVINCIA & PAIS & Libre(10) & vbNewLine)

                        CodigoRegistro = "0659"
                        TIPOPAGO = "014"
                        ' A check digit is formed by prefixing 9000 to the seven-character
                        ' due-date number and taking the result mod 7, which gives a digit from 0
                        ' to 6. For a padded number 0000042, 90000000042 mod 7 = 1.
                        CodigoRegistro_Clase = CStr(CDbl("9000" & RellenaCar(Codigo, 7, "0")) Mod 7)
                        ContArchivo = ContArchivo + 1
                        ' The amount is formatted to ten integer digits and two decimals. Removing
                        ' the comma then gives 12 digits under a culture whose decimal separator
                        ' is a comma: 1234.5 becomes 0000001234,50 and then 000000123450.
                        Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & RellenaCaracter(NIFPROVEEDOR, 12, " "c) & TIPOPAGO & RellenaCar(Codigo, 7, "0") & CodigoRegistro_Clase & FechaVencimiento & Replace(Format(Importe, "0000000000.00"), ",", "") & "0" & Libre(40) & vbNewLine)

                        CodigoRegistro = "0659"
                        TIPOPAGO = "015"

                        Dim SECCION As Integer = 1
                        Dim TIPODATO As String = "H"

                        ' The sign of the amount picks the indicator. Zero and positive amounts
                        ' are written as H, negative amounts as D.
                        If Importe >= 0 Then
                            TIPODATO = "H"
                        Else
                            TIPODATO = "D"
                        End If

                        ' The DOMICILIO variable is reused here to hold the concept text, invoice
                        ' number and due-date number, padded to 28 characters.
                        DOMICILIO = RellenaCaracter("FRA:" & ExtraeCampo(DrPaso("NFactura"), "", "dd/MM/yy") & " VTO. F:" & ExtraeCampo(DrPaso("NVencimiento"), 0, "dd/MM/yy"), 28, " "c)

                        ContArchivo = ContArchivo + 1
                        Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & RellenaCaracter(NIFPROVEEDOR, 12, " "c) & TIPOPAGO & RellenaCar(Codigo, 7, "0") & CodigoRegistro_Clase & RellenaCaracter(CStr(SECCION), 12, " "c) & FECHAFACTURA & Replace(Format(Importe, "0000000000.00"), ",", "") & TIPODATO & DOMICILIO & vbNewLine)

                        ' Total is the signed sum of every written amount, so negative due dates
                        ' reduce the figure in the trailer.
                        Total = Total + Importe

                    Next

                    CodigoRegistro = "0859"

                    TIPOPAGO = "014"

                    CodigoRegistro_Clase = CStr(CDbl("9000" & RellenaCar(Codigo, 7, "0")) Mod 7)

                    ContArchivo = ContArchivo + 1
                    ' The trailer carries the summed amount in the same 12-digit form as the
                    ' detail records, followed by the count of records written, this trailer
                    ' included.
                    Archivo_creado.Write(CodigoRegistro & NIFACREEDOR & Sufijo & Libre(15) & Replace(Format(Total, "0000000000.00"), ",", "") & RellenaCar(CStr(ContArchivo), 10, "0") & Libre(47) & vbNewLine)

                    ' Marks each row with the remittance code and entity and sets Clase to '1', only
                    ' once every record is written, so a row that throws leaves no row marked.
                    For Each Registro As DataGridViewRow In dgVencimientos.SelectedRows
                        DrPaso = Registro.DataBoundItem.Row
                        EjecutaSQL("UPDATE VencimientosFacturasEntrada SET NRemesa='" & Replace(fGenerarRemesa.NRemesa, "'", "''") & "', NEntidad='" & Replace(fGenerarRemesa.NEntidad, "'", "''") & "',Clase='1' WHERE ID='" & ExtraeCampo(DrPaso("ID"), 0, "dd/MM/yy") & "'", True, Nothing, Nothing)
                    Next

                End If

                ' The buffer is flushed explicitly before the Finally closes the writer.
                Archivo_creado.Flush()
                Finally
                Archivo_creado.Close()
                End Try

                MsgBox("Remesa generada correctamente.", MsgBoxStyle.Information)

                ' Filtrar refreshes the grid, so the rows that were just remitted show their new
                ' remittance code and class.
                Filtrar()

            End If
        End If
    End Sub

    ''' <summary>
    ''' The next code is built from existing codes that end in the current year and start with five
    ''' numeric characters. The first five characters of the largest such code are incremented and
    ''' zero-padded. For example, a maximum of 00007_ followed by the year gives 00008_ followed by
    ''' the year.
    ''' </summary>
    Private Function GeneraCodigoRemesa() As String

        Dim ds As New DataSet()
        ConsultaSQL("SELECT LEFT(MAX(NRemesa), 5) AS CodRemesa FROM VencimientosFacturasEntrada WHERE (RIGHT(NRemesa, 4) = YEAR(GETDATE())) AND ISNUMERIC(LEFT(NRemesa, 5))='1'", ds)

        If ds.Tables(0).Rows.Count > 0 Then

            Try
                ' If the stored value cannot be converted to an integer, the Catch falls back to
                ' 00001 for the current year.
                Return Format(CInt(ExtraeCampo(ds.Tables(0).Rows(0)("CodRemesa"), 0, "dd/MM/yy")) + 1, "00000") & "_" & Now.Year.ToString
            Catch ex As Exception
                Return "00001" & "_" & Now.Year.ToString
            End Try

        Else
            Return "00001" & "_" & Now.Year.ToString
        End If

    End Function

    ''' <summary>
    ''' A change to the pay-to-order option only refilters the grid; the type handler's Bloquear
    ''' guard does not apply here.
    ''' </summary>
    Private Sub cbPagareAlaOrden_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPagareAlaOrden.SelectedIndexChanged
        Filtrar()
    End Sub

    Private Sub miImprimirPagaresNorma68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImprimirPagaresNorma68.Click
        If dgVencimientos.SelectedRows.Count > 0 Then

            ' Only the first selected row decides which remittance is printed, even when several
            ' rows are selected.
            Dim DrPaso As DataRow = dgVencimientos.SelectedRows(0).DataBoundItem.Row

            If ExtraeCampo(DrPaso("NRemesa"), "", "dd/MM/yy") = "" Then
                MsgBox("El vencimiento seleccionado no forma parte de una remesa", MsgBoxStyle.Information)
                Exit Sub
            End If

            ImprimirRemesa(ExtraeCampo(DrPaso("NRemesa"), "", "dd/MM/yy"))

        End If
    End Sub

End Class
