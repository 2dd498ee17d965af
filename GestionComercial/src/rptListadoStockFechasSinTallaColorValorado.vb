' Gives typed access to a Crystal Reports layout that is loaded from an embedded .rpt resource
' whose names are fixed in code. CachedrptListadoStockFechasSinTallaColorValorado.CreateReport
' builds instances of this class for the report cache and copies its Site onto each one. Section1
' to Section5 expose the layout's sections by zero-based position.
Imports System.ComponentModel

Public Class rptListadoStockFechasSinTallaColorValorado
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Each getter in this class returns a constant and each setter discards its value, so
    ''' assigning these properties never changes which report gets loaded.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptListadoStockFechasSinTallaColorValorado.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' This must equal ResourceName with the "GestionComercial." prefix, matching the embedded
    ''' resource name. A mismatch in either string breaks loading of the layout.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.rptListadoStockFechasSinTallaColorValorado.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The attribute order differs from the other sections but has no effect. Both attributes hide
    ''' this derived view from the designer and its generated code.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 is the fifth section, which assumes the layout keeps at least five sections
            ' in the same order.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
