' Binds the embedded rptPrescription.rpt Crystal Reports layout to a typed report class. The
' resource properties name the embedded file the report engine loads, and their setters ignore any
' value. The section and parameter properties give named access by position into the loaded
' definition. They read correctly only while the layout keeps five sections and nine parameter
' fields in this order. All of them are hidden from the property grid and from designer
' serialization.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
''' <summary>
''' CachedrptPrescription.CreateReport creates it and hands it that component's Site.
''' </summary>
Public Class rptPrescription
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The bare file name of the layout; FullResourceName adds the prefix in front of it.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "rptPrescription.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; like the other overrides here, the setter keeps nothing.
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
    ''' Name under which the layout is stored in the assembly. The Patient_Manager prefix and the
    ''' file name must both match the embedded resource's name.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Patient_Manager.rptPrescription.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region " Report Sections "

    ''' <summary>
    ''' Section1 to Section5 map one-to-one onto Sections(0) to Sections(4), so the name says
    ''' nothing about what a section holds in the layout.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Section
        Get
            ' Section5 assumes a fifth section exists; a layout with fewer would fail only when
            ' this getter runs.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
#End Region

#Region " Report Parameters "

    ''' <summary>
    ''' Parameter accessors index ParameterFields 0 to 8. The property name is only a label, so a
    ''' parameter moved in the layout would be reached through the wrong property.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_pdname() As IParameterField
        Get
            ' Slot 0 comes ahead of the txt parameters in the layout's order.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtName() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtAgeRelSex() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtComplaints() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtMeasurements() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtPrescription() As IParameterField
        Get
            ' Slot 5, read by position like the rest; setting a value here changes the sixth
            ' parameter field whatever its name in the layout.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtSigns() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtDisease() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_txtDiagnosis() As IParameterField
        Get
            ' Slot 8 is the last, so the layout must keep at least nine parameter fields for every
            ' accessor to work.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

#End Region

End Class
