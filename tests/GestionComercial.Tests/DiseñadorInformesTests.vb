Imports System.IO
Imports System.Windows.Forms
Imports GestionComercial

' Report designer: frmDiseñadorInfomes with the designer control (the CRDESIGNERCTRLLib11 interop's AxCRDesignerCtrl11 and
' CRAXDDRT, stand-ins here) opens a report as dlgDiseñosEtiquetas opens it, is edited, and on closing saves the design
' to tempImp2.rpt, from which the caller takes the bytes.
Public Class DiseñadorInformesTests

    <Fact>
    Public Sub UnInformeModificadoSeGuardaAlCerrar()
        Dim Origen = Path.Combine(Path.GetTempPath(), "tempImp.rpt")
        File.WriteAllText(Origen, "informe de etiqueta")
        Dim Guardado = Path.Combine(Path.GetTempPath(), "tempImp2.rpt")
        If File.Exists(Guardado) Then File.Delete(Guardado)

        ' As dlgDiseñosEtiquetas: CRAXDDRT.Application.OpenReport, then the designer window with that report.
        Dim TipoInforme = GetType(frmDiseñadorInfomes).GetField("Report").FieldType
        Dim Aplicacion As Object = Activator.CreateInstance(TipoInforme.Assembly.GetType("CRAXDDRT.Application", True))
        Dim Informe As Object = Aplicacion.OpenReport(Origen)
        Dim Diseñador As New frmDiseñadorInfomes
        GetType(frmDiseñadorInfomes).GetField("Report").SetValue(Diseñador, Informe)
        Using Aviso As New Avisos(DialogResult.Yes)
            Diseñador.Show()
            ' The user adds a text to the design.
            Dim Editor = Diseñador.Controls.Find("Diseñador", True)(0).Controls.OfType(Of TextBox)().First()
            Editor.AppendText(Environment.NewLine & "Titulo=Etiqueta de camisa")
            Diseñador.Close()
            Assert.Contains("Se ha modificado el informe. ¿Desea guardar los cambios?", Aviso.Textos)
        End Using
        Assert.Equal(DialogResult.OK, Diseñador.DialogResult)
        Assert.True(File.Exists(Guardado))
        Assert.Contains("Etiqueta de camisa", File.ReadAllText(Guardado))
    End Sub

    ''' <summary>dlgDiseñosImpresiones: a click on the header of its new-report column (row -1) opens nothing and
    ''' raises no error.</summary>
    <Fact>
    Public Sub UnClicEnLaCabeceraDeNuevoInformeNoHaceNada()
        BaseDatosPruebas.Preparar()
        Using Aviso As New Avisos(DialogResult.OK), d = FormulariosPrueba.Abrir(New dlgDiseñosImpresiones)
            Dim Columna = FormulariosPrueba.Miembro(Of DataGridViewColumn)(d, "cNuevo")
            FormulariosPrueba.Llamar(d, "dgDiseños_CellClick", FormulariosPrueba.Miembro(Of DataGridView)(d, "dgDiseños"), New DataGridViewCellEventArgs(Columna.Index, -1))
            Assert.Empty(Aviso.Textos)
        End Using
    End Sub

    ''' <summary>dlgDiseñosImpresiones' Guardar: a document type named without its template stops the save before
    ''' anything is written, so the stored design keeps the templates it had.</summary>
    <Fact>
    Public Sub UnDocumentoSinPlantillaNoBorraLasPlantillasDelDiseño()
        BaseDatosPruebas.Preparar()
        Dim Diseño As New clsDiseñosImpresion With {.Referencia = "G53", .Nombre = "DISENO G53"}
        Dim Documentos As New DataGridView
        Documentos.ColumnCount = 7
        Documentos.AllowUserToAddRows = False
        Documentos.Rows(Documentos.Rows.Add(9, "Factura", "factura.rpt", "", "", "", False)).Cells(2).Tag = New Byte() {1, 2, 3}
        Diseño.TablaDocumentos2 = Documentos
        Dim Mensaje As String = ""
        Assert.True(Diseño.Guardar(Mensaje), Mensaje)
        Try
            ' A second type gets a name, but no template is loaded for it.
            Documentos.Rows.Add(6, "Albaran", "albaran.rpt", "", "", "", False)
            Assert.False(Diseño.Guardar(Mensaje))
            Assert.Equal("Debe indicar el documento para cada tipo de impresión.", Mensaje)
            Dim Guardado As New DataTable
            ModuloComun.ConsultaSQL("SELECT Nombre FROM DetalleDiseñoImpresion WHERE NDiseño='" & Diseño.NDiseño & "'", Guardado, -1)
            Assert.Equal("factura.rpt", CStr(Assert.Single(Guardado.Rows.Cast(Of DataRow)()).Item("Nombre")).Trim())
        Finally
            ModuloComun.EjecutaSQL("DELETE FROM DetalleDiseñoImpresion WHERE NDiseño='" & Diseño.NDiseño & "'")
            clsDiseñosImpresion.Eliminar(CStr(Diseño.NDiseño))
        End Try
    End Sub
End Class
