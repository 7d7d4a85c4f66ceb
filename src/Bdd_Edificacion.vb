''' <summary>
''' Builds parameterised SQL text that lists active building-description rows under a given parent
''' code, ordered by their form code. The property type chooses between the urban and rural
''' coefficient columns. Callers bind the ? placeholders by position when they run the returned
''' string.
''' </summary>
Public Class Bdd_Edificacion

    Private sentencia As System.Text.StringBuilder

    Function sp_TiposEdificacion(ByVal tipoPredio As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select DesEd_Codigo, Right(DesEd_Codigo,2), DesEd_Descripcion, ")
        ' Any value other than "U", including Nothing, selects the rural coefficient column.
        If tipoPredio = "U" Then
            sentencia.Append(" DesEd_coefUrb, DesEd_CodigoPadre ")
        Else
            sentencia.Append(" DesEd_coefRur, DesEd_CodigoPadre ")
        End If
        sentencia.Append(" from  DESC_EDIFICACION ")
        sentencia.Append(" where DesEd_CodigoPadre = ?")
        sentencia.Append(" and DesEd_Estado = 'A'")
        sentencia.Append(" order by DesEd_CodigoFicha")

        Return sentencia.ToString
    End Function

    Function sp_TiposEdificacionColumn(ByVal tipoPredio As String) As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select DesEd_Codigo, Right(DesEd_Codigo,2), DesEd_Descripcion,")
        If tipoPredio = "U" Then
            sentencia.Append(" DesEd_coefurb, DesEd_CodigoPadre ")
        Else
            sentencia.Append(" DesEd_coefrur, DesEd_CodigoPadre ")
        End If
        sentencia.Append(" from  DESC_EDIFICACION")
        sentencia.Append(" where DesEd_CodigoPadre = ?")
        ' This second positional parameter, bound after the parent code, adds a filter by unit.
        sentencia.Append(" and DesEd_Unidad = ?")
        sentencia.Append(" and DesEd_Estado = 'A'")
        sentencia.Append(" order by DesEd_CodigoFicha")

        Return sentencia.ToString
    End Function
End Class
