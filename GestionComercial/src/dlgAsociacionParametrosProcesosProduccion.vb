' Declares the controls and fields of a Windows Forms dialog whose grid lists production
' processes, one row per process, with checkbox columns for per-process options and button columns
' next to the container and labeling options. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form cleans up.
Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgAsociacionParametrosProcesosProduccion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chConsumoAutomaticoMP As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cNProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCreacion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cValidacion As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Each of the three container options pairs a checkbox column with the button column declared
    ''' right after it.
    ''' </summary>
    Friend WithEvents cEnvase1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cModEnvase1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cEnvase2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cModEnvase2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cEnvase3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cModEnvase3 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cFinalizacion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEtiquetado As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cConexionMaquinas As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEspecificarUnidadesMolde As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cOcultarNivelesSaldo As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEspecificarMotivoSaldo As System.Windows.Forms.DataGridViewCheckBoxColumn

    Dim Modificado As Boolean
    Dim NoActualizarArray As Boolean = False
    ''' <summary>
    ''' Created by a field initializer, so this menu already exists before the constructor body
    ''' calls InitializeComponent.
    ''' </summary>
    Dim MenuContextual As New ContextMenuStrip
    Dim textoDgFichaTecnica As DataGridViewTextBoxEditingControl


    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components are released only on an explicit Dispose call, where disposing is
            ' True, and only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call is in Finally so the base form is still disposed if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
