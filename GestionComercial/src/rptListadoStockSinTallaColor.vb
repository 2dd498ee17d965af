' Exposes a Crystal Reports layout as a typed class backed by an embedded .rpt resource with
' hard-coded names. CachedrptListadoStockSinTallaColor.CreateReport constructs this class for the
' report cache and gives it its own Site. Five read-only properties return the layout's sections
' by position.
Imports System.ComponentModel

Public Class rptListadoStockSinTallaColor
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptListadoStockSinTallaColor.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Like the resource names, this getter returns a constant and the setter drops whatever is
    ''' assigned.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' "GestionComercial." plus ResourceName must match the name of the embedded .rpt. Renaming the
    ''' resource without updating this string and ResourceName leaves the layout unfound.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.rptListadoStockSinTallaColor.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the property grid and out of designer-generated code, since the value is read
    ''' live from ReportDefinition each time.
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

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The fifth and last property uses index 4, which assumes the layout has at least five
            ' sections in this order.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
