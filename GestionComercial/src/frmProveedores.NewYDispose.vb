Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Private dtCompras As DataTable = New DataTable
    Private dtArticulos As DataTable = New DataTable

    Private OrdenarFilasFacturas As ListViewColumnSorter = New ListViewColumnSorter

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, and only if the designer created the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form releases its own resources in every case.
        MyBase.Dispose(disposing)
    End Sub

End Class
