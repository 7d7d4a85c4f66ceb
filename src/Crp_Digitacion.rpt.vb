Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Informe de Crystal: Resumen de predios ingresados por parroquia, zona y sector.
''' </summary>
Public Class Crp_Digitacion
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Sub New()
		MyBase.New
	End Sub

	Public Overrides Property ResourceName() As String
		Get
			Return "Crp_Digitacion.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

End Class
