' Builds the SQL text for the daily accounting close and returns strings with positional ? markers
' that the caller must bind in order. Collection rows come from CARTERA_VENCIDA or from
' SOLO_TITULOS joined with PREDIO, in an urban and a rural shape. The urban queries share one
' alias set and the rural queries another, with literal 0.0 filling amounts a source lacks.
' PARTE_DIARIO is cleared, counted, inserted into, updated and read back per rubro class and day,
' and parametros_generales holds a value that is read and updated by code. The emission sums and
' the table check change their text by the value of Nombrebdd.
Option Strict Off
Option Explicit On
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class Bdd_CierreContable
    ''' <summary>
    ''' Shared by every method; each call assigns a new builder first, so no text survives between
    ''' calls.
    ''' </summary>
    Dim sentencia As StringBuilder
    Public Function sp_ConsultaCarteraUrbano()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT CarVe_NumTitulo AS TITULO,CarVe_Estado AS ESTADO,CarVe_IPU AS IPU,CarVe_SolNoEdif AS SNE,CarVe_SNERecargo AS RSN, ")
        sentencia.Append(" CarVe_ConstObsoleta AS OBS,CarVe_TasaAdministrativa AS ADMI,CarVe_Bomberos AS BOMB, ")
        ' Discount and surcharge come back as literal zeros, so the result has the same aliases in
        ' the same order as the daily urban query.
        sentencia.Append(" 0.0 AS DSCTO, 0.0 AS RCGO, CarVe_Interes AS INTER ")
        sentencia.Append(" , CarVe_Magisterio as BMAG, CarVe_MedicinaRural as MEDR, CarVe_EducacionElemental AS EDELM ")
        sentencia.Append(" , CarVe_RecoleccionBasura AS RBAS, CarVe_EstablecEducativos AS EEDU, CarVe_ViviendaRural AS VRU")
        sentencia.Append(" FROM CARTERA_VENCIDA TP ")
        ' Filters on the last character of the title number. Bind that character, then the day,
        ' month and year of the collection date, in that order.
        sentencia.Append(" WHERE  RIGHT(CarVe_NumTitulo,1)=? ")
        sentencia.Append(" AND (TP.CarVe_Estado='C' OR TP.CarVe_Estado='B') ")
        sentencia.Append(" AND DAY(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=? ")

        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaCarteraRural()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT CarVe_NumTitulo AS TITULO,CarVe_Estado AS ESTADO,CarVe_IPU AS IPU, ")
        sentencia.Append(" CarVe_TasaAdministrativa AS ADMI,CarVe_Bomberos AS BOMB, ")
        sentencia.Append(" 0.0 AS DSCTO, 0.0 AS RCGO, CarVe_Interes AS INTER ")
        ' The rural aliases IMUN, IAD, SPEC and CAGRO are taken from these columns and match the
        ' zero-filled aliases of the daily rural query.
        sentencia.Append(" , CarVe_Magisterio  as IMUN, CarVe_MedicinaRural as IAD ")
        sentencia.Append(" , CarVe_EstablecEducativos AS SPEC, CarVe_ViviendaRural AS CAGRO")
        sentencia.Append(" FROM CARTERA_VENCIDA TP ")
        sentencia.Append(" WHERE  RIGHT(CarVe_NumTitulo,1)=? ")
        sentencia.Append(" AND (TP.CarVe_Estado='C' OR TP.CarVe_Estado='B') ")
        sentencia.Append(" AND DAY(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaDiarioUrbano()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT TitPr_NumTitulo AS TITULO,TitPr_Estado AS ESTADO,TitPr_IPU AS IPU,TitPr_SolNoEdif AS SNE,TitPr_SNERecargo AS RSN, ")
        sentencia.Append(" TitPr_ConstObsoleta AS OBS,TitPr_TasaAdministrativa AS ADMI,TitPr_Bomberos AS BOMB, ")
        sentencia.Append(" TitPr_Descuento AS DSCTO, TitPr_Recargo AS RCGO, TitPr_Interes AS INTER ")
        sentencia.Append(" , 0.0 as BMAG, 0.0 as MEDR, 0.0 AS EDELM ")
        sentencia.Append(" , 0.0 AS RBAS, 0.0 AS EEDU, 0.0 AS VRU")
        sentencia.Append(" FROM SOLO_TITULOS TP, PREDIO P  ")
        sentencia.Append(" WHERE TP.Pre_CodigoCatastral = P.Pre_CodigoCatastral ")
        ' Only rows whose predio type equals the first bound value are kept; the day, month and
        ' year of the collection date are bound after it.
        sentencia.Append(" AND P.Pre_Tipo=? ")
        ' Four estado codes are accepted here, while the CARTERA_VENCIDA queries accept only two.
        sentencia.Append(" AND (TP.TitPr_Estado='C' OR TP.TitPr_Estado='B' or TP.TitPr_Estado='Q' OR TP.TitPr_Estado='J') ")
        sentencia.Append(" AND DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=? ")

        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaDiarioRural()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT TitPr_NumTitulo AS TITULO,TitPr_Estado AS ESTADO,TitPr_IPU AS IPU, ")
        sentencia.Append(" TitPr_TasaAdministrativa AS ADMI,TitPr_Bomberos AS BOMB, ")
        sentencia.Append(" TitPr_Descuento AS DSCTO, TitPr_Recargo AS RCGO, TitPr_Interes AS INTER ")
        sentencia.Append(" , 0.0  as IMUN, 0.0 as IAD ")
        sentencia.Append(" , 0.0 AS SPEC, 0.0 AS CAGRO")
        sentencia.Append(" FROM SOLO_TITULOS TP, PREDIO P  ")
        sentencia.Append(" WHERE TP.Pre_CodigoCatastral = P.Pre_CodigoCatastral ")
        sentencia.Append(" AND P.Pre_Tipo=? ")
        sentencia.Append(" AND (TP.TitPr_Estado='C' OR TP.TitPr_Estado='B' or TP.TitPr_Estado='Q' OR TP.TitPr_Estado='J') ")
        sentencia.Append(" AND DAY(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=? ")
        sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_BorraDiario()
        sentencia = New StringBuilder(String.Empty)
        ' The DELETE ... FROM join form removes only those PARTE_DIARIO rows whose rubro has the
        ' bound class. Bind class, day, month, year and situation in that order.
        sentencia.Append(" DELETE PARTE_DIARIO")
        sentencia.Append(" FROM PARTE_DIARIO P, RUBRO R ")
        sentencia.Append(" WHERE P.rub_codigo=R.rub_codigo ")
        sentencia.Append(" AND rub_clase=? ")
        sentencia.Append(" AND DAY(pardi_fecha)=? ")
        sentencia.Append(" AND MONTH(pardi_fecha)=? ")
        sentencia.Append(" AND YEAR(pardi_fecha)=? ")
        sentencia.Append(" AND pardi_situacion=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_InsertaParteDiario(ByVal DT As DataTable)
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("INSERT INTO PARTE_DIARIO ( ")
        ' Appends one column name per DataTable column, in column order, and the VALUES list below
        ' gets the same number of markers, so parameters must follow the column order. For columns
        ' A, B and C the text becomes INSERT INTO PARTE_DIARIO ( A, B, C) VALUES ( ?, ?, ?). With
        ' no columns both loops are skipped and both lists stay empty.
        For i As Short = 0 To DT.Columns.Count - 1
            If i = 0 Then
                sentencia.Append(DT.Columns(i).ColumnName)
            Else
                sentencia.Append(", " & DT.Columns(i).ColumnName)
            End If
        Next
        sentencia.Append(") VALUES ( ")
        For i As Short = 0 To DT.Columns.Count - 1
            If i = 0 Then
                sentencia.Append("?")
            Else
                sentencia.Append(", ?")
            End If
        Next
        sentencia.Append(")")
        Return sentencia.ToString
    End Function
    Public Function sp_ActualizaParteDiario(ByVal DT As DataTable)
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("UPDATE PARTE_DIARIO SET ")
        ' The SET markers come first, one per column, followed by five key markers: title number,
        ' rubro code, then day, month and year. A three-column table therefore needs eight values.
        For i As Short = 0 To DT.Columns.Count - 1
            If i = 0 Then
                sentencia.Append(DT.Columns(i).ColumnName & "= ? ")
            Else
                sentencia.Append(", " & DT.Columns(i).ColumnName & "= ? ")
            End If
        Next
        sentencia.Append(" where pardi_numtitulo=? AND rub_codigo=? ")
        sentencia.Append(" AND DAY(pardi_fecha)=? ")
        sentencia.Append(" AND MONTH(pardi_fecha)=? ")
        sentencia.Append(" AND YEAR(pardi_fecha)=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaEmisionUrbana(Optional ByVal a As Short = 0)
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB, ")
        sentencia.Append("sum(TitPr_SolNoEdif) as SNE, ")
        sentencia.Append("sum(TitPr_SNERecargo) as RSN, ")
        sentencia.Append("sum(TitPr_ConstObsoleta) as OBS ")
        ' When a equals 1, a seventh sum without an alias is added, so callers must read it by
        ' position.
        If a = 1 Then sentencia.Append(",sum(TitPr_ValorEmitido) ")
        sentencia.Append("from TITULOS_PREDIO ")
        ' Both branches take the 14th character of the title number, counting from 1; only the
        ' function name differs between Access and the other engine.
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("where mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("where SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        sentencia.Append("=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaEmisionRural()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select sum(TitPr_IPU)AS IPU, ")
        sentencia.Append("sum(TitPr_TasaAdministrativa) as ADMI, ")
        sentencia.Append("sum(TitPr_Bomberos) as BOMB ")
        sentencia.Append("from TITULOS_PREDIO ")
        If Nombrebdd = "ACCESS" Then
            sentencia.Append("where mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append("where SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        ' Only the single-character filter is bound; the sums cover every matching row.
        sentencia.Append("=? ")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' Returns a row only when a parte_diario object exists. This reads SQL Server's sysobjects;
    ''' MySQL reads information_schema of the current database.
    ''' </summary>
    Public Function sp_ConsultaExisteTablas()
        sentencia = New StringBuilder(String.Empty)
        If Nombrebdd = "MySQL" Then
            sentencia.Append("select table_name from information_schema.tables ")
            sentencia.Append("where table_schema = database() and table_name = 'parte_diario' ")
            ' Returning here skips the SQL Server text below, so the MySQL query stands alone.
            Return sentencia.ToString
        End If
        sentencia.Append("select name from dbo.sysobjects ")
        sentencia.Append("where id = object_id(N'[parte_diario]') ")
        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaContable()
        sentencia = New StringBuilder(String.Empty)
        ' Returns one count, aliased A, under the same filters and bind order as sp_BorraDiario.
        sentencia.Append(" SELECT COUNT(pardi_numtitulo) AS A ")
        sentencia.Append(" FROM PARTE_DIARIO P, RUBRO R ")
        sentencia.Append(" WHERE P.rub_codigo=R.rub_codigo ")
        sentencia.Append(" AND rub_clase=? ")
        sentencia.Append(" AND DAY(pardi_fecha)=? ")
        sentencia.Append(" AND MONTH(pardi_fecha)=? ")
        sentencia.Append(" AND YEAR(pardi_fecha)=? ")
        sentencia.Append(" AND pardi_situacion=? ")
        Return sentencia.ToString
    End Function
    Public Function sp_ConsultaYaCerro()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append("select coedee_valor from parametros_generales ")
        ' Reads the value by its code. sp_InsertaYaCerro writes the same row, binding the new
        ' value first and the code second.
        sentencia.Append(" where coedee_codigo = ?")
        Return sentencia.ToString
    End Function
    Public Function sp_InsertaYaCerro()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update parametros_generales ")
        sentencia.Append(" set coedee_valor=? ")
        sentencia.Append(" where coedee_codigo = ?")
        Return sentencia.ToString
    End Function

    Public Function sp_ConsultaGrabado()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" Select pardi_numtitulo, P.rub_codigo, pardi_valor, pardi_fecha, pardi_estado, pardi_situacion ")
        sentencia.Append(" FROM PARTE_DIARIO P, RUBRO R ")
        sentencia.Append(" WHERE P.rub_codigo=R.rub_codigo ")
        sentencia.Append(" AND rub_clase=?  ")
        sentencia.Append(" AND DAY(pardi_fecha)=? ")
        sentencia.Append(" AND MONTH(pardi_fecha)=? ")
        sentencia.Append(" AND YEAR(pardi_fecha)=?  ")
        ' The situation is fixed to 'A' here, so only four values are bound: class, day, month and
        ' year.
        sentencia.Append(" AND pardi_situacion='A' ")
        Return sentencia.ToString
    End Function
End Class
