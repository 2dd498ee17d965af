Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Dim BloqueoCalculos As Boolean = True 'Bloquea el Recalculo de Articulos al Inicio por la Inicializacion de algunos Componentes, ya que se ejecutan Eventos que recalculan pero como no hay nada cargado producen errores
    Dim Editando As Boolean = False 'Indica si estamos editando un Presupuesto Existente
    Dim Presupuesto As New clsPresupuesto 'Creamos el Objeto que almacenara la Cabecera del Presupuesto

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, never during finalization;
        ' components may still be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
