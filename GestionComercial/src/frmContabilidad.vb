' Part of a Windows Forms accounting form: it declares labels for selection totals, public filter
' strings, per-list column sorters, selection-calculation flags and a Contabilidad instance. The
' constructor builds the designer controls, and Dispose releases the component container before
' the base form cleans up.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbTotalDevolucionesSeleccionadas As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFacturasProveedorSeleccionadas As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPagosSeleccionados As System.Windows.Forms.Label
    Friend WithEvents cTipo As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Public, so code outside the form can assign these filter strings.
    ''' </summary>
    Public Filtro As String
    Public Filtro2 As String
    Public Filtro2Rec As String
    Public Filtro2Neg As String
    Public Filtro3 As String
    Public Filtro4 As String

    ''' <summary>
    ''' Each sorter holds its own column and order, so sorting one list leaves the others unchanged.
    ''' </summary>
    Dim OrdenarFilas1 As New ListViewColumnSorter
    Dim OrdenarFilas2 As New ListViewColumnSorter
    Dim OrdenarFilas3 As New ListViewColumnSorter
    Dim OrdenarFilas4 As New ListViewColumnSorter
    Dim OrdenarDev As New ListViewColumnSorter
    Dim BloquearCalculoSeleccion1 As Boolean = True
    Dim BloquearCalculoSeleccion2 As Boolean = True
    Dim BloquearCalculoSeleccion3 As Boolean = True
    Dim BloquearCalculoSeleccion4 As Boolean = True
    Dim BloquearCalculoSeleccion5 As Boolean = True

    Dim Nota As Integer
    Dim verB As Boolean = False
    Dim serieProforma As String

    Dim cont As New Contabilidad

    ''' <summary>
    ''' InitializeComponent must run first so the designer-created controls exist before anything
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form's Dispose run even if disposing the container throws.
        Try
            ' Managed components are released only on an explicit Dispose call and only if the
            ' container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
