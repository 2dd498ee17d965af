Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Controld.DoubleBufferedControls

Partial Public Class dlgInicio
    Inherits System.Windows.Forms.Form

    Private Sub CopiaDeSeguridad2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
