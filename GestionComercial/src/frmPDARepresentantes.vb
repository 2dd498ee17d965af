' Declares part of a Windows Forms form: a few state fields and the controls for two tab pages.
' One page shows a history grid with date and update-type columns beside a from/to date pair. The
' other holds stock-condition options and a family-articles checkbox. Being Partial, these
' declarations merge with any other Partial declaration of this class.
Imports Controld

Partial Public Class frmPDARepresentantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both flags start as False until something sets them.
    ''' </summary>
    Dim Modificado As Boolean
    Dim bloqueado As Boolean

    Dim Codigo As Integer

    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Dim TipoActualizacion As Integer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents tpHistoricoEnvios As System.Windows.Forms.TabPage
    Friend WithEvents TablaHistorico As System.Windows.Forms.DataGridView
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoActualizacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tpSelección As System.Windows.Forms.TabPage
    Friend WithEvents gbPDA As System.Windows.Forms.GroupBox
    Friend WithEvents pStockCondicional As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chMostrarStockCondicional As System.Windows.Forms.CheckBox
    Friend WithEvents cbTipoStock As System.Windows.Forms.ComboBox
    Friend WithEvents txtCantidadStock As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chMostrarArticulosFamilia As System.Windows.Forms.CheckBox
    Private components As System.ComponentModel.IContainer
End Class
