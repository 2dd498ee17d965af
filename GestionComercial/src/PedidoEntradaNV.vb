' Exposes PedidoEntradaNV.rpt as a typed Crystal report class. The base ReportClass locates the
' embedded report definition through ResourceName and FullResourceName, and
' CachedPedidoEntradaNV.CreateReport creates instances and passes them its own Site. The Section
' properties return the report's seven sections by fixed position in ReportDefinition.Sections.
' They stay correct only while the .rpt keeps its sections in the same order.
Option Strict Off
Option Explicit On

Public Class PedidoEntradaNV
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Overrides Property ResourceName() As String
		Get
			' This is the bare file name, and the empty setter below discards any assignment, so
			' the value cannot drift from the embedded file.
			Return "PedidoEntradaNV.rpt"
		End Get
		Set
			'Do nothing
		End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' This is fixed at True for the base class to read, and assignments are ignored.
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
		Get
			' This is the namespace-qualified name and must equal the manifest name under which
			' the .rpt is embedded in the assembly.
			Return "GestionComercial.PedidoEntradaNV.rpt"
		End Get
		Set
			'Do nothing
		End Set
    End Property

    ''' <summary>
    ''' The attributes keep these read-only handles out of designer serialization and the property
    ''' grid. Each getter returns the live Section object at its index.
    ''' </summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(0)
    End Get
End Property

<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(1)
    End Get
End Property

<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
	Get
		' Indexes 2 and 4 form a group header and footer pair, so Section3 at index 3 sits between
		' them. Inserting a section in the .rpt shifts every later index.
		Return Me.ReportDefinition.Sections(2)
	End Get
End Property

<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
	Get
		Return Me.ReportDefinition.Sections(3)
	End Get
End Property

<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
	Get
		Return Me.ReportDefinition.Sections(4)
	End Get
End Property

<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        Return Me.ReportDefinition.Sections(5)
    End Get
End Property

<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.ComponentModel.Browsable(False)> _
Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
        ' Index 6 is the highest used, so the .rpt must hold at least seven sections for every
        ' property to find one.
        Return Me.ReportDefinition.Sections(6)
    End Get
End Property


End Class
