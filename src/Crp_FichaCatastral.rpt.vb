Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Informe de Crystal: Fichas catastrales (DsFichaCatastral).
''' </summary>
Public Class Crp_FichaCatastral
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Sub New()
		MyBase.New
	End Sub

	Public Overrides Property ResourceName() As String
		Get
			Return "Crp_FichaCatastral.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

End Class
