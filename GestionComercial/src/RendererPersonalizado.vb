Option Strict Off
Option Explicit On

''' <summary>
''' Colours of the main window's menu strip (frmPrincipal.Botones): the light blue of its tab
''' pages, with a darker blue for the selected and pressed buttons.
''' </summary>
Public Class RendererPersonalizado
    Inherits ProfessionalColorTable

    ''' <summary>
    ''' The strip background runs from AliceBlue to LightSteelBlue. Begin and middle are equal, so
    ''' the colour only starts to change past the middle.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.AliceBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.AliceBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.LightSteelBlue
        End Get
    End Property
    ''' <summary>
    ''' A hovered button fades from LightSkyBlue to SkyBlue, with begin and middle equal as above.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            Return Color.LightSkyBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            Return Color.LightSkyBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            Return Color.SkyBlue
        End Get
    End Property
    ''' <summary>
    ''' A pressed button starts darker, in SteelBlue, and ends in LightSteelBlue, the same colour as
    ''' the end of the strip background.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.SteelBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.SteelBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            Return Color.LightSteelBlue
        End Get
    End Property
    ''' <summary>
    ''' Checked buttons use the same colours as hovered ones, so the two states look alike.
    ''' ButtonCheckedGradientMiddle is not overridden and keeps the base class colour.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
        Get
            Return Color.LightSkyBlue
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
        Get
            Return Color.SkyBlue
        End Get
    End Property
End Class
