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
End Class
