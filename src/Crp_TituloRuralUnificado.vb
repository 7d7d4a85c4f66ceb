' Typed wrapper around the embedded Crp_TituloRuralUnificado.rpt report. ResourceName tells the
' ReportClass base which report file to load. Every other property is a thin accessor that looks
' up a section or a parameter field by a fixed position in the loaded definition. Callers reach
' the report's 21 parameters through the Parameter_ properties. Each getter reads the collection
' again on every call and keeps no state of its own, so the indexes must stay in step with the
' order of sections and parameters inside the .rpt file.
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class Crp_TituloRuralUnificado
    Inherits ReportClass

    ''' <summary>
    ''' Sets nothing up. VB still runs the base ReportClass constructor implicitly, and the report
    ''' definition comes from ResourceName.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The base class finds the embedded report by this name, so the name must match the .rpt
    ''' resource compiled into the assembly. The setter ignores assignments, so the name cannot be
    ''' redirected at runtime.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Crp_TituloRuralUnificado.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region "Report Sections"

    ''' <summary>
    ''' Browsable(False) hides the accessor from the property grid, and Hidden stops the designer
    ''' from writing it into generated code. The same pair is applied to every accessor in this
    ''' class.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As Section
        Get
            ' Positions 0 to 4 map to the five sections in the order they appear in the report.
            ' Adding or reordering sections in the .rpt shifts which section each property
            ' returns.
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
            ' Index 4 is the fifth section and the last one this class exposes.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

#End Region

#Region "ParameterFields"

    ''' <summary>
    ''' Parameter accessors run from index 0 here to 20 in Parameter_param_valor2Val, one per
    ''' parameter in the report's own order. The property name is only a label: renaming a parameter
    ''' in the .rpt does not update it, and inserting one shifts every index after it.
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
    Public ReadOnly Property Parameter_Param_OtrasInversiones() As IParameterField
        Get
            ' The ordering differs from the urban report. Here Param_OtrasInversiones is index 5
            ' and Param_Anulado is index 16, whereas Crp_TituloUrbanoUnificado puts them at 8 and
            ' 5, so code that fills both reports must go through these named properties rather
            ' than raw indexes.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValDescuento() As IParameterField
        Get
            ' Indexes 6 to 9 hold the consecutive Val parameters ending with Param_ValTotal. For
            ' example, Parameter_Param_ValTotal reads ParameterFields(9), the tenth parameter
            ' defined in the report.
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValRecargo() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValCobrado() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValTotal() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_IPR() As IParameterField
        Get
            ' Param_IPR at index 10 splits the Val group; the Val parameters continue from index
            ' 11.
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValEmitido() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(11)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValSAdm() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(12)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValBomb() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(13)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_ValInt() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(14)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_Imprimir() As IParameterField
        Get
            ' Param_Imprimir is index 15 here but 10 in the urban report.
            Return Me.DataDefinition.ParameterFields(15)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Param_Anulado() As IParameterField
        Get
            ' Param_Anulado comes near the end of this list, at 16, but sixth in the urban report.
            Return Me.DataDefinition.ParameterFields(16)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_param_valor1() As IParameterField
        Get
            ' The four valor parameters close the list at indexes 17 to 20. Both valor1 and valor2
            ' come before their Val counterparts, so valor1Val is 19, not 18.
            Return Me.DataDefinition.ParameterFields(17)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_param_valor2() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(18)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_param_valor1Val() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(19)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_param_valor2Val() As IParameterField
        Get
            ' Index 20 is the last one, giving 21 parameters in total. A parameter added to the
            ' .rpt after it has no accessor until one is written here.
            Return Me.DataDefinition.ParameterFields(20)
        End Get
    End Property

#End Region

End Class
