''' <summary>
''' Binds the embedded layout AlbaranSinDtoSinTallaColor.rpt to a typed Crystal Reports class. The
''' overridden resource properties tell the ReportClass base where that layout lives, and they
''' ignore assignments so the location stays constant. Each section property returns
''' ReportDefinition.Sections at a fixed zero-based index, 0 through 7. That works only while the
''' layout contains at least eight sections in the order these indexes expect.
''' </summary>
Public Class AlbaranSinDtoSinTallaColor
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' File name of the layout. Writing to the property does nothing, so this getter and
    ''' FullResourceName are the only places to change it.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "AlbaranSinDtoSinTallaColor.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True for the base class; the assigned value is dropped.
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
    ''' Embedded resource name formed from namespace and file name. If it differs from how the .rpt
    ''' is actually embedded, the base class will not locate the layout.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.AlbaranSinDtoSinTallaColor.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Names do not match order: Section2 maps to index 0 and Section1 to index 1, so rely on the
    ''' index. The attributes hide every section property from the property grid and designer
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
    ''' PageHeaderSection2 is index 2 and PageHeaderSection1 index 3, the reverse of their name
    ''' order.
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
    ''' Highest index read, 7. Changing the section layout of the .rpt shifts this mapping.
    ''' </summary>
    <System.ComponentModel.BrowsableAttribute(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
End Class
