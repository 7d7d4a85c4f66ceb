''' <summary>
''' Conjunto de datos del catastro para los reportes de tesorería (Clas_RepTesoreria).
''' </summary>
Public Class DsCatastro
    Inherits DataSet

    Public Sub New()
        MyBase.New("DsCatastro")
    End Sub

End Class
