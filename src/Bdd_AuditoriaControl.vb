' Builds SQL text for the PISTA_AUDITORIA table and returns it without running it. The two select
' methods put their filter values straight into the text, with single quotes doubled. The delete
' leaves two positional ? markers for the caller to bind. Each call replaces the shared builder,
' so no text carries over between calls.
Option Strict Off
Option Explicit On
Imports System.Text
Imports System.Data.SqlClient
Public Class Bdd_AuditoriaControl
    Dim sentencia As StringBuilder
    Public Function sp_ConsultaPistas(ByVal tipo As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select Usu_Nombre, PisAu_Ip, PisAu_Maquina, ")
        sentencia.Append(" PisAu_Fecha, PisAu_Acciones, PisAu_Desc,PisAu_Desc2  ")
        sentencia.Append(" from PISTA_AUDITORIA")
        sentencia.Append(" where")
        ' The value matches anywhere inside PisAu_Acciones. An empty tipo yields like '%%', which
        ' keeps every row with a non-null action.
        sentencia.Append(" PisAu_Acciones like '%" & Replace(tipo, "'", "''") & "%'")
        Return sentencia.ToString
    End Function
    Public Function sp_EliminarPistas() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" Delete ")
        sentencia.Append(" from PISTA_AUDITORIA")
        sentencia.Append(" where")
        ' Bind the start bound first and the end bound second; both ends are inclusive.
        sentencia.Append(" PisAu_fecha >= ?")
        sentencia.Append(" and PisAu_fecha <= ?")
        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaPistasAcciones(ByVal accion As String, ByVal desc As String, ByVal tipo As String, ByVal fechaINI As String, ByVal fechaFIN As String) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select Usu_Nombre, PisAu_Ip, PisAu_Maquina, ")
        sentencia.Append(" PisAu_Fecha, PisAu_Acciones, PisAu_Desc,PisAu_Desc2  ")
        sentencia.Append(" from PISTA_AUDITORIA")
        sentencia.Append(" where")
        sentencia.Append(" PisAu_Acciones like '%" & Replace(accion, "'", "''") & "%'")
        sentencia.Append(" and PisAu_Desc like '%" & Replace(desc, "'", "''") & "%'")
        sentencia.Append(" and PisAu_Acciones like '%" & Replace(tipo, "'", "''") & "%'")
        sentencia.Append(" and PisAu_Acciones like '%" & Replace(tipo, "'", "''") & "%'")
        ' Both sides reduce to a yyyyMMdd-style integer, so the time of day is ignored. Month 12
        ' adds 1200 and day 31 adds 31, and the day never reaches 100, so the fields cannot
        ' overlap. CDate throws if fechaINI or fechaFIN cannot be read as a date.
        sentencia.Append(" and (year(PisAu_Fecha) * 10000 + month(PisAu_Fecha) * 100 + day(PisAu_Fecha)) >= " & Format(CDate(fechaINI), "yyyyMMdd"))
        sentencia.Append(" and (year(PisAu_Fecha) * 10000 + month(PisAu_Fecha) * 100 + day(PisAu_Fecha)) <= " & Format(CDate(fechaFIN), "yyyyMMdd"))
        Return sentencia.ToString
    End Function
End Class
