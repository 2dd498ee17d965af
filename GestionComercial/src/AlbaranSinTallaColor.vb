''' <summary>
''' Gives typed Crystal Reports access to the layout embedded as AlbaranSinTallaColor.rpt. The
''' ReportClass base loads the layout from the resource named by the three overridden properties,
''' whose setters ignore new values. After loading, the section properties fetch
''' ReportDefinition.Sections at fixed indexes 0 to 7. They depend on the layout holding at least
''' eight sections arranged as these indexes assume.
''' </summary>
Public Class AlbaranSinTallaColor
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Short name of the embedded layout. Assignments are ignored, so a different file requires
    ''' changing this and FullResourceName together.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "AlbaranSinTallaColor.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns True to the base class; any assigned value is discarded.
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
    ''' Fully qualified resource name, namespace then file name. It must equal the name the .rpt is
    ''' embedded under, or the layout will not be found when loading.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.AlbaranSinTallaColor.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Section2 returns index 0 and Section1 returns index 1, so names are not positions. The
    ''' attributes keep these properties hidden in the property grid and excluded from designer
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
    ''' Index 2 belongs to PageHeaderSection2, which precedes PageHeaderSection1 at 3.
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
    ''' Index 7, the last one read. Inserting or removing sections in the .rpt changes which section
    ''' each index returns.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
End Class
