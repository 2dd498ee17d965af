''' <summary>
''' Provides cell editors for two kinds of Windows Forms grids, plus controls whose WndProc drops
''' the key-release message &amp;H101, so key-up never reaches the base control. For DataGridView, a
''' date column uses CalendarCell as its template. The cell names CalendarEditingControl as its
''' editor, and that DateTimePicker reports value changes back so the grid marks the cell dirty. For
''' the older DataGrid, three FormattableTextBoxColumn subclasses lay their own key-up-suppressing
''' TextBox over the base TextBox in Edit, set an editing flag on Enter, and write the text to the
''' row on Leave or Commit; whichever runs first clears the flag, so the other does not write again.
''' </summary>
Public Class ComboSinKeyUp
    Inherits ComboBox
    ''' <summary>
    ''' Message number compared against every incoming message in WndProc; only this message is
    ''' dropped.
    ''' </summary>
    Private WM_KEYUP As Integer = &H101
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Returning before MyBase.WndProc discards the message, so the combo's KeyUp event and
        ' default key-up processing never run; every other message passes through unchanged.
        If m.Msg = WM_KEYUP Then Exit Sub
        MyBase.WndProc(m)
    End Sub
End Class

#Region "FECHAS"
Public Class DataGridDatePickerColumna
    Inherits DataGridViewColumn
    Public Sub New()
        ' The CalendarCell passed to the base constructor becomes the column's CellTemplate, which
        ' the grid clones for each row's cell in this column.
        MyBase.New(New CalendarCell())
    End Sub

    Public Overrides Property CellTemplate() As System.Windows.Forms.DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridViewCell)
            ' A null template passes straight through; any other value must pass the type check,
            ' or an InvalidCastException is raised before the base setter runs.
            If value IsNot Nothing AndAlso _
                Not value.[GetType]().IsAssignableFrom(GetType(CalendarCell)) _
                Then Throw New InvalidCastException("Must be a CalendarCell")
            MyBase.CellTemplate = value
        End Set
    End Property
End Class

Public Class CalendarCell
    Inherits DataGridViewTextBoxCell
    Public Sub New()
        ' "d" is the short date standard format, so the cell display follows the current culture's
        ' short date pattern, matching the editor's Short format and ToShortDateString.
        Me.Style.Format = "d"
    End Sub

    Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object,
            dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' By the time this runs, the grid has already created the editing control from EditType,
        ' so the cast holds; CDate throws if the cell value cannot be converted to a Date.
        Dim ctl As CalendarEditingControl = _
            DirectCast(DataGridView.EditingControl, CalendarEditingControl)
        ctl.Value = CDate(Me.Value)
    End Sub

    Public Overrides ReadOnly Property EditType() As System.Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As System.Type
        Get
            ' Declares the cell value as DateTime, so the grid parses and formats it as a date.
            Return GetType(DateTime)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' A new row starts with the current date and time; with format "d", only the date part
            ' is shown.
            Return System.DateTime.Now
        End Get
    End Property
End Class

''' <summary>
''' DateTimePicker hosted by the grid as the in-cell editor; the grid sets its row index, owning
''' grid and changed flag through the interface properties, and reads back the short date text of
''' its value.
''' </summary>
Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl
    Private dataGridViewControl As DataGridView
    Private valueIsChanged As Boolean = False
    Private rowIndexNum As Integer

    Public Sub New()
        ' Short format shows only the date, consistent with the cell's "d" format.
        Format = DateTimePickerFormat.[Short]
    End Sub

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Value.ToShortDateString()
        End Get
        Set(ByVal value As Object)
            ' Only strings are applied, and any other value is ignored, leaving the picker's date
            ' as it was. DateTime.Parse uses the current culture and throws on text it cannot
            ' read.
            If TypeOf value Is [String] Then
                Me.Value = DateTime.Parse(CStr(value))
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        ' context is not consulted; the same short date string is returned for formatting, commit
        ' and error cases.
        Return Value.ToShortDateString()
    End Function

    Public Sub ApplyCellStyleToEditingControl(dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' Copies the font and colors from the cell style onto the drop-down calendar; the picker's
        ' text area colors are not touched.
        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(key As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with Keys.KeyCode strips Shift, Ctrl and Alt, so Shift+Left still counts as
        ' Left. Navigation keys return True so the picker moves between date parts; every other
        ' key, including Tab and Enter, returns False so the grid may handle it.
        ' dataGridViewWantsInputKey is ignored.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Home, Keys.[End], Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' selectAll is ignored; no preparation is done.
    ''' </summary>
    Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' A value change never alters the control's size, so the grid need not reposition it.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            ' The editing panel around the picker uses the picker's own cursor.
            Return MyBase.Cursor
        End Get
    End Property

    Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
        ' Notifica a la grilla que el valor actual del control cambió, así
        ' marca a la celda como desactualizada.
        valueIsChanged = True
        ' Requires the grid to have been assigned through EditingControlDataGridView before any
        ' value change, otherwise this dereference fails.
        Me.EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class
#End Region

#Region "TEXTO"
''' <summary>
''' DataGrid column whose editing happens in a separate TextoSinKeyUp laid over the base TextBox;
''' when Tipo is 5, an empty entry is saved as "0,00".
''' </summary>
Public Class DataGridTexto
    Inherits FormattableTextBoxColumn

    ''' <summary>
    ''' Created once per column and reparented onto the grid on each Edit, so one box serves every
    ''' row.
    ''' </summary>
    Public WithEvents ColumnTexto As TextoSinKeyUp
    ''' <summary>
    ''' Source and row of the last Edit, kept so DejarTexto can write back on focus loss without a
    ''' Commit call.
    ''' </summary>
    Private WithEvents _Origen As CurrencyManager = Nothing
    Private _RenglonNumero As Integer
    ''' <summary>
    ''' Set when the overlay gains focus and cleared by whichever of Commit or DejarTexto saves
    ''' first, so each edit is written once.
    ''' </summary>
    Private _EsEdicion As Boolean = False
    Public Tipo As Integer
    Public Alineacion As Integer

    Public Sub New()
        ' Enter starts an edit, Leave saves and hides, and TextChanged runs FormatoTextBox with
        ' format 5 on every change.
        ColumnTexto = New TextoSinKeyUp
        AddHandler ColumnTexto.Leave, AddressOf DejarTexto
        AddHandler ColumnTexto.Enter, AddressOf TextoComienzaEdicion
        AddHandler ColumnTexto.TextChanged, AddressOf FormatoTexto
    End Sub

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal readOnly1 As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        ' The base call positions and fills its own TextBox first; its location, width and text
        ' are then copied onto the overlay, which keeps its own height.
        MyBase.Edit(source, rowNum, bounds, readOnly1, instantText, cellIsVisible)
        _RenglonNumero = rowNum
        _Origen = source
        ColumnTexto.Parent = TextBox.Parent
        ColumnTexto.Location = TextBox.Location
        ColumnTexto.Size = New Size(TextBox.Size.Width, ColumnTexto.Size.Height)
        ColumnTexto.Text = TextBox.Text
        ColumnTexto.BorderStyle = BorderStyle.None
        ColumnTexto.TextAlign = HorizontalAlignment.Right
        ' Hiding the base TextBox and focusing the overlay triggers the overlay's Enter handler,
        ' which starts the edit; Focus comes after Parent and Visible are set, since a control
        ' needs a visible parent to take focus.
        TextBox.Visible = False
        ColumnTexto.Visible = True
        ColumnTexto.BringToFront()
        ColumnTexto.Focus()
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        'sale del modo edicion
        If _EsEdicion = True Then
            _EsEdicion = False
            ' With Tipo 5, an empty box saves the literal "0,00" instead of an empty string; other
            ' Tipo values save the text as typed.
            If Tipo = 5 And ColumnTexto.Text = "" Then ColumnTexto.Text = "0,00"
            SetColumnValueAtRow(dataSource, rowNum, ColumnTexto.Text)
        End If
        ' Returns True even when nothing was saved, so the grid always accepts leaving the cell.
        Return True
    End Function

    Private Sub TextoComienzaEdicion(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _EsEdicion = True
        ' Tells the grid that this column is being edited, so it calls Commit when the user leaves
        ' the cell.
        Me.ColumnStartedEditing(sender)
    End Sub

    Private Sub DejarTexto(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _EsEdicion = True Then
            If Tipo = 5 And ColumnTexto.Text = "" Then ColumnTexto.Text = "0,00"
            SetColumnValueAtRow(_Origen, _RenglonNumero, ColumnTexto.Text)
            _EsEdicion = False
            ' Repaints the column so the cell shows the stored value once the overlay is hidden.
            Invalidate()
        End If
        ' Hidden even when nothing was saved, so focus moving away always restores the normal cell
        ' display.
        ColumnTexto.Hide()
    End Sub

    Private Sub FormatoTexto(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub
End Class


Public Class TextoSinKeyUp
    Inherits TextBox
    Private WM_KEYUP As Integer = &H101
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_KEYUP Then Exit Sub
        MyBase.WndProc(m)
    End Sub
End Class
#End Region

#Region "TEXTO2 Para que Enter ejecute ACEPTAR botón"
''' <summary>
''' Same overlay scheme as DataGridTexto, but Escape discards the edit and saved text first passes
''' through TextoNumerico; the box keeps its default border.
''' </summary>
Public Class DataGridTexto2
    Inherits FormattableTextBoxColumn

    Public WithEvents ColumnTexto As TextoSinKeyUp2
    Private WithEvents _Origen As CurrencyManager = Nothing
    Private _RenglonNumero As Integer
    Private _EsEdicion As Boolean = False

    Public Sub New()
        ColumnTexto = New TextoSinKeyUp2
        AddHandler ColumnTexto.Leave, AddressOf DejarTexto
        AddHandler ColumnTexto.Enter, AddressOf TextoComienzaEdicion
        AddHandler ColumnTexto.KeyDown, AddressOf Ocultar
        AddHandler ColumnTexto.TextChanged, AddressOf FormatoTexto
    End Sub

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal readOnly1 As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        MyBase.Edit(source, rowNum, bounds, readOnly1, instantText, cellIsVisible)
        _RenglonNumero = rowNum
        _Origen = source
        ColumnTexto.Parent = TextBox.Parent
        ColumnTexto.Location = TextBox.Location
        ColumnTexto.Size = New Size(TextBox.Size.Width, ColumnTexto.Size.Height)
        ColumnTexto.Text = TextBox.Text
        ColumnTexto.TextAlign = HorizontalAlignment.Right
        TextBox.Visible = False
        ColumnTexto.Visible = True
        ColumnTexto.BringToFront()
        ColumnTexto.Focus()
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        'sale del modo edicion
        If _EsEdicion = True Then
            _EsEdicion = False
            ' Text is normalized by TextoNumerico before storing, and the box is updated too, so
            ' it shows exactly what was saved.
            ColumnTexto.Text = TextoNumerico(ColumnTexto.Text, "0", -1, False)
            SetColumnValueAtRow(dataSource, rowNum, ColumnTexto.Text)
        End If
        Return True
    End Function

    Private Sub TextoComienzaEdicion(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _EsEdicion = True
        Me.ColumnStartedEditing(sender)
    End Sub

    Private Sub DejarTexto(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _EsEdicion = True Then
            ColumnTexto.Text = TextoNumerico(ColumnTexto.Text, "0", -1, False)
            SetColumnValueAtRow(_Origen, _RenglonNumero, ColumnTexto.Text)
            _EsEdicion = False
            Invalidate()
        End If
        ColumnTexto.Hide()
    End Sub

    Private Sub FormatoTexto(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 7)
    End Sub

    ''' <summary>
    ''' Clearing _EsEdicion before Hide means a Leave raised by hiding finds no edit in progress and
    ''' writes nothing; a later Commit likewise skips the save.
    ''' </summary>
    Private Sub Ocultar(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Si se presionó la tecla ESC, oculta el textbox sin salvar los cambios
        If e.KeyCode = Keys.Escape Then
            _EsEdicion = False
            ColumnTexto.Hide()
        End If
    End Sub
End Class

''' <summary>
''' Key-up-suppressing TextBox with the same WndProc as TextoSinKeyUp, used by DataGridTexto2.
''' </summary>
Public Class TextoSinKeyUp2
    Inherits TextBox
    Private WM_KEYUP As Integer = &H101
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_KEYUP Then Exit Sub
        MyBase.WndProc(m)
    End Sub
End Class
#End Region

#Region "TEXTO FORMATEADO"
''' <summary>
''' Overlay text column whose TextChanged formatting uses the public Formato code and whose empty
''' entries save as ValorDefecto; Escape discards as in DataGridTexto2, and alignment and border are
''' left as the box has them.
''' </summary>
Public Class DataGridTextoF
    Inherits FormattableTextBoxColumn
    Public WithEvents ColumnTexto As TextoSinKeyUpF
    Public Formato As Integer = 55
    ''' <summary>
    ''' Text stored when the box is left empty; by default it is the empty string, so an empty entry
    ''' stays empty.
    ''' </summary>
    Public ValorDefecto As String = ""
    Private WithEvents _Origen As CurrencyManager = Nothing
    Private _RenglonNumero As Integer
    Private _EsEdicion As Boolean = False

    Public Sub New()
        ColumnTexto = New TextoSinKeyUpF
        AddHandler ColumnTexto.Leave, AddressOf DejarTexto
        AddHandler ColumnTexto.Enter, AddressOf TextoComienzaEdicion
        AddHandler ColumnTexto.KeyDown, AddressOf Ocultar
        AddHandler ColumnTexto.TextChanged, AddressOf FormatoTexto
    End Sub

    Protected Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal readOnly1 As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        MyBase.Edit(source, rowNum, bounds, readOnly1, instantText, cellIsVisible)
        _RenglonNumero = rowNum
        _Origen = source
        ColumnTexto.Parent = TextBox.Parent
        ColumnTexto.Location = TextBox.Location
        ColumnTexto.Size = New Size(TextBox.Size.Width, ColumnTexto.Size.Height)
        ColumnTexto.Text = TextBox.Text
        TextBox.Visible = False
        ColumnTexto.Visible = True
        ColumnTexto.BringToFront()
        ColumnTexto.Focus()
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        'sale del modo edicion
        If _EsEdicion = True Then
            _EsEdicion = False
            ' An empty box is replaced by ValorDefecto, for example "0" if a caller set it so;
            ' non-empty text is saved unchanged.
            ColumnTexto.Text = CStr(IIf(ColumnTexto.Text = "", ValorDefecto, ColumnTexto.Text))
            SetColumnValueAtRow(dataSource, rowNum, ColumnTexto.Text)
        End If
        Return True
    End Function

    Private Sub TextoComienzaEdicion(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _EsEdicion = True
        Me.ColumnStartedEditing(sender)
    End Sub

    Private Sub DejarTexto(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _EsEdicion = True Then
            ColumnTexto.Text = CStr(IIf(ColumnTexto.Text = "", ValorDefecto, ColumnTexto.Text))
            Me.SetColumnValueAtRow(_Origen, _RenglonNumero, ColumnTexto.Text)
            _EsEdicion = False
            Me.Invalidate()
        End If
        ColumnTexto.Hide()
    End Sub

    Private Sub FormatoTexto(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Formato is read on every change, so setting it after construction takes effect on the
        ' next text change.
        FormatoTextBox(sender, Formato)
    End Sub

    Private Sub Ocultar(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Si se presionó la tecla ESC, oculta el textbox sin salvar los cambios
        If e.KeyCode = Keys.Escape Then
            _EsEdicion = False
            ColumnTexto.Hide()
        End If
    End Sub
End Class
#End Region
