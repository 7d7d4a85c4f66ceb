Option Strict Off
Option Explicit On
Imports System.Text

''' <summary>
''' Sentencias de las pantallas de parámetros: ficha municipal y división política. Los valores van
''' como parámetros (?) que el llamador agrega en el orden de los argumentos.
''' </summary>
Public Class Bdd_Parametros
    Dim sentencia As StringBuilder

#Region " Ficha municipal "
    ' Por posición: 0 RUC, 1 cantón, 2 nombre, 3 dirección, 4 teléfono, 5 fax, 6 correo, 7 logo.
    Public ReadOnly Property sp_consultar_municipio() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" select FicMu_Ruc, DivPo_Codigo, FicMu_Nombre, FicMu_Direccion, FicMu_Telefono, ")
            sentencia.Append(" FicMu_Fax, FicMu_Email, FicMu_Path ")
            sentencia.Append(" from FICHA_MUNICIPAL ")
            Return sentencia.ToString
        End Get
    End Property

    ' Ocho parámetros, en el orden de los argumentos.
    Public Function sp_grabar_municipio(ByVal ruc As String, ByVal nombre As String, ByVal direccion As String, ByVal telefono As String, _
                                        ByVal fax As String, ByVal email As String, ByVal logo As String, ByVal canton As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" insert into FICHA_MUNICIPAL (FicMu_Ruc, FicMu_Nombre, FicMu_Direccion, FicMu_Telefono, ")
        sentencia.Append(" FicMu_Fax, FicMu_Email, FicMu_Path, DivPo_Codigo) ")
        sentencia.Append(" values (?, ?, ?, ?, ?, ?, ?, ?) ")
        Return sentencia.ToString
    End Function

    ' La ficha municipal tiene una sola fila; los mismos ocho parámetros que sp_grabar_municipio.
    Public Function sp_actualizar_municipio(ByVal ruc As String, ByVal nombre As String, ByVal direccion As String, ByVal telefono As String, _
                                            ByVal fax As String, ByVal email As String, ByVal logo As String, ByVal canton As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update FICHA_MUNICIPAL set FicMu_Ruc = ?, FicMu_Nombre = ?, FicMu_Direccion = ?, ")
        sentencia.Append(" FicMu_Telefono = ?, FicMu_Fax = ?, FicMu_Email = ?, FicMu_Path = ?, DivPo_Codigo = ? ")
        Return sentencia.ToString
    End Function
#End Region

#Region " División política "
    ''' <summary>
    ''' Siguiente número de parroquia del cantón dp: las urbanas van de 01 a 49 (la 50 es la cabecera
    ''' cantonal) y las rurales de 51 a 99. Devuelve '' si el cantón aún no tiene parroquias de ese tipo. Un parámetro: el largo
    ''' del código de parroquia (6).
    ''' </summary>
    Public Function sp_GenerarCodigo(ByVal tipo As String, ByVal dp As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select coalesce(concat('', max(cast(right(DivPo_Codigo, 2) as int)) + 1), '') ")
        sentencia.Append(" from DIVISION_POLITICA ")
        sentencia.Append(" where len(DivPo_Codigo) = ? ")
        sentencia.Append(" and DivPo_Codigo like '" & Replace(dp, "'", "''") & "%' ")
        If tipo = "Urbano" Then
            sentencia.Append(" and right(DivPo_Codigo, 2) < '50' ")
        Else
            sentencia.Append(" and right(DivPo_Codigo, 2) >= '51' ")
        End If
        Return sentencia.ToString
    End Function

    ' Parroquias (Codigo, Nombre) del cantón dp cuyo código tiene tañ caracteres.
    Public Function sp_cargarparroquia(ByVal dp As String, ByVal tañ As Integer) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select DivPo_Codigo as Codigo, DivPo_Nombre as Nombre ")
        sentencia.Append(" from DIVISION_POLITICA ")
        sentencia.Append(" where DivPo_Codigo like '" & Replace(dp, "'", "''") & "%' and len(DivPo_Codigo) = " & tañ)
        sentencia.Append(" order by DivPo_Codigo ")
        Return sentencia.ToString
    End Function

    ' Nombre del cantón; un parámetro: su código.
    Public ReadOnly Property sp_consultar_canton() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" select DivPo_Nombre from DIVISION_POLITICA where DivPo_Codigo = ? ")
            Return sentencia.ToString
        End Get
    End Property

    ' Parámetros: nombre, código.
    Public ReadOnly Property sp_actualizar_divpol() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" update DIVISION_POLITICA set DivPo_Nombre = ? where DivPo_Codigo = ? ")
            Return sentencia.ToString
        End Get
    End Property

    ' Parámetros: código, código del cantón, nombre, ubicación ('U' / 'R').
    Public ReadOnly Property sp_grabar_parroquia() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" insert into DIVISION_POLITICA (DivPo_Codigo, DivPo_CodigoPadre, DivPo_Nombre, DivPo_Ubicacion) ")
            sentencia.Append(" values (?, ?, ?, ?) ")
            Return sentencia.ToString
        End Get
    End Property

    ' Parroquias del cantón con ese código o con ese nombre. Parámetros: cantón, código, nombre.
    Public ReadOnly Property sp_buscar_parroquia() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" select DivPo_Codigo, DivPo_Nombre from DIVISION_POLITICA ")
            sentencia.Append(" where DivPo_CodigoPadre = ? and (DivPo_Codigo = ? or DivPo_Nombre = ?) ")
            Return sentencia.ToString
        End Get
    End Property
#End Region

End Class
