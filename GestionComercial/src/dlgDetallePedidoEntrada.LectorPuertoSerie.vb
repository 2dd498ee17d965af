' Turns data read from a serial-port reader into new rows of the dgConceptos grid, and sets the
' default origin shown in that grid. A timer polls LectorPuertoSerie.DatosLeidos, but only while
' this form is Principal's active MDI child. The read text is looked up as an article, either as a
' whole barcode or split into reference, quantity and concept at positions set in clsAplicacion.
' Each match adds a row, validates it and recalculates the amounts and the total.
Imports System.Runtime.InteropServices
Imports GestionComercial.Funciones
Imports GestionComercial.ModuloComun

Imports System.Data.SqlClient


Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

#Region "Miembros"

    ''' <summary>
    ''' Pairs an Int32 count with a text field; the handlers below do not use it.
    ''' </summary>
    Public Structure Materias
        Dim cantidad As Int32
        Dim NMateriaPrima As String
    End Structure

#End Region

#Region "Eventos"

    ''' <summary>
    ''' If another child is active, or there is none, the tick does nothing and the timer is left
    ''' running, so the read data waits for the next tick on which this form is active.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(sender As Object, e As EventArgs) Handles TimerLectorPuertoSerie.Tick
        If Principal.ActiveMdiChild IsNot Nothing Then
            If Principal.ActiveMdiChild Is Me Then
                Dim cadenaLeida As String
                ' The timer is halted during processing so that a slow article lookup cannot let a
                ' second tick run over the same DatosLeidos. It is restarted at the end, whether
                ' or not anything was read.
                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False
                If LectorPuertoSerie.DatosLeidos <> "" Then
                    ' The raw read is reduced with PermitirCaracteres against a set of digits,
                    ' uppercase letters and symbols before any lookup.
                    cadenaLeida = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, _
                                                     "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)
                    Dim apl As New clsAplicacion
                    Select Case apl.TipoLecturaCB
                        Case clsAplicacion.TipoLect.Identica
                            Dim fArticuloAL As New clsDatosArticulo
                            Dim fila As Int32
                            ' Identica mode treats the whole filtered string as a barcode and
                            ' searches the CodBarras column, filtered by the supplier in
                            ' txtNProveedor.
                            fArticuloAL.CargarDatosDesdeColumna(cadenaLeida, _
                                                               clsDatosArticulo.ColumnasDatos.CodBarras, _
                                                               clsDatosArticulo.TiposBusquedas.Identica, _
                                                               "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                            ' An NArticulo of 0 means no match. A found article gets its default
                            ' sales measure and is added with quantity "1".
                            If fArticuloAL.NArticulo <> 0 Then
                                fArticuloAL.NMedida = fArticuloAL.NMedidaVentaDefecto
                                fArticuloAL.CantidadMedida = fArticuloAL.CantidadMedidaVentaDefecto
                                fila = NuevaFilaConceptos()
                                AsignarDatosFilaConceptos(fila, fArticuloAL, "1", "")
                                ValidarDatosFila(fila)
                                CalcularImporte()
                                CalcularTotal()
                            Else
                                ' The second barcode column is tried only when the first search
                                ' found nothing, so a code present in both resolves to the
                                ' CodBarras match.
                                fArticuloAL.CargarDatosDesdeColumna(cadenaLeida, _
                                                                  clsDatosArticulo.ColumnasDatos.CodBarras2, _
                                                                  clsDatosArticulo.TiposBusquedas.Identica, _
                                                                  "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                                If fArticuloAL.NArticulo <> 0 Then
                                    fArticuloAL.NMedida = fArticuloAL.NMedidaVentaDefecto
                                    fArticuloAL.CantidadMedida = fArticuloAL.CantidadMedidaVentaDefecto
                                    fila = NuevaFilaConceptos()
                                    AsignarDatosFilaConceptos(fila, fArticuloAL, "1", "")
                                    ValidarDatosFila(fila)
                                    CalcularImporte()
                                    CalcularTotal()
                                End If
                            End If
                        Case clsAplicacion.TipoLect.Personalizada
                            Dim referencia = ""
                            Dim cantidad As String = ""
                            Dim nCantidad As Double = 0
                            Dim concepto As String = ""
                            ' Each field is cut with 1-based Mid from its start to its end
                            ' position, inclusive, and only if the read reaches the end position.
                            ' For example, RefIniCB 3 and RefFinCB 8 take 6 characters starting at
                            ' the third; a shorter read leaves the field empty.
                            If cadenaLeida.Length >= apl.RefFinCB Then
                                referencia = Mid(cadenaLeida, apl.RefIniCB, apl.RefFinCB - apl.RefIniCB + 1)
                            End If
                            If cadenaLeida.Length >= apl.CantFinCB Then
                                cantidad = Mid(cadenaLeida, apl.CantIniCB, apl.CantFinCB - apl.CantIniCB + 1)
                            End If
                            ' Puts a comma before the last CantDecCB digits, e.g. "00125" with 2
                            ' decimals becomes "001,25", which is 1.25 under a culture that uses a
                            ' comma as the decimal separator. If the quantity is no longer than
                            ' CantDecCB, including when it is empty, or is no number, nCantidad
                            ' stays 0.
                            If apl.CantDecCB < cantidad.Length Then
                                Double.TryParse(Mid(cantidad, 1, cantidad.Length - apl.CantDecCB) + "," + Strings.Right(cantidad, apl.CantDecCB), nCantidad)
                            End If
                            If cadenaLeida.Length >= apl.ConcFinCB Then
                                concepto = Mid(cadenaLeida, apl.ConcIniCB, apl.ConcFinCB - apl.ConcIniCB + 1)
                            End If
                            Dim ArticuloAL As New clsDatosArticulo
                            Dim indice As Int32

                            ' An empty reference still triggers a lookup. Only a nonzero NArticulo
                            ' adds a row.
                            ArticuloAL.CargarDatosDesdeColumna(referencia, _
                                                               clsDatosArticulo.ColumnasDatos.Referencia, _
                                                               clsDatosArticulo.TiposBusquedas.Identica, _
                                                               "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                            If ArticuloAL.NArticulo <> 0 Then
                                ArticuloAL.NMedida = ArticuloAL.NMedidaVentaDefecto
                                ArticuloAL.CantidadMedida = ArticuloAL.CantidadMedidaVentaDefecto
                                indice = NuevaFilaConceptos()
                                ' CStr formats nCantidad with the current culture, so a quantity
                                ' that could not be parsed is passed as "0".
                                AsignarDatosFilaConceptos(indice, ArticuloAL, CStr(nCantidad), "")
                                ValidarDatosFila(indice)
                                ' The concept text is appended to the article cell after
                                ' ValidarDatosFila, so validation sees the plain article text.
                                dgConceptos.Rows(indice).Cells(cArticulo.Name).Value = dgConceptos.Rows(indice).Cells(cArticulo.Name).Value & " " & apl.TextoConcepto & concepto
                                CalcularImporte()
                                CalcularTotal()
                            End If
                    End Select
                    ' Clearing is what prevents the same read from being added again on the next
                    ' tick.
                    LectorPuertoSerie.DatosLeidos = ""
                End If
                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Created check skips the selection changes raised while the form is still being built.
    ''' </summary>
    Private Sub cbOrigenDefecto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbOrigenDefecto.SelectedIndexChanged
        If Me.Created Then
            If cbOrigenDefecto.SelectedIndex >= 0 Then
                ' Setting NullValue only changes what empty origin cells display. Values already
                ' stored in rows are left as they are.
                dgConceptos.Columns(cOrigen.Name).DefaultCellStyle.NullValue = cbOrigenDefecto.Text
            End If
        End If
    End Sub

#End Region

End Class
