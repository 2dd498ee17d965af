' Declares part of a Windows Forms window whose grid columns list articles with their barcodes,
' customer and supplier references, quantity and warehouse location fields. The constructor builds
' the controls through InitializeComponent, and Dispose releases the designer's component
' container before the base form cleans up. The form also holds a public NPreparacion string and a
' private clsPreparacionArticulosCompuestos reference.
Imports System.IO.Ports
Imports System.Threading
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' Components are released only on explicit disposal, and skipped when no container was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The columns are declared WithEvents so their events can be handled with Handles clauses.
    ''' </summary>
    Friend WithEvents cNConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIndice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPasillo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHilera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueo As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Being public, this can be read or assigned directly by code outside the form.
    ''' </summary>
    Public NPreparacion As String
    ''' <summary>
    ''' Nothing here assigns this field, so it stays Nothing until set.
    ''' </summary>
    Private PreparacionArticulosCompuestos As clsPreparacionArticulosCompuestos

End Class
