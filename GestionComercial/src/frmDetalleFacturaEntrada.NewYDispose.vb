' Sets up the form: the constructor builds its designer controls, disposal frees the component
' list, and fields hold two datasets plus four Boolean flags.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim DatosFactura As New DataSet
    Dim Vencim As New DataSet1

    Dim Bloqueo As Boolean = True
    Dim Bloqueo2 As Boolean = True

    Public cargandoFac As Boolean = False
    Public modificando As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form release its own resources even if disposing the
            ' component list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
