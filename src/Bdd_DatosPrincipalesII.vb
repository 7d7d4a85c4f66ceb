''' <summary>
''' Builds the transfer-of-domain list query. With ficha given, it adds TraDo_Tipo to the columns
''' and binds only estado; with ficha empty, it binds estado and then tipo.
''' </summary>
Public Class Bdd_DatosPrincipalesII
    Public Function sp_Lista_TrasDominio(Optional ByVal ficha As String = "") As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append("select TraDo_Codigo, TraDo_Descripcion,TraDo_CodigoFicha")
        If ficha <> "" Then sentencia.Append(",TraDo_Tipo")
        sentencia.Append(" from TRAS_DOMINIO ")
        sentencia.Append("where TraDo_Estado =?")
        If ficha = "" Then sentencia.Append(" and TraDo_Tipo=?")
        Return sentencia.ToString
    End Function
End Class
