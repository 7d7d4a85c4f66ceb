Public Class BDD_Usuario
    ' Devuelve la sentencia que busca al usuario por su nombre de ingreso y su clave.
    ' Los valores se pasan como parámetros (?) en el mismo orden: usuario, clave.
    Public Function sp_ingresar_usu(ByVal usuario As String, ByVal clave As String) As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" select Usu_Codigo, Usu_Nombre, Usu_Usuario, Usu_Perfil ")
        sentencia.Append(" from USUARIO where Usu_Usuario = ? and Usu_Clave = ? ")
        Return sentencia.ToString()
    End Function

    ' Usuarios del sistema (la clave no se lista).
    Public Function sp_listar_usu() As String
        Return " select Usu_Codigo, Usu_Nombre, Usu_Usuario, Usu_Perfil from USUARIO order by Usu_Usuario "
    End Function

    ' Otro usuario con el mismo nombre de ingreso. Parámetros: usuario, código del que se graba.
    Public Function sp_buscar_usu() As String
        Return " select Usu_Codigo from USUARIO where Usu_Usuario = ? and Usu_Codigo <> ? "
    End Function

    ' Parámetros: nombre, usuario, clave, perfil.
    Public Function sp_grabar_usu() As String
        Return " insert into USUARIO (Usu_Nombre, Usu_Usuario, Usu_Clave, Usu_Perfil) values (?, ?, ?, ?) "
    End Function

    ' Parámetros: nombre, usuario, clave, perfil, código.
    Public Function sp_actualizar_usu() As String
        Return " update USUARIO set Usu_Nombre = ?, Usu_Usuario = ?, Usu_Clave = ?, Usu_Perfil = ? where Usu_Codigo = ? "
    End Function

    ' Parámetro: código.
    Public Function sp_eliminar_usu() As String
        Return " delete from USUARIO where Usu_Codigo = ? "
    End Function
End Class
