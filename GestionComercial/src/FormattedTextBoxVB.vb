Option Strict Off
Option Explicit On

Namespace TextBoxConFormatoVB

    ''' <summary>Kind of data FormatoTextBox is asked to accept.</summary>
    Public Enum TipoDato
        Texto = ModuloComun.TipoDecimalesTextBox.Texto
        DatosNumericos = ModuloComun.TipoDecimalesTextBox.DecimalConSigno
    End Enum

    ''' <summary>
    ''' Text box that only takes what its Format allows (see tbFormats): letters with or without
    ''' spaces, whole or decimal numbers with Decimals digits after DecSeparator, percentages,
    ''' amounts, or any character of UserValues.
    ''' </summary>
    Public Class FormattedTextBoxVB
        Inherits TextBox

        Private _formato As tbFormats = tbFormats.SpacedAlphaNumeric
        Private _decimales As Byte = 2
        Private _separador As Char = ","c
        Private _valores As String = Nothing

        Public Property Format() As tbFormats
            Get
                Return _formato
            End Get
            Set(ByVal value As tbFormats)
                _formato = value
            End Set
        End Property

        ''' <summary>Digits allowed after the decimal separator.</summary>
        Public Property Decimals() As Byte
            Get
                Return _decimales
            End Get
            Set(ByVal value As Byte)
                _decimales = value
            End Set
        End Property

        Public Property DecSeparator() As Char
            Get
                Return _separador
            End Get
            Set(ByVal value As Char)
                _separador = value
            End Set
        End Property

        ''' <summary>Characters allowed by the UserDefined format.</summary>
        Public Property UserValues() As String
            Get
                Return _valores
            End Get
            Set(ByVal value As String)
                _valores = value
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not Admite(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>Whether the character may be typed at the caret, given the text around it.</summary>
        Private Function Admite(ByVal c As Char) As Boolean
            Dim Resto As String = Text.Remove(SelectionStart, SelectionLength)
            Select Case _formato
                Case tbFormats.SpacedAlphaNumeric
                    Return True
                Case tbFormats.NoSpacedAlphaNumeric
                    Return Char.IsLetterOrDigit(c)
                Case tbFormats.SpacedAlphabetic
                    Return Char.IsLetter(c) OrElse c = " "c
                Case tbFormats.NoSpacedAlphabetic
                    Return Char.IsLetter(c)
                Case tbFormats.UnsignedNumber
                    Return Char.IsDigit(c)
                Case tbFormats.SignedNumber
                    Return Char.IsDigit(c) OrElse (c = "-"c AndAlso SelectionStart = 0 AndAlso Not Resto.Contains("-"))
                Case tbFormats.HexadecNumber
                    Return Uri.IsHexDigit(c)
                Case tbFormats.OctalNumber
                    Return c >= "0"c AndAlso c <= "7"c
                Case tbFormats.BynaryNumber
                    Return c = "0"c OrElse c = "1"c
                Case tbFormats.UserDefined
                    Return _valores Is Nothing OrElse _valores.IndexOf(c) >= 0
                Case Else
                    ' Decimal formats: digits, one separator, and a sign where the format is signed.
                    Dim ConSigno As Boolean = (_formato = tbFormats.SignedFloatingPointNumber OrElse _formato = tbFormats.SignedFixedPointNumber OrElse _formato = tbFormats.Monetary OrElse _formato = tbFormats.NumericTextBox)
                    If c = "-"c Then Return ConSigno AndAlso SelectionStart = 0 AndAlso Not Resto.Contains("-")
                    If c = _separador Then Return _decimales > 0 AndAlso Not Resto.Contains(_separador)
                    If Not Char.IsDigit(c) Then Return False
                    Dim Pos As Integer = Resto.IndexOf(_separador)
                    If Pos >= 0 AndAlso SelectionStart > Pos Then
                        Return Resto.Length - Pos - 1 < _decimales
                    End If
                    Return True
            End Select
        End Function
    End Class
End Namespace
