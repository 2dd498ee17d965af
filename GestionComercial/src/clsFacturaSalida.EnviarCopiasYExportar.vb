' Sends invoice confirmation copies by email and computes the next invoice number for a series.
' EnviarCopias asks the user, collects the customer and representative addresses, and has
' ExportarFactura print the invoice to the temp folder. It then passes that PDF path, the
' recipients and a history insert statement to EnvioCorreoConfirmacion.
' ProgresoActualizacionEnvioCorreoPedido holds the current stage text and is cleared at the end.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math


Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' Returns True only when both the export and the mail succeed; declining the prompt, finding
    ''' no recipients or a missing address returns False.
    ''' </summary>
    Function EnviarCopias() As Boolean

        If MsgBox("Desea enviar una confirmación de la factura?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim ArrayCorreos As New ArrayList
            Dim dtRepresentante As New DataTable

            If EnviarCopiaCliente And PorEmail Then
                ' A customer without an address stops the whole send, even when a representative
                ' copy was also requested.
                If EmailEnvioCliente = "" Then
                    MsgBox("El cliente no tiene un mail definido. Definalo en la ficha del cliente.", MsgBoxStyle.Information)
                    Exit Function
                End If
                ArrayCorreos.Add(EmailEnvioCliente)
            End If

            If EnviarCopiaRepresentante Then
                ConsultaSQL("Select Email from representantes where nrepresentante='" & Replace(NRepresentante, "'", "''") & "'", dtRepresentante, -1)
                ' When no representative row is found, no address is added and no message is
                ' shown.
                If dtRepresentante.Rows.Count > 0 Then
                    If ExtraeCampo(dtRepresentante.Rows(0)("Email"), "", "dd/MM/yy") = "" Then
                        MsgBox("El representante no tiene un mail definido. Definalo en la ficha del cliente.", MsgBoxStyle.Information)
                        Exit Function
                    Else
                        ArrayCorreos.Add(ExtraeCampo(dtRepresentante.Rows(0)("Email"), "", "dd/MM/yy"))
                    End If
                End If
            End If

            If ArrayCorreos.Count > 0 Then
                ' The history insert is only built here and passed along to
                ' EnvioCorreoConfirmacion, not executed directly.
                Dim SqlIns As String = "Insert into HistorialEnvioFacturas (NFactura,FechaEnvio,ACliente,ARepresentante,PorEmail,PorCorreo,PorFax) values ('" & Replace(NFactura, "'", "''") & "','" & ObtenerFechaServidor(Nothing) & "','" & SqlBooleano(EnviarCopiaCliente) & "','" & SqlBooleano(EnviarCopiaRepresentante) & "','" & SqlBooleano(PorEmail) & "','" & SqlBooleano(PorCorreo) & "','" & SqlBooleano(PorFax) & "')"

                ProgresoActualizacionEnvioCorreoPedido = "EXPORTANDO PDF"

                If ExportarFactura() Then
                    EnviarCopias = True
                Else
                    EnviarCopias = False
                End If

                ProgresoActualizacionEnvioCorreoPedido = "ENVIANDO CORREO"
                ' AndAlso skips sending when the export failed; the path expects the file in the
                ' temp folder to be named "Factura " plus NFactura.
                If EnviarCopias AndAlso EnvioCorreoConfirmacion(System.IO.Path.GetTempPath & "Factura " & NFactura & ".pdf", ArrayCorreos, "Confirmacion factura " & NFactura, SqlIns) Then
                    EnviarCopias = True
                Else
                    EnviarCopias = False
                End If
            End If
            ProgresoActualizacionEnvioCorreoPedido = ""
        Else
            EnviarCopias = False
        End If

    End Function


    Private Function ExportarFactura() As Boolean
        Dim DiseñoP As String
        ' Either branch loads the customer's print design and prints to the temp folder; any
        ' exception makes the export report False.
        If Not moduloSinTallaColor Then
            Try
                DiseñoP = clsDiseñosImpresion.CargarDiseñoCliente(NCliente)
                Imprimir(NFactura, Aplicacion.TipoImpresionFacturas, Aplicacion.IdiomaImpresionFacturas, DiseñoP, False, False, Nothing, False, True, System.IO.Path.GetTempPath)
                Return True
            Catch
                Return False
            End Try
        Else
            Try
                DiseñoP = clsDiseñosImpresion.CargarDiseñoCliente(NCliente)
                Imprimir(NFactura, Aplicacion.TipoImpresionFacturas, Aplicacion.IdiomaImpresionFacturas, DiseñoP, False, False, Nothing, False, True, System.IO.Path.GetTempPath)
                Return True
            Catch
                Return False
            End Try
        End If


    End Function

    Private Function AsignarCodigoFacturaB(ByVal Serie As String) As String
        Dim DS As DataSet
        ' Mid takes the last two year digits, so series "A" in a year ending in 24 matches 'A24%'.
        ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM Facturas WHERE NFactura LIKE '" & Replace(Serie, "'", "''") & Mid(CStr(DateAndTime.Year(Date.Now)), 3, 4) & "%'", DS)
        If ExtraeCampo(DS.Tables(0).Rows(0)(0), "", "dd/MM/yy") = "" Then
            'Si no hay facturas de ese año aún
            Return Mid(CStr(DateAndTime.Year(Date.Now)), 3, 4) & "1".PadLeft(Aplicacion.DigitosNFactura, "0"c)
        Else
            'Sumo 1
            Return Mid(CStr(DateAndTime.Year(Date.Now)), 3, 4) & CStr(CDbl(Mid(CStr(ExtraeCampo(DS.Tables(0).Rows(0)(0), "", "dd/MM/yy")), 4, Aplicacion.DigitosNFactura)) + 1).PadLeft(Aplicacion.DigitosNFactura, "0"c)
        End If
    End Function
End Class
