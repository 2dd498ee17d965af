' Partial form class that holds an order's processing detail as public fields: order, line and
' raw-material consumption, process and operator numbers, stage flags, and packaging and labelling
' settings for up to three containers. The designer-generated attribute marks it as form-designer
' code. Because it is partial, this part only declares members, and the form's logic lives in
' other parts of the same class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These grid columns and the button are declared WithEvents, so any method of the class can
    ''' handle their events with a Handles clause.
    ''' </summary>
    Friend WithEvents cParosPendientes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstablecerParosPendientes As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cControlarParos As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cMinutosParo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnNuevaDevolucionMP As System.Windows.Forms.Button

    Public NOrden As String
    Public IDLinea As Integer
    Public ConsumoMateriaPrima As clsOrdenProduccion.ConsumosMateriaPrima

    Public NProceso As Integer
    Public ValidacionTipoEnvase As Integer
    Public ValidacionNEnvase As Integer
    Public NOperario As Integer
    Public TipoProceso As Integer

    Public Creacion As Boolean
    Public Validacion As Boolean
    Public Revision As Boolean
    Public Envasado1 As Boolean
    Public Envasado2 As Boolean
    Public Envasado3 As Boolean
    Public TipoEnvasado As Integer
    Public NombreEnvase1 As String
    Public NombreEnvase2 As String
    Public NombreEnvase3 As String
    Public Finalizacion As Boolean


    ''' <summary>
    ''' Envasado, NombreEnvase, EnvasadoAutomatico, CantidadAutomaticaEnvase and EtiquetadoEnvase
    ''' each come in three fields that share the suffixes 1 to 3.
    ''' </summary>
    Public EnvasadoAutomatico1 As Boolean
    Public EnvasadoAutomatico2 As Boolean
    Public EnvasadoAutomatico3 As Boolean
    Public CantidadAutomaticaEnvase1 As Integer
    Public CantidadAutomaticaEnvase2 As Integer
    Public CantidadAutomaticaEnvase3 As Integer


    Public EtiquetadoArticulo As Boolean
    Public EtiquetadoEnvase1 As Boolean
    Public EtiquetadoEnvase2 As Boolean
    Public EtiquetadoEnvase3 As Boolean
    Public EtiquetadoUnidad As Boolean
    Public TipoEnvasadoProcesosAnteriores As Integer


    Public NProveedorExterno As String
    Public ConexionMaquinas As Boolean
    Public OcultarNivelesSaldo As Boolean
    Public EspecificarMotivoSaldo As Boolean

    Public Desbloquear As Boolean


    'Bloqueo automático pc
    Private ContadorBloqueoAutomatico As Integer
    Private TiempoBloqueoAutomatico As Integer

    ''' <summary>
    ''' Like the automatic-lock pair above, this counter and time are private, so only this form's
    ''' own code reads or changes them.
    ''' </summary>
    Private ContadorSalidaAutomatica As Integer
    Private TiempoSalidaAutomatica As Integer


End Class
