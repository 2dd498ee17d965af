''' <summary>
''' Lets the user choose a production process, either by selecting a row in a grid filled from
''' dtProcesos or by scanning a barcode that a timer polls from the serial reader. The caller sets
''' dtProcesos, and optionally NOrden and IDLinea, before showing the dialog, then reads Ok and
''' NProceso once it closes. Accepting, cancelling and a successful scan all stop the timer before
''' closing.
''' </summary>
Public Class dlgSeleccionProcesoValidacion

    Public Ok As Boolean
    Public dtProcesos As DataTable
    Public NProceso As Integer
    Public NOrden As String
    Public IDLinea As Integer

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If dgProcesos.SelectedRows.Count > 0 Then
            ' Takes the process number from the cNProceso column of the first selected row; the
            ' selection cleared on load forces an explicit choice.
            NProceso = dgProcesos(cNProceso.Index, dgProcesos.SelectedRows(0).Index).Value

            ' Desactvamos la lectura
            tmrLectorCodigosBarras.Enabled = False
            tmrLectorCodigosBarras.Stop()

            Ok = True
            Me.Close()
        Else
            MsgBox("Debe seleccionar un proceso", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        ' Desactvamos la lectura
        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()

        Ok = False
        Me.Close()
    End Sub

    Private Sub dlgSeleccionProcesoValidacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any data read before the dialog opened is discarded so that an earlier scan is not taken
        ' as a selection.
        If TerminalProduccion.ActivarLector Then
            '  Activamos la lectura
            LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
            tmrLectorCodigosBarras.Start()
        End If

        ' Only the columns defined in the designer are shown.
        dgProcesos.AutoGenerateColumns = False
        dgProcesos.DataSource = dtProcesos
        dgProcesos.ClearSelection()
    End Sub

    Private Sub tmrLectorCodigosBarras_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLectorCodigosBarras.Tick
        ' Polling is paused while a read is handled, so a slow lookup or a message box cannot
        ' re-enter this handler.
        tmrLectorCodigosBarras.Enabled = False

        Dim Texto As String = TerminalProduccion.LectorPuertoSerie.DatosLeidos

        If Texto <> "" Then
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""

            Try
                'Comprobamos si es un Proceso de orden de producción
                If Len(Texto) > 2 Then
                    'Si es de Tipo Proceso de Orden de Producción
                    If Mid(Texto, 1, 2) = "PR" Then
                        Texto = Mid(Texto.Trim(), 3)
                        'Separamos el NOrden del IDLinea
                        Dim sSeparador() As String = Texto.Split("/")

                        ' When the caller fixed an order, a scan for another order or line is
                        ' silently ignored and polling resumes.
                        If NOrden <> "" Then
                            If NOrden <> sSeparador(0) Or IDLinea <> CDbl(sSeparador(1)) Then
                                tmrLectorCodigosBarras.Enabled = True
                                Exit Sub
                            End If
                        End If

                        Dim oOrden As New clsOrdenProduccion(sSeparador(0))
                        ' Accepts the scan only if the order's process detail has a row for that
                        ' line and process; a missing segment throws and is reported by the Catch.
                        Dim dtDatos As DataTable = New DataView(oOrden.dtDetalleProcesos, "IDLineaArticulo='" & sSeparador(1) & "' AND NProceso='" & sSeparador(2) & "'", "", DataViewRowState.CurrentRows).ToTable

                        If dtDatos.Rows.Count > 0 Then
                            NProceso = sSeparador(2)

                            ' Desactvamos la lectura
                            tmrLectorCodigosBarras.Enabled = False
                            tmrLectorCodigosBarras.Stop()

                            Ok = True
                            Me.Close()
                            ' Leaves here so that the timer is not re-enabled at the end.
                            Exit Sub
                        Else
                            MsgBox("Atención: No puede seleccionar este proceso", MsgBoxStyle.Information)
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox("Atención: No se ha podido procesar la lectura" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If

        ' Reached after an empty, non-PR, rejected or failed read, so reading continues.
        tmrLectorCodigosBarras.Enabled = True
    End Sub

End Class
