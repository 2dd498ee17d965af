''' <summary>
''' Exposes the report layout embedded as AlbaranSinDto.rpt as a typed Crystal Reports object for
''' callers to load and fill. The ReportClass base finds the layout through the three overridden
''' properties, which ignore any value written to them. The eight section properties read
''' ReportDefinition.Sections by fixed position 0 to 7. They assume the layout keeps at least that
''' many sections in the same order.
''' </summary>
Public Class AlbaranSinDto
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Bare file name of the embedded layout. It is kept consistent with FullResourceName, and
    ''' assignment has no effect.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "AlbaranSinDto.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True for the base class; the setter discards the value.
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
    ''' Resource name the layout is embedded under, namespace followed by file name. Renaming or
    ''' moving the .rpt requires updating this string, or loading will not find it.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.AlbaranSinDto.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Names and positions disagree: Section2 reads index 0 and Section1 reads index 1. The
    ''' attributes keep each property out of the property grid and out of designer serialization.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    ''' <summary>
    ''' PageHeaderSection2 sits at index 2, ahead of PageHeaderSection1 at 3.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    ''' <summary>
    ''' Last position read, 7. Adding or deleting sections earlier in the layout changes which
    ''' section this returns.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
End Class
