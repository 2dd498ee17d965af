' Defines seventeen input formats, valued 0 through 16, that a formatted text box can be told to
' accept.
Namespace TextBoxConFormatoVB
    ''' <summary>
    ''' Input formats accepted by a formatted text box.
    ''' </summary>
    Public Enum tbFormats
        ''' <summary>
        ''' Explicit values keep each format's stored integer stable even if members are reordered.
        ''' </summary>
        SpacedAlphaNumeric = 0
        NoSpacedAlphaNumeric = 1
        SpacedAlphabetic = 2
        NoSpacedAlphabetic = 3
        UnsignedNumber = 4
        SignedNumber = 5
        UnsignedFloatingPointNumber = 6
        SignedFloatingPointNumber = 7
        UnsignedFixedPointNumber = 8
        SignedFixedPointNumber = 9
        HexadecNumber = 10
        OctalNumber = 11
        BynaryNumber = 12
        UserDefined = 13
        Porcentaje = 14
        Monetary = 15
        NumericTextBox = 16
    End Enum
End Namespace
