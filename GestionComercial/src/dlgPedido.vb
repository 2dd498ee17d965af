' Holds the state of a Windows Forms dialog built around one clsPedidoSalida object, exposes a
' Presupuestos table that other code can fill, and releases designer components when the form is
' disposed.
Imports GestionComercial.My.Resources
Imports System.Drawing.Printing
Imports GestionComercial.clsPedidoSalida
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private BloqueoCalculos As Boolean = True
    Private Editando As Boolean = False

    Private Pedido As New clsPedidoSalida
    Private SerieDevolucion As String = "D"

    ''' <summary>
    ''' Public and created with the form, so callers can fill or read it before showing the dialog
    ''' without a null check.
    ''' </summary>
    Public dtPresupuestos As New dsAplicacion.PresupuestosDataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing when the designer added none; disposing is False during
        ' finalization, when managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
