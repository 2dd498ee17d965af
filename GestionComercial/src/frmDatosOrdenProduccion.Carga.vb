' Loads the detail form for one production order. On load it builds the order object from NOrden,
' hides the size and colour columns when moduloSinTallaColor is set, tags the grid columns with
' field names, and then fills the controls. The resize handler keeps the title-bar buttons off, so
' btnCerrar is the form's own way to close.
Imports itextsharp.text.pdf
Imports itextsharp.text
Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloCliente


Partial Public Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

#Region "EVENTOS DE LA RUTINA"
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmDatosOrdenProduccion_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' This runs on every resize, so the title-bar buttons stay hidden even if they are turned
        ' back on.
        Me.ControlBox = False
    End Sub
#End Region

#Region "RUTINAS LOCALES"
    Private Sub AsociarDatasetTabla()
        'Asociamos las columnas de cada datagridview con sus columnas en la tabla
        'Resumen por fases
        Me.cResumenEnvase1.Tag = "Env1"
        Me.cResumenEnvase2.Tag = "Env2"
        Me.cResumenEnvase3.Tag = "Env3"
        Me.cUnidadesEnvase.Tag = "Unidades"
        Me.cUnidadesValdadas.Tag = "Validadas"
        Me.cUnidadesPedientesEnvase.Tag = "Pendientes"

        'Consumo de materia prima
        Me.cNMateriaPrima.Tag = "NMateriaPrima"
        Me.cReferenciaMateriaPrima.Tag = "Referencia"
        Me.cMateriaPrima.Tag = "MateriaPrima"
        Me.cColorMateriaPrima.Tag = "Color"
        Me.cUdMateriaPrima.Tag = "Medida"
        Me.cCantidadNecesaria.Tag = "CantidadNecesaria"
        Me.cCantidadConsumida.Tag = "CantidadConsumida"

        'Albaran de salida
        Me.cNAlbaranSalida.Tag = "NAlbaran"
        Me.cFechaAlbaranSalida.Tag = "Fecha"
        Me.cProveedorAlbaranSalida.Tag = "Proveedor"
        Me.cOperarioAlbaranSalida.Tag = "Operario"

        'Albaran de entrada
        Me.cNAlbaranEntrada.Tag = "NAlbaran"
        Me.cFechaAlbaranEntrada.Tag = "Fecha"
        Me.cProveedorAlbaranEntrada.Tag = "Proveedor"
        Me.cOperarioAlbaranEntrada.Tag = "Operario"
    End Sub

    Private Sub frmDatosOrdenProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Orden = New clsOrdenProduccion(NOrden)

        ConfiguracionVersionModulos()

        ' The tags are set before ActualizarDatosControles runs, so they are already in place when
        ' the controls are filled.
        AsociarDatasetTabla()
        ActualizarDatosControles()
    End Sub

    Private Sub ConfiguracionVersionModulos()
        If moduloSinTallaColor Then
            Me.cTalla.Visible = False
            Me.cColor.Visible = False
        End If
    End Sub
#End Region


End Class
