''' <summary>
''' Reporte de validación de los predios rurales: los datos de cada predio de un rango de claves
''' en una hoja de Excel, con lo que le falta en la columna de observaciones.
''' </summary>
Public Class Clas_ValidacionRural
    Public DivPoCodigo As String
    Public DivPoNombre As String
    Private dtPredios As DataTable

    ''' <summary>
    ''' Lee los predios rurales entre las dos claves; False si no hay ninguno.
    ''' </summary>
    Public Function ConsultarDatos(ByVal desde As String, ByVal hasta As String) As Boolean
        dtPredios = Clas_RepValidacion.ConsultarValidacion("RURAL", desde, hasta)
        Return dtPredios.Rows.Count > 0
    End Function

    Public Sub CrearReporte(ByVal pgb As ProgressBar, ByVal stb As StatusBar, ByVal frm As Form)
        Clas_RepValidacion.EscribirHoja("RURAL", DivPoNombre, dtPredios, New String() {"Clave Catastral", "Propietario", "RUC/CI", _
            "Área Terreno", "Área Construcción", "Cultivos", "Forestales", "Avalúo Terreno", "Avalúo Edificación", "Avalúo Propiedad"}, pgb, stb, frm)
    End Sub

End Class
