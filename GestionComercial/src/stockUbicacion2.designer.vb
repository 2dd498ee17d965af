Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Public Class stockUbicacion2
    Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(false)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(false)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(false)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(false)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(false)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden), Browsable(false)> _
    Public ReadOnly Property Section10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    '''<summary>
    '''Gets or sets a value indicating whether the report source is new generator.  
    '''</summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Gets or sets the report's resource name.  
    '''</summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "stockUbicacion2.rpt"
        End Get
        Set
        End Set
    End Property

    '''<summary>
    '''Gets or sets the report's full resource name.  
    '''</summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "GestionComercial.stockUbicacion2.rpt"
        End Get
        Set
        End Set
    End Property

End Class
