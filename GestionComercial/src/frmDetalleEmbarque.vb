' Partial designer form class holding the state of one shipment detail window: public fields any
' code holding the form can set or read, private amounts and flags, and a per-instance DataSet1.
' The constructor runs InitializeComponent. Dispose releases the designer's components container
' before handing over to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on explicit disposal (disposing True) and only when a
        ' container exists; a finalizer call or a null container skips this step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal always runs last, even when the container step was skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Declaraciones"

    Public NAlbaran As String
    Public Archivado As Boolean
    Public Facturado As Boolean
    Public NuevoPedido As Boolean
    ''' <summary>
    ''' The shipment shown: the caller's new one (frmEmbarques.Nuevo) or the one NAlbaran names.
    ''' </summary>
    Public Embarque As clsEmbarque



    ''' <summary>
    ''' These amounts start at 0 for each new form until assigned.
    ''' </summary>
    Private BaseImponible As Double
    Private ImporteIVA As Double
    Private Total As Double
    Private DtoCliente As Double
    Private DtoPPago As Double

    Private TipoIVA As String
    Private DesBloqueo As Boolean
    Private mostrado As Boolean
    Private TablaCargada As Boolean
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Each form instance creates its own DataSet1, so data in Vencim is not shared between open
    ''' windows.
    ''' </summary>
    Private Vencim As New DataSet1

    Private Importe As Double
    Private ImporteTotal As Double

    Private TextodgVencimientos As DataGridViewTextBoxEditingControl
    Public NAlbaranAnt As String
    Public ModificarAlbaran As Boolean
    Public ProcedentePedido As Boolean
    Private NuevoAlbaran As Boolean
    Public variosPedidos As Boolean
    Public NPedidos As Integer
    Public Pedidos() As String
    Public NCliente As String
    Public NProveedor As String
    Public ProcedenteAlbaranMaterial As Boolean
    Public NAlbaranes As Integer
    Public Albaran As String
    Public IvaXLineaCompras As Boolean
    Public modificandoIva As Boolean
    Dim bloqueo2 As Boolean
#End Region
    Dim editando As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
