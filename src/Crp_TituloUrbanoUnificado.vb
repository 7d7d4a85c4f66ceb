' Typed wrapper around the embedded Crp_TituloUrbanoUnificado.rpt report, built the same way as
' the rural one but with 13 parameters instead of 21. ResourceName names the report resource for
' the ReportClass base. The section properties return the five sections by position, and the
' Parameter_ properties return parameter fields by position, reading the definition afresh on each
' call. These positions must match the order inside the .rpt file.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class Crp_TituloUrbanoUnificado
    Inherits ReportClass

    ''' <summary>
    ''' No setup here; the base ReportClass constructor runs implicitly.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' This must match the embedded .rpt name for the base class to find the report; assignments
    ''' are ignored.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Crp_TituloUrbanoUnificado.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Report Sections"

    ''' <summary>
    ''' Like every accessor in this class, this one is hidden from the property grid and from
    ''' designer serialization.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Section
        Get
            ' Sections are taken by index 0 to 4 in report order, so Section1 is the first
            ' section. Reordering sections in the .rpt changes what each property returns.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region

#Region "ParameterFields"

    ''' <summary>
    ''' Parameter indexes run from 0 to 12 in the report's parameter order.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_Municipio() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_CalleNombre() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_Numero() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_SNE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_TipoImpuesto() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_Anulado() As IParameterField
        Get
            ' Param_Anulado sits at index 5 here, right after Param_TipoImpuesto, whereas the
            ' rural report keeps it at 16. Code that fills both reports should use these
            ' properties, not shared numeric indexes.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ConstObsoleta() As IParameterField
        Get
            ' Indexes 6 and 7 hold parameters the rural report does not have, which pushes
            ' Param_OtrasInversiones to index 8.
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_RecSNE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_OtrasInversiones() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_Impuesto() As IParameterField
        Get
            ' Param_Impuesto at index 9 has no counterpart among the rural report's parameters.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_Imprimir() As IParameterField
        Get
            ' Param_Imprimir is index 10 here but 15 in the rural report.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_param_valor1() As IParameterField
        Get
            ' Both valor parameters end the list at 11 and 12. This report has no valor1Val or
            ' valor2Val parameters, so code that sets those must target the rural report.
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_param_valor2() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

#End Region

End Class
