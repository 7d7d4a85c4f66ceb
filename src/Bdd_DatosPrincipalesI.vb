' Builds SQL text for the main-data lookups: parishes, locations, organisation types,
' institutions, citizens and a generic three-field list. Search text goes into LIKE prefix filters
' with single quotes doubled, and some methods also leave one ? marker for a code the caller
' binds. Length filters on the code columns restrict results to codes of a given length.
Option Strict Off
Option Explicit On
Imports System.Text
Imports System.Data.SqlClient

Public Class Bdd_DatosPrincipalesI
    Dim sentencia As StringBuilder = New StringBuilder(String.Empty)
    Public Function sp_Combo_parroquia(ByVal dp_codigo As String, ByVal tañ As Short) As String
        sentencia = New StringBuilder
        sentencia.Append("select DivPo_Nombre from DIVISION_POLITICA ")
        ' Keeps names whose code starts with dp_codigo and is exactly tañ characters long, sorted
        ' by name.
        sentencia.Append("where DivPo_codigo like '" & Replace(dp_codigo, "'", "''") & "%' and len(DivPo_codigo) = " & tañ)
        sentencia.Append(" order by DivPo_Nombre")
        Return sentencia.ToString
    End Function
    Public Function sp_BuscaUbicacion(ByVal ubi As String, ByVal codPadre As String, ByVal tañ As String) As String
        sentencia = New StringBuilder
        ' tañ is a String compared with 8 under Option Strict Off, and a non-numeric value throws
        ' on conversion. At 8 only descriptions are returned; otherwise the code comes back as a
        ' second column.
        If tañ = 8 Then
            sentencia.Append("select distinct Ubi_descripcion ")
        Else
            sentencia.Append("select distinct Ubi_descripcion,Ubi_codigo   ")
        End If
        sentencia.Append(" from UBICACION ")
        sentencia.Append("where len(Ubi_codigo) = " & tañ)
        sentencia.Append(" and Ubi_descripcion like '" & Replace(ubi, "'", "''") & "%' ")
        ' The ? marker takes DivPo_codigo; an empty codPadre leaves the parent filter out.
        sentencia.Append("and DivPo_codigo = ? ")
        If codPadre <> "" Then
            sentencia.Append(" and Ubi_codigoPadre = '" & Replace(codPadre, "'", "''") & "'")
        End If
        sentencia.Append(" order by Ubi_descripcion")
        Return sentencia.ToString
    End Function
    Public Function sp_BuscaTipoOrganizacion(ByVal tipo As String) As String
        sentencia = New StringBuilder
        sentencia.Append("select TipOr_Descripcion, TipOr_Codigo from Tipo_Organizacion ")
        ' Only four-character codes under the parent type bound to ? are searched; sp_TipoOrg
        ' lists the two-character codes.
        sentencia.Append(" where len(TipOr_Codigo) = 4")
        sentencia.Append(" and TipOr_Descripcion like '" & Replace(tipo, "'", "''") & "%'")
        sentencia.Append(" and TipOr_CodigoPadre = ? ")
        sentencia.Append(" order by TipOr_Descripcion")
        Return sentencia.ToString
    End Function
    Public Function sp_BuscaInstitucion(ByVal inst As String) As String
        sentencia = New StringBuilder
        sentencia.Append("select I.Ins_ruc, Ins_nombre, ")
        sentencia.Append(" Pro_CiudadDomicilio,Pro_DireccionDomicilio,Pro_Telefono,Pro_Email")
        sentencia.Append(" from INSTITUCION I, PROPIETARIO P")
        sentencia.Append(" where I.ins_RUC = P.ins_RUC")
        sentencia.Append(" and P.ins_RUC <> '0000000000000'")
        ' The single ? is the organisation type code; the name prefix is written into the text.
        sentencia.Append(" and TipOr_codigo = ?")
        sentencia.Append(" and Ins_nombre like '" & Replace(inst, "'", "''") & "%'")
        sentencia.Append(" order by Ins_nombre")
        Return sentencia.ToString
    End Function
    Public Function sp_BuscaCiudadano(ByVal apell As String) As String
        sentencia = New StringBuilder
        sentencia.Append("select distinct C.Ciu_cedula, Ciu_Apellidos, Ciu_nombres, ")
        sentencia.Append(" Pro_CiudadDomicilio,Pro_DireccionDomicilio,Pro_Telefono,Pro_Email ")
        ' The LEFT JOIN keeps citizens with no PROPIETARIO row, whose contact columns come back
        ' null; distinct collapses identical rows.
        sentencia.Append(" from ciudadano C LEFT JOIN PROPIETARIO P ")
        sentencia.Append(" on C.Ciu_Cedula = P.Ciu_Cedula")
        sentencia.Append(" where C.Ciu_Cedula <> '0000000000'")
        sentencia.Append(" and Ciu_apellidos like '" & Replace(apell, "'", "''") & "%'")
        sentencia.Append(" order by Ciu_Apellidos")
        Return sentencia.ToString
    End Function

    Public Function sp_TipoOrg() As String
        sentencia = New StringBuilder
        sentencia.Append("select TipOr_Descripcion, TipOr_Codigo from tipo_organizacion ")
        sentencia.Append("where len(TipOr_Codigo) = 2")
        sentencia.Append(" order by TipOr_Descripcion")
        Return sentencia.ToString
    End Function
    Public Function sp_BuscaPro(ByVal tabla As String, ByVal campo1 As String, ByVal campo2 As String, ByVal campo3 As String) As String
        sentencia = New StringBuilder
        ' Field and table names go into the text unchanged, and the list is sorted by the third
        ' field.
        sentencia.Append("select " & campo1 & "," & campo2 & "," & campo3 & " from " & tabla)
        sentencia.Append(" order by " & campo3)
        Return sentencia.ToString
    End Function
End Class
