' Edits a grid cell by showing a combo box over it. The combo box starts on the item that matches
' the cell text. This class adds no items, so the list is whatever is loaded into the public
' ColumnComboBox. _EsEdicion is set only when the user commits a selection, and then Commit or
' leaving the combo box writes its text to the row once.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class DataGridCombo
    Inherits FormattableTextBoxColumn

    Public WithEvents ColumnComboBox As ComboSinKeyUp
    Private WithEvents _Origen As CurrencyManager = Nothing
    Private _RenglonNumero As Integer
    Private _EsEdicion As Boolean = False

    Public Sub New()
        MyBase.New()
        ColumnComboBox = New ComboSinKeyUp
        AddHandler ColumnComboBox.Leave, New EventHandler(AddressOf DejarComboBox)
        ' Editing starts only on a committed selection, so moving through the cell without
        ' choosing an item writes nothing.
        AddHandler ColumnComboBox.SelectionChangeCommitted, New EventHandler(AddressOf ComboComienzaEdicion)
    End Sub

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal readOnly1 As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        MyBase.Edit(source, rowNum, bounds, readOnly1, instantText, cellIsVisible)
        _RenglonNumero = rowNum
        _Origen = source
        ColumnComboBox.Parent = TextBox.Parent
        ColumnComboBox.Location = TextBox.Location
        ColumnComboBox.Size = New Size(TextBox.Size.Width, ColumnComboBox.Size.Height)
        ' FindStringExact returns -1 when no item matches the cell text exactly, which leaves
        ' nothing selected.
        ColumnComboBox.SelectedIndex = ColumnComboBox.FindStringExact(TextBox.Text)
        TextBox.Visible = False
        ColumnComboBox.Visible = True
        ColumnComboBox.BringToFront()
        ColumnComboBox.Focus()
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        If _EsEdicion Then
            _EsEdicion = False
            SetColumnValueAtRow(dataSource, rowNum, ColumnComboBox.Text)
        End If
        Return True
    End Function

    Private Sub ComboComienzaEdicion(ByVal sender As Object, ByVal e As EventArgs)
        _EsEdicion = True
        ColumnStartedEditing(DirectCast(sender, Control))
    End Sub

    Private Sub DejarComboBox(ByVal sender As Object, ByVal e As EventArgs)
        If _EsEdicion Then
            SetColumnValueAtRow(_Origen, _RenglonNumero, ColumnComboBox.Text)
            _EsEdicion = False
            Me.Invalidate()
        End If
        ColumnComboBox.Hide()
    End Sub
End Class
