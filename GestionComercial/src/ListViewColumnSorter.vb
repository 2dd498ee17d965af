Option Strict Off
Option Explicit On

''' <summary>
''' Sorts the items of a ListView by one column (ModuloComun.OrdenarListView chooses the column
''' and flips the order). Numbers compare as numbers, dates as dates, any other text without
''' regard to case.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Private _columna As Integer = 0
    Private _orden As SortOrder = SortOrder.None

    ''' <summary>Index of the column the items are sorted by.</summary>
    Public Property SortColumn() As Integer
        Get
            Return _columna
        End Get
        Set(ByVal value As Integer)
            _columna = value
        End Set
    End Property

    ''' <summary>Ascending, descending, or None (items keep their order).</summary>
    Public Property Order() As SortOrder
        Get
            Return _orden
        End Get
        Set(ByVal value As SortOrder)
            _orden = value
        End Set
    End Property

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        If _orden = SortOrder.None Then Return 0
        Dim Resultado As Integer = CompararTextos(TextoColumna(x, _columna), TextoColumna(y, _columna))
        Return IIf(_orden = SortOrder.Descending, -Resultado, Resultado)
    End Function

    Friend Shared Function TextoColumna(ByVal Item As Object, ByVal Columna As Integer) As String
        Dim Elemento As ListViewItem = CType(Item, ListViewItem)
        If Columna < Elemento.SubItems.Count Then Return Elemento.SubItems(Columna).Text
        Return ""
    End Function

    ''' <summary>Compares two cell texts as numbers, as dates or as text, in that order of preference.</summary>
    Friend Shared Function CompararTextos(ByVal a As String, ByVal b As String) As Integer
        If IsNumeric(a) AndAlso IsNumeric(b) Then Return Decimal.Compare(CDec(a), CDec(b))
        If IsDate(a) AndAlso IsDate(b) AndAlso Not IsNumeric(a) AndAlso Not IsNumeric(b) Then Return Date.Compare(CDate(a), CDate(b))
        Return String.Compare(a, b, StringComparison.CurrentCultureIgnoreCase)
    End Function
End Class

''' <summary>
''' Sorts the items of a ListView by one column: Orden 0 ascending, 1 descending.
''' </summary>
Public Class ListViewItemComparer
    Implements IComparer

    Private Columna As Integer
    Private Orden As Integer

    Public Sub New()
        Columna = 0
        Orden = 0
    End Sub

    Public Sub New(ByVal Columna As Integer, Optional ByVal Orden As Integer = 0)
        Me.Columna = Columna
        Me.Orden = Orden
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim Resultado As Integer = ListViewColumnSorter.CompararTextos(ListViewColumnSorter.TextoColumna(x, Columna), ListViewColumnSorter.TextoColumna(y, Columna))
        Return IIf(Orden = 1, -Resultado, Resultado)
    End Function
End Class
