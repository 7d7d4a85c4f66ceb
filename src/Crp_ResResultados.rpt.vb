Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Informe de Crystal: Cuadro resumen de resultados de la emisión (ds_ResumenResultados).
''' </summary>
Public Class Crp_ResResultados
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Sub New()
		MyBase.New
	End Sub

	Public Overrides Property ResourceName() As String
		Get
			Return "Crp_ResResultados.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

End Class
