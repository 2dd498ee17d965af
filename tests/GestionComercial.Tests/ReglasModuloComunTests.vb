Imports System.Windows.Forms
Imports GestionComercial

' The rules the common module carries, through the program's own functions.
Public Class ReglasModuloComunTests

    ''' <summary>
    ''' ExtraeCampo gives the default for DBNull, applies the format only to a date (14/12/2026 with
    ''' dd/MM/yyyy), and returns any other value, such as 7, unchanged.
    ''' </summary>
    <Fact>
    Public Sub ExtraeCampo_DaElValorPorDefectoParaDBNullYFormateaFechas()
        Assert.Equal(0, ModuloComun.ExtraeCampo(DBNull.Value, 0, "dd/MM/yy"))
        Assert.Equal("", ModuloComun.ExtraeCampo(DBNull.Value, "", "dd/MM/yy"))
        Assert.Equal("14/12/2026", ModuloComun.ExtraeCampo(New Date(2026, 12, 14), "", "dd/MM/yyyy"))
        Assert.Equal(7, ModuloComun.ExtraeCampo(7, 0, "dd/MM/yy"))
    End Sub

    <Fact>
    Public Sub TextoNumerico_DaElValorPorDefectoParaTextoNoNumerico()
        ' Both a non-numeric text and DBNull fall back to the default, while a number comes back
        ' with its own value.
        Assert.Equal(0, ModuloComun.TextoNumerico("abc", 0))
        Assert.Equal(0, ModuloComun.TextoNumerico(DBNull.Value, 0))
        Assert.Equal(12.5D, CDec(ModuloComun.TextoNumerico(12.5D, 0)))
    End Sub

    <Fact>
    Public Sub RellenaCar_RellenaALaIzquierdaYRellenaCaracterCortaAlAncho()
        ' RellenaCar pads "42" with zeros on the left up to width 5, RellenaCar2 pads on the
        ' right, and RellenaCaracter cuts a longer text down to the width.
        Assert.Equal("00042", ModuloComun.RellenaCar("42", 5, "0"))
        Assert.Equal("AB   ", ModuloComun.RellenaCar2("AB", 5, " "))
        Assert.Equal("ABCDE", ModuloComun.RellenaCaracter("ABCDEFG", 5, " "))
    End Sub

    <Fact>
    Public Sub CalculaDigitoEAN13_DaElDigitoDeControl()
        ' The check digit is computed from the first twelve digits of an EAN-13.
        Assert.Equal("1", ModuloComun.CalculaDigitoEAN13("400638133393"))
        Assert.Equal("3", ModuloComun.CalculaDigitoEAN13("843700000001"))
    End Sub

    <Fact>
    Public Sub ComprobarDocumento_ValidaNIFNIEyCIF()
        ' A NIF's letter is its number mod 23 looked up in the letter table: 12345678 mod 23 is
        ' 14, which gives Z.
        Assert.True(ComprobarDocumento("12345678Z"))
        Assert.False(ComprobarDocumento("12345678A"))
        Assert.True(ComprobarDocumento("X1234567L"))
        Assert.False(ComprobarDocumento("X1234567T"))
        Assert.True(ComprobarDocumento("A58818501"))
        Assert.False(ComprobarDocumento("A58818502"))
        Assert.False(ComprobarDocumento(""))
    End Sub

    ''' <summary>A NIE may begin with Y or Z (read as 1 and 2 for its check letter), as well as X.</summary>
    <Fact>
    Public Sub ComprobarDocumento_AceptaNIEConYyZ()
        ' Y stands for 1, so 11234567 mod 23 is 10, giving X; Z stands for 2, so 21234567 mod 23
        ' is 1, giving R.
        Assert.True(ComprobarDocumento("Y1234567X"))
        Assert.True(ComprobarDocumento("Z1234567R"))
        Assert.False(ComprobarDocumento("Y1234567L"))
    End Sub

    <Fact>
    Public Sub CuentaBancaria_CompruebaLosDigitosDeControlYCalculaElIBAN()
        ' The "45" are the account's two control digits, so 46 must be refused.
        Assert.True(ModuloComun.CalcularCuentaCorrecta("2100", "0418", "45", "0200051332"))
        Assert.False(ModuloComun.CalcularCuentaCorrecta("2100", "0418", "46", "0200051332"))
        Assert.Equal("ES9121000418450200051332", ModuloComun.CalculoIBAN("2100", "0418", "45", "0200051332"))
    End Sub

    <Fact>
    Public Sub OrdenarListView_OrdenaNumerosComoNumerosEInvierteAlRepetirColumna()
        Dim Lista As New ListView
        Dim Elementos = {"10", "9", "100"}.Select(Function(t) New ListViewItem(t)).ToArray()
        Lista.Items.AddRange(Elementos)
        Dim Ordenador As New ListViewColumnSorter
        ' SortColumn is -1 so that column 0 counts as a new column and the first call sorts
        ' ascending.
        Ordenador.SortColumn = -1
        ModuloComun.OrdenarListView(0, Lista, Ordenador)
        Assert.Same(Ordenador, Lista.ListViewItemSorter)
        ' As text "100" would come before "9", so the order 9, 10, 100 shows the values are
        ' compared as numbers.
        Array.Sort(Elementos, Ordenador)
        Assert.Equal({"9", "10", "100"}, Elementos.Select(Function(i) i.Text).ToArray())
        ' A second call on the same column reverses the order.
        ModuloComun.OrdenarListView(0, Lista, Ordenador)
        Array.Sort(Elementos, Ordenador)
        Assert.Equal({"100", "10", "9"}, Elementos.Select(Function(i) i.Text).ToArray())
    End Sub
End Class
