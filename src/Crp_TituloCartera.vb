Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Informe del título de la cartera vencida (Crp_TituloCartera.rpt), que imprimen el cobro y la
''' baja de la cartera.
''' </summary>
Public Class Crp_TituloCartera
    Inherits ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "Crp_TituloCartera.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
