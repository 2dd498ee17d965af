Imports System.IO
Imports System.Windows.Forms
Imports GestionComercial

' Job 19, report designer: frmDiseñadorInfomes with the designer control (the 003 interop's AxCRDesignerCtrl11 and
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
End Class
