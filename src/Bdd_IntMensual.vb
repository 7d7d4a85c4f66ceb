''' <summary>
''' Builds the SQL text for maintaining two monthly rate tables, Interes_Mora and
''' Interes_Financiamiento, each keyed by year and month with one value column. Every method only
''' returns a string, and the caller runs it and binds values to the ? placeholders. The
''' placeholders are positional, so parameters must be added in the order they appear in the text.
''' Each table gets a list, check, insert, update and delete statement built the same way.
''' </summary>
Public Class Bdd_IntMensual

    Function sp_cargar_mora() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        ' Takes one parameter, the month, so it lists that month across all years, ordered by
        ' year. The value column comes back aliased Pocentaje, while the financing list uses
        ' Porcentaje, so code that reads columns by name must use each spelling.
        sentencia.Append("select IntMo_Año as Año,IntMo_Mes as Mes,IntMo_Valor as Pocentaje " & " from Interes_Mora ")
        sentencia.Append(" where IntMo_Mes = ? ")
        sentencia.Append(" order by IntMo_año, intmo_mes ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Has no placeholder and returns every financing row, ordered by year only, so rows within a
    ''' year have no guaranteed month order.
    ''' </summary>
    Function sp_cargar_finan() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("select IntFi_Año as Año,IntFi_Mes as Mes,IntFi_Valor as Porcentaje" & " from Interes_financiamiento ")
        sentencia.Append(" order by IntFi_año ")
        Return sentencia.ToString
    End Function

    Function sp_nuevo_interes_mora() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("insert into Interes_Mora(IntMo_Año,IntMo_Mes, IntMo_Valor) ")
        sentencia.Append(" values(?,?,?) ")
        Return sentencia.ToString
    End Function

    Function sp_nuevo_interes_finan() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("insert into Interes_Financiamiento(IntFi_Año,IntFi_Mes, IntFi_Valor) ")
        sentencia.Append(" values(?,?,?) ")
        Return sentencia.ToString
    End Function

    Function sp_act_interes_fin() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        ' Parameter order differs from the insert: the value comes first, then the year, then the
        ' month.
        sentencia.Append("update Interes_Financiamiento set IntFi_Valor=? ")
        sentencia.Append("where intFi_año=? and IntFi_mes=? ")
        Return sentencia.ToString
    End Function

    Function sp_act_interes_Mora() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("update Interes_Mora set IntMo_Valor=? ")
        sentencia.Append("where intMo_año=? and  IntMo_mes=? ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Returns the row for one year and month; an empty result means that pair is not stored yet.
    ''' </summary>
    Function sp_comprobar_interes_Mora() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("select * from Interes_Mora ")
        sentencia.Append(" where IntMo_Año=? and IntMo_Mes=? ")
        Return sentencia.ToString
    End Function

    Function sp_comprobar_interes_Finan() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("select * from Interes_Financiamiento ")
        sentencia.Append(" where IntFi_Año=? and IntFi_mes=? ")
        Return sentencia.ToString
    End Function

    Function sp_eliminar_interes_mora() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("delete from Interes_Mora ")
        sentencia.Append(" where IntMo_Año=? and IntMo_Mes=? ")
        Return sentencia.ToString
    End Function

    Function sp_eliminar_interes_finan() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("delete from Interes_Financiamiento ")
        sentencia.Append(" where IntFi_Año=? and IntFi_Mes=? ")
        Return sentencia.ToString
    End Function

End Class
