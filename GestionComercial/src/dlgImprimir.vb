' Shows a report in the viewer control Impresora and turns each toolbar and menu click into one
' call on that viewer: print, export, page moves, text search, zoom and jump to a page. Escape and
' the close button both end in Me.Close. The send items first export the current report to a file
' in the temp folder in the chosen format, then open a mail window with that file attached, so the
' export must finish before the mail step runs.
Imports System.Windows.Forms

Public Class dlgImprimir

#Region "Eventos del Formulario"

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape goes through btnCerrar.PerformClick, so the key runs the same handler as clicking the
    ''' button and closing stays in one place.
    ''' </summary>
    Private Sub dlgImprimir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            btnCerrar.PerformClick()
        End If
    End Sub

    Private Sub dlgImprimir_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

#End Region

#Region "Barra Menu Impresion"

    ''' <summary>
    ''' Each handler here hands the work to the viewer with no checks of its own, so page limits and
    ''' empty searches are left to Impresora.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Impresora.PrintReport()
    End Sub

    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        Impresora.ExportReport()
    End Sub

    Private Sub btnPrimera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrimera.Click
        Impresora.ShowFirstPage()
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Impresora.ShowPreviousPage()
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Impresora.ShowNextPage()
    End Sub

    Private Sub btnUltima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUltima.Click
        Impresora.ShowLastPage()
    End Sub

    Private Sub btnBuscarTexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTexto.Click
        Impresora.SearchForText(Me.txtBuscarTexto.Text)
    End Sub


#End Region

#Region "Eventos del Zoom"

    ''' <summary>
    ''' Each item passes one fixed value to the viewer's Zoom. Items 4 to 11 pass 400 down to 25,
    ''' largest first, and items 2 and 3 pass 1 and 2.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem4.Click
        Impresora.Zoom(400)
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem5.Click
        Impresora.Zoom(300)
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem6.Click
        Impresora.Zoom(200)
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem7.Click
        Impresora.Zoom(150)
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem8.Click
        Impresora.Zoom(100)
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem9.Click
        Impresora.Zoom(75)
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem10.Click
        Impresora.Zoom(50)
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem11.Click
        Impresora.Zoom(25)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click
        Impresora.Zoom(1)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem3.Click
        Impresora.Zoom(2)
    End Sub

#End Region

#Region "Codigo de Gestion Comercial"

    Private Sub dlgImprimir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Focus goes to Barra when the dialog opens, not to the first text box.
        Barra.Focus()
    End Sub

    Private Sub txtIrA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIrA.TextChanged
        ' The text box itself and the value 1 go to the shared formatting routine on every change,
        ' so the box is reformatted as the user types.
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnIrA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIrA.Click
        ' An empty box or text that is not a number is ignored.
        Dim Pagina As Integer
        Try
            ' CInt accepts numeric text and rounds halves to even, so "3" shows page 3 and "2.5"
            ' shows page 2.
            Pagina = CInt(txtIrA.Text)
        Catch ex As InvalidCastException
            Exit Sub
        End Try
        Impresora.ShowNthPage(Pagina)
    End Sub

    Private Sub EnviarPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnviarPDF.Click
        'Exportando a PDF
        ExportarDocumento(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
    End Sub

    Private Sub EnviarWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnviarWord.Click
        'Exportando a Word
        ExportarDocumento(CrystalDecisions.[Shared].ExportFormatType.WordForWindows)
    End Sub

    Private Sub EnviarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnviarExcel.Click
        'Exportando a Excel
        ExportarDocumento(CrystalDecisions.[Shared].ExportFormatType.Excel)
    End Sub

    Private Sub EnviarExcelSF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnviarExcelSF.Click
        'Exportando a Excel sin Formato
        ExportarDocumento(CrystalDecisions.[Shared].ExportFormatType.ExcelRecord)
    End Sub

    Private Sub ExportarDocumento(ByVal TipoExportacion As CrystalDecisions.[Shared].ExportFormatType)
        ' InputBox returns an empty string both when the user cancels and when the box is cleared,
        ' and the check below skips the export in both cases.
        Dim NombreArchivo As String = InputBox("Nombre para el archivo a enviar", "Archivo adjunto", "Documento")

        If NombreArchivo <> "" Then
            ' ReportSource is held as Object, so ExportToDisk is bound at run time rather than
            ' checked when compiling.
            Dim ReportSource As Object = Impresora.ReportSource
            Dim Extension As String = ModuloComun.FormatoExportacion(TipoExportacion)

            ' GetTempPath ends in a folder separator, so the parts join directly. For the name
            ' "Factura" the file becomes the temp folder, then "Factura", then the extension
            ' FormatoExportacion gives for the chosen format. The same path is built again on the
            ' next line, so the attachment points to the file just written.
            ReportSource.ExportToDisk(TipoExportacion, System.IO.Path.GetTempPath & NombreArchivo & Extension)
            EnviarDocumento(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, System.IO.Path.GetTempPath & NombreArchivo & Extension)
        End If
    End Sub

    Private Sub EnviarDocumento(ByVal TipoExportacion As CrystalDecisions.[Shared].ExportFormatType, ByVal Ruta As String)
        ' A new SendFileTo.MAPI object is made on each send, so attachments from an earlier send
        ' are not carried over.
        Dim Enviar As New SendFileTo.MAPI

        Enviar.AddAttachment(Ruta)
        ' The attachment is added before the popup is opened, and the popup gets two empty
        ' strings.
        Enviar.SendMailPopup("", "")
    End Sub
#End Region

End Class
