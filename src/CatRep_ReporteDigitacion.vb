''' <summary>
''' Handles its own Load event with an empty handler, so loading runs no extra steps here.
''' </summary>
Public Class CatRep_ReporteDigitacion

    Private Sub CatRep_ReporteDigitacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
