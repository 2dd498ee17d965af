' Hosts a report designer control bound to the Report object set by the caller. When the form
' closes, it can write the edited report to tempImp2.rpt in the temp folder and set DialogResult
' to OK, so the caller can tell a saved report from a dismissed one.
Option Explicit On
Public Class frmDiseñadorInfomes

    ''' <summary>
    ''' Set by the designer's Changed event; it decides whether closing asks to save.
    ''' </summary>
    Dim Modificado As Boolean
    Public guardarSinPreguntar As Boolean = False

    Public Report As CRAXDDRT.Report

    Private Sub frmDiseñadorInfomes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Saves without asking, even when nothing was changed.
        If guardarSinPreguntar Then
            Diseñador.SaveReport(System.IO.Path.GetTempPath & "tempImp2.rpt")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Exit Sub
        End If
        If Modificado Then
            If MsgBox("Se ha modificado el informe. ¿Desea guardar los cambios?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Diseñador.SaveReport(System.IO.Path.GetTempPath & "tempImp2.rpt")
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape goes through the close button, so it takes the same save path in FormClosing.
    ''' </summary>
    Private Sub frmDiseñadorInfomes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.btnCerrar.PerformClick()
        End If

    End Sub

    Private Sub frmDiseñadorInfomes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Diseñador.ReportObject = Report
            Diseñador.Refresh()
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmDiseñadorInfomes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hides the caption-bar buttons on every resize, leaving the close button and Escape as
        ' the form's own ways out.
        Me.ControlBox = False
    End Sub

    Private Sub Diseñador_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Diseñador.Changed
        Modificado = True
    End Sub
End Class
