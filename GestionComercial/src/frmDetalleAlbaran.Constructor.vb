Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    ''' <summary>
    ''' Starts True, so recalculation stays blocked from construction while values load.
    ''' </summary>
    Dim BloqueoCalculos As Boolean = True
    Dim Editando As Boolean = False
    Dim Albaran As New clsAlbaranSalida
    Dim SerieDevolucion As String = "D"

    Public dtPedidos As New dsAplicacion.PedidosDataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose components on explicit disposal, and only when the designer created the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
