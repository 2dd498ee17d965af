''' <summary>
''' Exposes the report layout embedded as Albaran.rpt as a typed Crystal Reports object. The three
''' overridden properties give the ReportClass base the resource to load, and their setters discard
''' assigned values, so that location cannot be changed at run time. The section properties index
''' ReportDefinition.Sections from 0 to 7. They rely on the loaded layout having at least eight
''' sections in this order.
''' </summary>
Public Class Albaran
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Short file name of the layout. Changing the .rpt means editing this getter and
    ''' FullResourceName together, since assignment is ignored.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Albaran.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Reports True to the base class whatever is assigned.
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
    ''' Manifest name, root namespace plus file name. It has to match the name the .rpt is embedded
    ''' under, or the base class will not find the layout.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.Albaran.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Property names do not follow section order: Section2 is index 0 and Section1 is index 1, so
    ''' map by index. The attributes hide each property from the property grid and from designer
    ''' serialization.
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
    ''' PageHeaderSection2 comes before PageHeaderSection1, at indexes 2 and 3.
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
    ''' Index 7 is the highest used. Removing sections from the .rpt shifts what these indexes point
    ''' at.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
End Class
