Public Class BDD_Usuario
    ' Devuelve la sentencia que busca al usuario por su nombre de ingreso y su clave.
    ' Los valores se pasan como parámetros (?) en el mismo orden: usuario, clave.
    Public Function sp_ingresar_usu(ByVal usuario As String, ByVal clave As String) As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" select Usu_Codigo, Usu_Nombre, Usu_Usuario, Usu_Perfil ")
        sentencia.Append(" from USUARIO where Usu_Usuario = ? and Usu_Clave = ? ")
        Return sentencia.ToString()
    End Function
End Class
