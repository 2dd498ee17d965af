' Declares the fields of a Windows Forms form: designer-created grid columns, radio buttons, a
' label and a panel, plus private state for an order object, the selected row and process, two
' Boolean flags, an image and an attached file. The controls are Friend WithEvents, so handlers in
' other parts of the partial class can bind to them with Handles clauses. Every field starts at
' its default value (Nothing, False or 0) until other code assigns it.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cUnidadMPA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadNecesarioaMPA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadRealMPA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConsumoAutomatico As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cControlarLotesMP As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cNFilaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstadoProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCreacion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cValidacion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEnvase1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Clicks on button columns reach code through the owning DataGridView's CellContentClick
    ''' event, not through the column itself.
    ''' </summary>
    Friend WithEvents cModEnvase1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cEnvase2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cModEnvase2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cEnvase3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cModEnvase3 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cFinalizacion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEtiquetado As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cObservacionesProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConexionMaquinas As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEspecificarUnidadesMolde As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cOcultarNivelesSaldo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEspecificarMotivoSaldo As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Radio buttons that share a parent container are mutually exclusive, so checking one clears
    ''' the other.
    ''' </summary>
    Friend WithEvents rbConsumoPorLinea As System.Windows.Forms.RadioButton
    Friend WithEvents rbConsumoAgrupado As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel

    Public NOrdenCargar As String

    'Movimientos del Datagrid con Enters y teclas del cursor
    Private EditingControlTexto As System.Windows.Forms.DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' A DataGridViewTextBoxEditingControl is the TextBox the grid hosts while a cell is being
    ''' edited; keeping a reference lets key handlers be attached to it.
    ''' </summary>
    Private textoDgReferencias As System.Windows.Forms.DataGridViewTextBoxEditingControl

    Private Bloqueo As Boolean
    Private BloqueoProceso As Boolean

    ''' <summary>
    ''' Stays Nothing until assigned, so members must not be used before that.
    ''' </summary>
    Private Orden As clsOrdenProduccion
    ''' <summary>
    ''' Integer fields start at 0, which is also a valid row index.
    ''' </summary>
    Private FilaArticuloSeleccionado As Integer
    Private NProcesoSeleccionado As Integer

    Private Imagen As Drawing.Image

    'Adjuntar documento a la nota de pedido de cliente
    Private strDocumento As FileStream
    Private ExtensionDocumento As String
    Private NombreDocumento As String

End Class
