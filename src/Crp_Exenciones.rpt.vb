Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Informe de Crystal: Predios con una exención, afectación o recargo.
''' </summary>
Public Class Crp_Exenciones
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Sub New()
		MyBase.New
	End Sub

	Public Overrides Property ResourceName() As String
		Get
			Return "Crp_Exenciones.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

End Class
