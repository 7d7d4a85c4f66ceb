''' <summary>
''' Returns SQL for the building-description entries under one parent code. One query feeds a combo
''' and includes the unit; the other feeds a list and includes the coefficient for the property
''' type. Both take the parent code as their single parameter.
''' </summary>
Public Class Bdd_OtrasInversiones

    Function sp_cmbOtrasInver() As String
        'carga datos del combo 
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("select desEd_Codigo, ")
        sentencia.Append("desEd_Descripcion, desEd_Unidad ")
        sentencia.Append(" from DESC_EDIFICACION ")
        sentencia.Append("where desEd_codigoPadre=?")
        Return sentencia.ToString

    End Function

    Function sp_lstCodigos(ByVal tipoPredio As String) As String
        'carga las codificaciones de la lista
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("select desEd_Codigo,desEd_Descripcion, ")
        ' 'U' selects the urban coefficient; any other tipoPredio selects the rural one.
        If tipoPredio = "U" Then
            sentencia.Append(" desEd_CoefUrb,desEd_codigoFicha")
        Else
            sentencia.Append(" desEd_CoefRur,desEd_codigoFicha")
        End If

        sentencia.Append(" from DESC_EDIFICACION ")
        sentencia.Append("where desEd_codigoPadre=?")
        Return sentencia.ToString

    End Function

End Class
