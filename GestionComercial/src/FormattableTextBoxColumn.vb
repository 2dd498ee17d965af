Option Strict Off
Option Explicit On

''' <summary>
''' Data carried by SetCellFormat: the cell being painted (Row, Column, its value) and the
''' brushes and font the handler may change before it is drawn.
''' </summary>
Public Class DataGridFormatCellEventArgs
    Inherits EventArgs

    Public Row As Integer
    Public Column As Integer
    Public CurrentCellValue As Object
    Public BackBrush As Brush
    Public ForeBrush As Brush
    Public TextFont As Font
    ''' <summary>When True (the default) the column draws the cell itself with the brushes above.</summary>
    Public UseBaseClassDrawing As Boolean = True

    Public Sub New(ByVal Row As Integer, ByVal Column As Integer, ByVal CurrentCellValue As Object)
        Me.Row = Row
        Me.Column = Column
        Me.CurrentCellValue = CurrentCellValue
    End Sub
End Class

''' <summary>
''' Text column of a DataGrid that asks its owner, through SetCellFormat, how to paint each cell
''' (background, text colour, font) before drawing it.
''' </summary>
Public Class FormattableTextBoxColumn
    Inherits DataGridTextBoxColumn

    Public Event SetCellFormat As FormatCellEventHandler

    Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        Dim Columna As Integer = -1
        If Not DataGridTableStyle Is Nothing Then Columna = DataGridTableStyle.GridColumnStyles.IndexOf(Me)
        Dim e As New DataGridFormatCellEventArgs(rowNum, Columna, GetColumnValueAtRow(source, rowNum))
        e.BackBrush = backBrush
        e.ForeBrush = foreBrush
        RaiseEvent SetCellFormat(Me, e)
        If Not e.UseBaseClassDrawing Then Exit Sub
        If e.TextFont Is Nothing Then
            MyBase.Paint(g, bounds, source, rowNum, e.BackBrush, e.ForeBrush, alignToRight)
        Else
            g.FillRectangle(e.BackBrush, bounds)
            Dim Texto As String = CStr(ExtraeCampo(e.CurrentCellValue, NullText))
            g.DrawString(Texto, e.TextFont, e.ForeBrush, New RectangleF(bounds.X, bounds.Y + 2, bounds.Width, bounds.Height - 2))
        End If
    End Sub
End Class
