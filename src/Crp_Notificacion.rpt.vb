Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Informe de Crystal: Notificación del avalúo a cada propietario.
''' </summary>
Public Class Crp_Notificacion
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Sub New()
		MyBase.New
	End Sub

	Public Overrides Property ResourceName() As String
		Get
			Return "Crp_Notificacion.rpt"
		End Get
		Set
			' Do nothing
		End Set
	End Property

End Class
