' Declares part of a Windows Forms form class: its state fields, a constructor that builds the
' controls, and disposal of the designer's component container.
Imports GestionComercial.modCnComercial


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmControlPedidos


  Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnDuplicar As System.Windows.Forms.ToolStripButton

  Dim Ordenacion1 As Integer
  Dim Ordenacion2 As Integer

  Dim Columna1 As Integer
  Dim Columna2 As Integer

  Dim Filtro As String
  Dim Archivado As Boolean
  Dim NPedido As String
  Dim cargado As Boolean
  Dim OrdenDatos As String = ""
  Dim AnalizandoDisponibilidad As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any other code uses the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing explicitly and when it is not Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form itself is always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
