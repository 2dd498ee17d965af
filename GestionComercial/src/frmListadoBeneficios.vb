' Declares the controls and data fields of a Windows Forms form, builds the form through its
' constructor, and releases its component container on disposal. Field initializers create the
' sales data table and set the integer field to 0 before the constructor body calls
' InitializeComponent. Dispose always hands over to the base Form. It frees the container only
' when called with disposing True.
#Region "Imports"
Imports AxCRDESIGNERCTRLLib
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports TextBoxConFormatoVB.TextBoxFormateado
Imports Advantech.Adam

Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Convert
Imports System.Math
#End Region

#Region "Clases"
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListadoBeneficios
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls' events. Each field
    ''' stays Nothing until something assigns a control to it.
    ''' </summary>
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents cbTipoCoste As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' These twelve generically named columns are declared here but are not referenced anywhere
    ''' else in the shown code.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Grid columns pairing sale and cost values per row: price and amount for each side, then
    ''' profit as an amount and as a percentage.
    ''' </summary>
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBeneficioEur As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBeneficioPorc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pCompras As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumFacturas As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbBenefPorc As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBenef As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalImp As System.Windows.Forms.Label
    Friend WithEvents lbTotalCant As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCompras As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' A check box sits beside a panel holding the representative labels and search button.
    ''' </summary>
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents pRepresentante As System.Windows.Forms.Panel
    Friend WithEvents lbNRepresentante As System.Windows.Forms.Label
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents lbRepresentante As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Both radio buttons share Panel21, so WinForms keeps at most one of them checked at a time.
    ''' </summary>
    Friend WithEvents rbBeneficioPrecio As System.Windows.Forms.RadioButton
    Friend WithEvents rbBeneficioCoste As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' New builds the table during field initialization, so it already exists when
    ''' InitializeComponent runs. WithEvents allows handlers on its events.
    ''' </summary>
    Friend WithEvents dtListadoVentas As New DataSetImp.ListadoVentasDataTable

    ''' <summary>
    ''' Starts at 0 on every new form instance, because field initializers run on each construction.
    ''' </summary>
    Dim tipo As Integer = 0
#End Region
#Region "Eventos"

#End Region
#Region "Propiedades"

#End Region
#Region "Metodos"
    ''' <summary>
    ''' The compiler runs the field initializers above before this body, so the controls are built
    ''' after the data table and tipo already exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base Form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, and managed components
            ' must not be touched. The Nothing check covers a form that never filled components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs on every path so the base Form can release its own resources whether or not the
            ' container was disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region
#Region "Funciones"

#End Region
End Class
#End Region
