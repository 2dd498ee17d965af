' Keeps machine-local settings in a typed dataset saved as DatosLocales.xml next to the
' executable. The constructor loads that file if it exists and falls back to an empty dataset on
' any read error. It then seeds each empty table with one default row, so row 0 exists afterwards.
' Guardar writes the whole dataset back to the file. Cargar reloads it from disk and copies the
' image path into ruta.
Option Explicit On
Imports System.Xml
Public Class clsDatosLocales
    Public DatosLocales As New dsDatosLocales

    Sub New()
        Try
            If System.IO.File.Exists(Application.StartupPath & "\DatosLocales.xml") = True Then
                DatosLocales.ReadXml(Application.StartupPath & "\DatosLocales.xml")
            End If
        Catch ex As Exception
            ' A malformed or partly read file is discarded as a whole, so the defaults below then
            ' apply to every table.
            DatosLocales = New dsDatosLocales()
        End Try

        ' Each table gets a default row only when it is empty, so values already loaded from the
        ' file are kept as they are.
        If DatosLocales.ConexionSQL.Rows.Count <= 0 Then DatosLocales.ConexionSQL.AddConexionSQLRow("(local)\QUAVORIA", BaseDatosApli, "sa", "<PASSWORD>")
        If DatosLocales.ConexionSQLTPV.Rows.Count <= 0 Then DatosLocales.ConexionSQLTPV.AddConexionSQLTPVRow("(local)\QUAVORIA", "TPVStandar", "sa", "<PASSWORD>")
        If DatosLocales.Empresa.Rows.Count <= 0 Then DatosLocales.Empresa.AddEmpresaRow("00")
        If DatosLocales.Impresoras.Rows.Count <= 0 Then DatosLocales.Impresoras.AddImpresorasRow("", "", "")
        If DatosLocales.VersionProducto.Rows.Count <= 0 Then DatosLocales.VersionProducto.AddVersionProductoRow("", "")
        If DatosLocales.CopiaSeguridad.Rows.Count <= 0 Then DatosLocales.CopiaSeguridad.AddCopiaSeguridadRow("", "")
        If DatosLocales.PoblacionEntrega.Rows.Count <= 0 Then DatosLocales.PoblacionEntrega.AddPoblacionEntregaRow("")
        If DatosLocales.ImpresoraEtiquetas.Rows.Count <= 0 Then DatosLocales.ImpresoraEtiquetas.AddImpresoraEtiquetasRow("LPT1", "", "", "", "", "", False, "")
        If DatosLocales.ImportarTPV.Rows.Count <= 0 Then DatosLocales.ImportarTPV.AddImportarTPVRow("T")
        If DatosLocales.Contabilidad.Rows.Count <= 0 Then DatosLocales.Contabilidad.AddContabilidadRow("", "", "")
        If DatosLocales.TarifaCostesTPV.Rows.Count <= 0 Then DatosLocales.TarifaCostesTPV.AddTarifaCostesTPVRow("")
        If DatosLocales.ConfiguracionPreparacionPedidos.Rows.Count <= 0 Then DatosLocales.ConfiguracionPreparacionPedidos.AddConfiguracionPreparacionPedidosRow(1)
        If DatosLocales.UsuarioInicio.Rows.Count <= 0 Then DatosLocales.UsuarioInicio.AddUsuarioInicioRow("", "", False)
        If DatosLocales.ConfiguracionPedidosModoFeria.Rows.Count <= 0 Then DatosLocales.ConfiguracionPedidosModoFeria.AddConfiguracionPedidosModoFeriaRow(False)
        If DatosLocales.BasculaProduccion.Rows.Count <= 0 Then DatosLocales.BasculaProduccion.AddBasculaProduccionRow(0, "COM1", "9600", "Ninguno", "1", "8", False)


    End Sub

    Public Sub Guardar()
        Try
            ' Exceptions from writing are caught and ignored, so this returns normally even when
            ' the file was not written.
            DatosLocales.WriteXml(Application.StartupPath & "\DatosLocales.xml")
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Cargar()
        ' Rows changed in memory since the last Guardar are dropped here. Unlike the constructor,
        ' this only gives RutaImagenes a default row.
        DatosLocales = New dsDatosLocales
        Try
            If System.IO.File.Exists(Application.StartupPath & "\DatosLocales.xml") = True Then
                DatosLocales.ReadXml(Application.StartupPath & "\DatosLocales.xml")
            End If
        Catch ex As Exception
            DatosLocales = New dsDatosLocales()
        End Try

        If DatosLocales.RutaImagenes.Rows.Count <= 0 Then DatosLocales.RutaImagenes.AddRutaImagenesRow("")
        ' ruta is set only by Cargar, so it stays Nothing until Cargar has run.
        ruta = DatosLocales.RutaImagenes.Rows(0).Item("Ruta")
    End Sub
    Public ruta As String
End Class
