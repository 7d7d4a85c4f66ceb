''' <summary>
''' Builds SQL text for reading and updating rows of PARAMETROS_GENERALES. Each method only returns
''' a string and runs nothing, so callers execute it and bind any ? placeholders in order. Both
''' queries read the children of parent code '02', sorted by CoeDeE_Codigo. The extended query adds
''' the code and state columns, so the caller has the key needed for the update statements. The
''' shared sentencia field is replaced on every call, so the result is the returned string, not the
''' field.
''' </summary>
Public Class Bdd_ParametrosGeneralesDeterminacion
    Dim sentencia As Text.StringBuilder

    Public Function sp_ConsultaParametros() As String
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" select CoeDeE_Descripcion,CoeDeE_Valor ")
        sentencia.Append(" from PARAMETROS_GENERALES ")
        sentencia.Append(" where ")
        sentencia.Append(" CoeDeE_CodigoPadre = '02' ")
        sentencia.Append(" order by  CoeDeE_Codigo")
        Return sentencia.ToString

    End Function
    Public Function sp_ActualizaParametros() As String
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update PARAMETROS_GENERALES ")
        ' Placeholders bind by position: the new value comes first, then the CoeDeE_Codigo key of
        ' the row to change.
        sentencia.Append(" Set CoeDeE_Valor = ?")
        sentencia.Append(" where ")
        sentencia.Append(" CoeDeE_Codigo = ? ")
        Return sentencia.ToString
    End Function

    Public Function sp_ActualizaParametrosDescripcion() As String
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update PARAMETROS_GENERALES ")
        sentencia.Append(" Set CoeDeE_Descripcion = ?")
        sentencia.Append(" where ")
        sentencia.Append(" CoeDeE_Codigo = ? ")
        Return sentencia.ToString
    End Function

    'Extended Properties

    Public Function sp_ConsultaParametrosExtend() As String
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" select CoeDeE_Descripcion,CoeDeE_Valor,CoeDeE_Codigo, CoeDeE_Estado ")
        sentencia.Append(" from PARAMETROS_GENERALES ")
        sentencia.Append(" where ")
        sentencia.Append(" CoeDeE_CodigoPadre = '02' ")
        sentencia.Append(" order by  CoeDeE_Codigo")
        Return sentencia.ToString

    End Function


End Class
