''' <summary>
''' Reporte general de predios (validación de información) y su modo de modificación general.
''' </summary>
Public Class Clas_RepGeneralurbano

    ''' <summary>
    ''' Copia de la tabla con otro nombre, para comparar luego lo cambiado; Nothing si no hay.
    ''' </summary>
    Public Function CopiarDataTable(ByVal nombre As String, ByVal dt As DataTable) As DataTable
        If dt Is Nothing Then Return Nothing
        Dim copia As DataTable = dt.Copy()
        copia.TableName = nombre
        Return copia
    End Function
End Class
