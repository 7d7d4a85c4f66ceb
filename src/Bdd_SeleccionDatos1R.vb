''' <summary>
''' Builds the lookup queries for the rural selection screens: homogeneous zones per division, land
''' classes per zone, and soil uses. Each method replaces the shared builder and returns its text.
''' </summary>
Public Class Bdd_SeleccionDatos1R

    Private sentencia As System.Text.StringBuilder
    Public Function sp_Combo_ZonaHomogenea() As String

        ' One placeholder, divPo_codigo; results are sorted by description.
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select ZonHo_Codigo, ZonHo_Descripcion, ZonHo_PrecioBase")
        sentencia.Append(" from ZONA_HOMOGENEA ")
        sentencia.Append(" where divPo_codigo = ?")
        sentencia.Append(" order by ZonHo_Descripcion")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' One placeholder, the zone code, so the class list depends on the chosen zone.
    ''' </summary>
    Public Function sp_Combo_CalidadSuelo() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select ClaTi_Codigo, ClaTi_Descripcion,ZonHo_Codigo")
        sentencia.Append(" from CLASE_TIERRAS ")
        sentencia.Append(" where ZonHo_codigo = ?")
        sentencia.Append(" order by ClaTi_Descripcion")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Takes no parameters and returns every rural soil use, unsorted.
    ''' </summary>
    Public Function sp_Lista_UsoSuelo() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select UsoSuR_Codigo, UsoSuR_Descripcion, UsoSuR_Coeficiente")
        sentencia.Append(" from USO_SUELO_RURAL")
        Return sentencia.ToString
    End Function
End Class
