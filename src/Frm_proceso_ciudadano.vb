' Adds owner-identification columns (RUC/CI, names, type, address, owner kind) to TITULOS_PREDIO
' and TITULOS_PAGADOS, then fills them from citizen, institution and property data. Clicking
' Btn_ejecucion runs fnc_contribuyenteTeso. It reads owner rows with the query from
' sp_consultacontribuyente, alters both tables inside one transaction, and issues two UPDATEs per
' owner row, keyed by cadastral code. Outside Access, sp_consultaCollate supplies the collation
' that the new columns copy from TitPr_TituloGral. The shared settings Nombrebdd and servidor
' steer every query, and the form closes once the Try block ends, whether or not it succeeded.
Imports System.Text
Public Class Frm_proceso_ciudadano

    ''' <summary>
    ''' Nothing runs on load; the process starts only from Btn_ejecucion.
    ''' </summary>
    Private Sub Frm_proceso_ciudadano_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' conex1 runs the two reads outside the transaction, while conex carries every ALTER and
    ''' UPDATE inside it. The columns must be added before the update loop, because the updates
    ''' write into them.
    ''' </summary>
    Private Sub fnc_contribuyenteTeso()
        Dim conex As New ManipulaDatos.ado
        Dim conex1 As New ManipulaDatos.ado
        conex1.TipoBDD = Nombrebdd
        conex1.DataSource = servidor
        Dim Tabla_auxiliar, Tabla_coll As DataTable
        ' Owner rows are fetched before any schema change, so their count can size the progress
        ' bar.
        Tabla_auxiliar = conex1.EjecutaDataTable(sp_consultacontribuyente)
        ' The scale is 100 units at the start, 200 after the schema changes, then one unit per
        ' row, with 10 units to spare. For example, 50 rows give a Maximum of 260, and the bar
        ' ends at 250.
        pgb_estado.Maximum = Tabla_auxiliar.Rows.Count + 210
        pgb_estado.Value = 100
        Dim sql_consulta, collatecamp As String, transObj As Object

        Try
            Dim i As Long

            conex.TipoBDD = Nombrebdd
            conex.DataSource = servidor

            ' If FncConexion fails, nothing is altered, updated or committed, but the Finally
            ' block still closes the form.
            If conex.FncConexion Then
                transObj = conex.IniciaTrans()
                ' The Access branch adds the same ten columns with no COLLATE clause and leaves
                ' the SOLO_TITULOS view untouched.
                If Nombrebdd = "ACCESS" Then
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [Titpr_RUC_CI] varchar(13) "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [TitPr_DireccionCont] varchar(100)  "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [TitPr_Nombres] varchar(138) "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [Titpr_Propietario] varchar(2)"
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [TitPr_Tipo] varchar(6) "
                    conex.EjecutaNonQueryTrans(sql_consulta)

                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [Titpa_RUC_CI] varchar(13) "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [TitPa_DireccionCont] varchar(100) "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [TitPa_Nombres] varchar(138) "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [Titpa_Propietario] varchar(2)  "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [TitPa_Tipo] varchar(6) "
                    conex.EjecutaNonQueryTrans(sql_consulta)
                Else

                    Tabla_coll = conex1.EjecutaDataTable(sp_consultaCollate)
                    ' Only the first row is used. If TitPr_TituloGral is not found, the result is
                    ' empty, so Rows(0) raises an exception that lands in the Catch and rolls
                    ' back.
                    collatecamp = Tabla_coll.Rows(0).Item(0)
                    'Consulta para actualizar las estructuras de la tabla titulos
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [Titpr_RUC_CI] varchar(13)  COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [TitPr_DireccionCont] varchar(100)   COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [TitPr_Nombres] varchar(138)   COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [Titpr_Propietario] varchar(2)   COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PREDIO] ADD [TitPr_Tipo] varchar(6)  COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)

                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [Titpa_RUC_CI] varchar(13)  COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [TitPa_DireccionCont] varchar(100)  COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [TitPa_Nombres] varchar(138)  COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [Titpa_Propietario] varchar(2)  COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)
                    sql_consulta = "ALTER TABLE [TITULOS_PAGADOS] ADD [TitPa_Tipo] varchar(6)  COLLATE " & collatecamp
                    conex.EjecutaNonQueryTrans(sql_consulta)


                    ' The view is rebuilt after both tables gain the new columns. Because it
                    ' unions SELECT * from the two tables, both tables must end up with the same
                    ' column count and order, so the five columns are added to each table in the
                    ' same sequence.
                    sql_consulta = "ALTER view  SOLO_TITULOS as select * from titulos_predio union select * from titulos_pagados"
                    conex.EjecutaNonQueryTrans(sql_consulta)
                End If


                ' This marks the end of the schema changes on the progress bar.
                pgb_estado.Value = 200
                ' Row columns are read by position, in the order sp_consultacontribuyente selects
                ' them: 0 cadastral code (the WHERE key), 1 RUC/CI, 2 name, 3 property type, 4
                ' address, 5 owner kind. Every title of that cadastral code gets the same values.
                ' If a code appears in several owner rows, the later row's values remain, because
                ' the updates run in order.
                If Tabla_auxiliar.Rows.Count > 0 Then
                    For i = 0 To Tabla_auxiliar.Rows.Count - 1
                        sql_consulta = "update titulos_predio set Titpr_RUC_CI = '" & DatoComillaText(Tabla_auxiliar.Rows(i).Item(1)) & "', " & _
                                        " TitPr_Nombres = '" & DatoComillaText(Tabla_auxiliar.Rows(i).Item(2)) & "' " & _
                                        ", TitPr_Tipo = '" & DatoComillaText(Tabla_auxiliar.Rows(i).Item(3)) & "' " & _
                                        ", TitPr_DireccionCont = '" & DatoComillaText(Tabla_auxiliar.Rows(i).Item(4)) & "' " & _
                                        ", Titpr_Propietario = '" & DatoComillaText(Tabla_auxiliar.Rows(i).Item(5)) & "'" & _
                                        " where  Pre_CodigoCatastral = '" & DatoComillaText(Tabla_auxiliar.Rows(i).Item(0)) & "'"
                        conex.EjecutaNonQueryTrans(sql_consulta)
                        sql_consulta = "update titulos_pagados set Titpa_RUC_CI = '" + DatoComillaText(Tabla_auxiliar.Rows(i).Item(1)) + "', " + _
                                        " TitPa_Nombres = '" + DatoComillaText(Tabla_auxiliar.Rows(i).Item(2)) + "' " + _
                                        ", TitPa_Tipo = '" + DatoComillaText(Tabla_auxiliar.Rows(i).Item(3)) + "' " + _
                                        ", TitPa_DireccionCont = '" + DatoComillaText(Tabla_auxiliar.Rows(i).Item(4)) + "' " + _
                                        ", Titpa_Propietario = '" + DatoComillaText(Tabla_auxiliar.Rows(i).Item(5)) + "'" + _
                                        " where  Pre_CodigoCatastral = '" + DatoComillaText(Tabla_auxiliar.Rows(i).Item(0)) + "'"
                        conex.EjecutaNonQueryTrans(sql_consulta)
                        ' Each owner row adds one unit after both of its UPDATEs have run.
                        pgb_estado.Value += 1
                    Next
                End If
                ' Commit is reached only after every ALTER and UPDATE has gone through without an
                ' exception.
                transObj.Commit()
            End If
        Catch ex As Exception
            ' The full exception text is shown, then the transaction opened by IniciaTrans is
            ' rolled back.
            MsgBox("Error: " + ex.ToString)
            transObj.Rollback()
        Finally
            ' This runs on success and on failure alike, so the form closes after a single run.
            conex.FncCierreConexion()
            conex = Nothing
            conex1 = Nothing
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the owner query as a UNION of three selects over PROPIETARIO and PREDIO. Branch N
    ''' covers citizens, excluding one fixed cédula value. Branch J covers institutions with their
    ''' organization-type description, excluding one fixed RUC value. Branch PD takes citizens where
    ''' both the RUC and the cédula equal those fixed values. All three branches keep the same six
    ''' columns in the same order, because the update loop reads them by index.
    ''' </summary>
    Private Function sp_consultacontribuyente() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)
        ' MariaDB junta los textos con concat (+ los suma como números).
        If Nombrebdd = "MySQL" Then
            ' UNION also drops duplicate rows across the three branches. Each fragment starts with
            ' a space, so the appended pieces do not run tokens together.
            consulta.Append(" SELECT Pre_CodigoCatastral, C.Ciu_Cedula AS RUC_CI, concat(Ciu_Apellidos, ' - ', Ciu_Nombres) AS Nombre, pre_tipo, Pro_DireccionDomicilio, 'N' AS Propietario")
            consulta.Append(" FROM CIUDADANO C, PROPIETARIO P, PREDIO Pr")
            consulta.Append(" WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ciu_Cedula = C.Ciu_Cedula AND C.Ciu_Cedula <> '0000000000'")
            consulta.Append(" UNION")
            consulta.Append(" SELECT Pre_CodigoCatastral, Pr.Pro_RucPropietario AS RUC_CI, concat(TipOr_Descripcion, ' - ', Ins_Nombre) AS Nombre, pre_tipo, Pro_DireccionDomicilio, 'J' AS Propietario")
            consulta.Append(" FROM INSTITUCION I, PROPIETARIO P, PREDIO Pr, Tipo_organizacion T")
            consulta.Append(" WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ins_Ruc = I.Ins_Ruc AND T.TipOr_Codigo = I.TipOr_Codigo AND Pr.Pro_RucPropietario <> '0000000000000'")
            consulta.Append(" UNION")
            consulta.Append(" SELECT Pre_CodigoCatastral, C.Ciu_Cedula AS RUC_CI, concat(Ciu_Apellidos, ' - ', Ciu_Nombres) AS Nombre, pre_tipo, Pro_DireccionDomicilio, 'PD' AS Propietario")
            consulta.Append(" FROM CIUDADANO C, PROPIETARIO P, PREDIO Pr")
            consulta.Append(" WHERE Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ciu_Cedula = C.Ciu_Cedula AND Pr.Pro_RucPropietario = '0000000000000' AND Pr.Ciu_Cedula = '0000000000'")
            Return consulta.ToString
        End If
        ' Outside MySQL, names are joined with +, and each fragment is wrapped in tabs so that
        ' keywords stay separated once the fragments are concatenated. The empty fragments add
        ' only whitespace.
        consulta.Append(vbTab & "SELECT   Pre_CodigoCatastral,  C.Ciu_Cedula AS RUC_CI, Ciu_Apellidos + ' - ' + Ciu_Nombres AS [Nombre], pre_tipo, Pro_DireccionDomicilio, 'N' AS Propietario" & vbTab)
        consulta.Append(vbTab & "FROM         CIUDADANO C, PROPIETARIO P, PREDIO Pr" & vbTab)
        consulta.Append(vbTab & "WHERE     Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ciu_Cedula = C.Ciu_Cedula AND C.Ciu_Cedula <> '0000000000'" & vbTab)
        consulta.Append(vbTab & "UNION" & vbTab)
        consulta.Append(vbTab & "" & vbTab)
        consulta.Append(vbTab & "SELECT    Pre_CodigoCatastral,Pr.Pro_RucPropietario AS RUC_CI, TipOr_Descripcion + ' - ' + Ins_Nombre AS [Nombre], pre_tipo, Pro_DireccionDomicilio, 'J' AS Propietario" & vbTab)
        consulta.Append(vbTab & "FROM         INSTITUCION I, PROPIETARIO P, PREDIO Pr, Tipo_organizacion T" & vbTab)
        consulta.Append(vbTab & "WHERE     Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ins_Ruc = I.Ins_Ruc AND T.TipOr_Codigo = I.TipOr_Codigo AND " & vbTab)
        consulta.Append(vbTab & "                     Pr.Pro_RucPropietario <> '0000000000000'" & vbTab)
        consulta.Append(vbTab & "" & vbTab)
        consulta.Append(vbTab & "UNION" & vbTab)
        consulta.Append(vbTab & "SELECT     Pre_CodigoCatastral, C.Ciu_Cedula AS RUC_CI, Ciu_Apellidos + ' - ' + Ciu_Nombres AS [Nombre], pre_tipo, Pro_DireccionDomicilio, 'PD' AS Propietario" & vbTab)
        consulta.Append(vbTab & "FROM         CIUDADANO C, PROPIETARIO P, PREDIO Pr" & vbTab)
        consulta.Append(vbTab & "WHERE     Pr.Ciu_Cedula = P.Ciu_Cedula AND Pr.Pro_RucPropietario = P.Ins_Ruc AND P.Ciu_Cedula = C.Ciu_Cedula AND " & vbTab)
        consulta.Append(vbTab & "                      Pr.Pro_RucPropietario = '0000000000000' AND Pr.Ciu_Cedula = '0000000000'" & vbTab)
        Return consulta.ToString
    End Function
    ''' <summary>
    ''' Returns a query for the collation of the existing TitPr_TituloGral column, which the new
    ''' columns are given in the non-Access branch.
    ''' </summary>
    Private Function sp_consultaCollate() As String
        Dim consulta As New System.Text.StringBuilder(String.Empty)
        If Nombrebdd = "MySQL" Then
            ' database() limits the lookup to the schema of the current connection.
            consulta.Append(" select distinct collation_name from information_schema.columns where table_schema = database() and column_name = 'TitPr_TituloGral' ")
            Return consulta.ToString
        End If
        ' This lookup filters syscolumns by column name only. DISTINCT returns one row per
        ' collation found, and the caller uses only the first.
        consulta.Append(vbTab & "select distinct collation from syscolumns where name = 'TitPr_TituloGral' ")
        Return consulta.ToString
    End Function
   
    ''' <summary>
    ''' The whole process runs synchronously in this click handler.
    ''' </summary>
    Private Sub Btn_ejecucion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ejecucion.Click
        fnc_contribuyenteTeso()
    End Sub
End Class
