' Builds the owner lookups: distinct citizens or distinct institutions that appear in PROPIETARIO.
' Each query excludes one literal identifier and sorts by surname or by name, and neither binds
' parameters.
Option Strict Off
Option Explicit On
Imports System.Text
Imports System.Data.SqlClient

Public Class Bdd_Consultas
    Dim sentencia As StringBuilder = New StringBuilder(String.Empty)
    Public Function sp_BuscaPropietarioC() As String
        sentencia = New StringBuilder
        sentencia.Append("select distinct C.Ciu_Cedula,Ciu_Apellidos,Ciu_Nombres ")
        sentencia.Append("from CIUDADANO C,PROPIETARIO P ")
        sentencia.Append("where ")
        sentencia.Append("P.Ciu_Cedula = C.Ciu_Cedula and ")
        ' The join on Ciu_Cedula keeps only citizens that have an owner record, and distinct drops
        ' the repeats when one citizen has several.
        sentencia.Append("C.Ciu_Cedula <> '0000000000' ")
        sentencia.Append("order by Ciu_Apellidos ")
        Return sentencia.ToString
    End Function
    Public Function sp_BuscaPropietarioI() As String
        sentencia = New StringBuilder
        sentencia.Append("select distinct I.Ins_Ruc,Ins_Nombre ")
        sentencia.Append("from PROPIETARIO P,INSTITUCION I ")
        sentencia.Append("where ")
        sentencia.Append("P.Ins_Ruc = I.Ins_Ruc and ")
        sentencia.Append("P.Ins_Ruc <> '0000000000000' ")
        sentencia.Append("order by Ins_Nombre")
        Return sentencia.ToString
    End Function
End Class
