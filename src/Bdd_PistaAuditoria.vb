''' <summary>
''' Produces SQL for the PISTA_AUDITORIA audit table: a positional insert, an update of one named
''' column by PisAu_Id, and a select whose WHERE clause the caller supplies whole. Each method
''' builds a fresh local StringBuilder and only returns the text.
''' </summary>
Public Class Bdd_PistaAuditoria
    Public Function sp_insertar_pista() As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        ' There is no column list, so the nine values must be bound in the table's own column
        ' order.
        sentencia.Append(" insert into PISTA_AUDITORIA values(?,?,?,?,?,?,?,?,?)")
        Return sentencia.ToString()
    End Function
    Public Function sp_actualizar_pista(ByVal nombreCampo As String) As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" update PISTA_AUDITORIA set ")
        ' nombreCampo is placed into the SQL as written, so it must be an exact column name; its
        ' value binds first, then the id.
        sentencia.Append(nombreCampo + " =?")
        sentencia.Append(" where PisAu_Id=?")
        Return sentencia.ToString()
    End Function
    Public Function sp_Buscar_pista(ByVal condicion As String)
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" SELECT PisAu_id, Usu_Codigo, Usu_Nombre,  ")
        sentencia.Append(" PisAu_Fecha, PisAu_Ip, PisAu_Maquina, PisAu_Acciones, PisAu_Desc, PisAu_Desc2 ")
        sentencia.Append(" FROM PISTA_AUDITORIA ")
        sentencia.Append(" where ")
        sentencia.Append(condicion)
        Return sentencia.ToString()
    End Function

End Class
