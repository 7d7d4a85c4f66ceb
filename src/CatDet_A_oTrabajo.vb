''' <summary>
''' Builds its designer-generated components on construction and adds no behaviour of its own.
''' </summary>
Public Class CatDet_AñoTrabajo

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
