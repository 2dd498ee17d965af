' Builds the form's controls on construction and frees its component container on disposal, and
' holds three fields: a flag that starts True, a column sorter and a table.
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    Dim Bloquear As Boolean = True
    Dim OrdenarFilas As New ListViewColumnSorter
    Dim dtVencimientos As New DataTable

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
