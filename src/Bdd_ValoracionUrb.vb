''' <summary>
''' Sentencias de las tablas de valoración urbana: precio base por manzana, factores de frente y
''' fondo, valor del m2 de reposición por rango de índices y depreciación por edad. Las pantallas
''' de parámetros graban estas tablas y la valoración de la ficha las lee.
''' </summary>
Public Class Bdd_ValoracionUrb

    Private sentencia As System.Text.StringBuilder

    ''' <summary>
    ''' Precio del m2 de terreno de cada manzana de la parroquia (?).
    ''' </summary>
    Public Function sp_VBPrecioBase(ByVal parroquia As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select PreBa_Zona, PreBa_Sector, PreBa_Manzana, PreBa_Valor ")
        sentencia.Append(" from PRECIO_BASE ")
        sentencia.Append(" where DivPo_Codigo = ? ")
        sentencia.Append(" order by PreBa_Zona, PreBa_Sector, PreBa_Manzana")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Factor de la relación frente/fondo: vale el de la fila cuyo rango la contiene (mayor que
    ''' Desde y hasta Hasta).
    ''' </summary>
    Public ReadOnly Property sp_FrenteFondo() As String
        Get
            sentencia = New System.Text.StringBuilder(String.Empty)
            sentencia.Append("select FreFo_Desde, FreFo_Hasta, FreFo_Factor ")
            sentencia.Append(" from FRENTE_FONDO order by FreFo_Desde")
            Return sentencia.ToString
        End Get
    End Property

    ''' <summary>
    ''' Valor del m2 de reposición por rango de la suma de índices de un bloque. Un parámetro: el
    ''' tipo, "U" urbano o "R" rural.
    ''' </summary>
    Public Function sp_VBfactoresDrangos(ByVal tipo As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select FacRa_Desde, FacRa_Hasta, FacRa_Valor ")
        sentencia.Append(" from FACTORES_RANGOS ")
        sentencia.Append(" where FacRa_Tipo = ? ")
        sentencia.Append(" order by FacRa_Desde")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Factor de depreciación por edad del bloque (en años, de Desde a Hasta inclusive).
    ''' </summary>
    Public Function sp_Depreciacion() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Dep_EdadDesde, Dep_EdadHasta, Dep_Factor ")
        sentencia.Append(" from DEPRECIACION order by Dep_EdadDesde")
        Return sentencia.ToString
    End Function
End Class
