' Builds and saves the daily accounting close for urban or rural records. ConsultaDiario and
' ConsultarEmision read today's figures through the data-access object and pass them to
' ConstruirDT. ConstruirDT turns each source row into one output row per amount column, with a
' rub_codigo chosen from the column name. GrabarParteDiario and GrabarEmision write such tables
' inside one transaction, and GrabarParteDiario also stores a closing mark coded 0601 or 0602 that
' ConsultarYaCerro reads back. GrabarNuevos reshapes one emission row and sends it through the
' same build-and-save path. ConstruirDT, ConsultaDiario and GrabarParteDiario test only the first
' letter of tipo for U, while ConsultarEmision and ConsultarYaCerro compare it whole.
Imports ManipulaDatos
Imports System.Data.OleDb

Public Class Clas_CierreContable

    ''' <summary>
    ''' Supplies the command for every query and write in this class, so all methods share this one
    ''' instance.
    ''' </summary>
    Private objSp As New Bdd_CierreContable


    ''' <summary>
    ''' Turns a wide table of amounts into the six-column parte diario layout that GrabarParteDiario
    ''' writes. Callers pass 0 for daily and cartera data and 1 for a manual emission. Any other
    ''' value returns the empty table that has only the columns.
    ''' </summary>
    Private Function ConstruirDT(ByVal dt As DataTable, ByVal tipo As String, ByVal opcion As String) As DataTable
        Dim dto As New DataTable
        Dim dr As DataRow
        Dim Estado As String
        Dim Titulo As String
        Dim i As Long
        Dim j, k As Short

        Try
            ' Column order matters: GrabarParteDiario names its parameters @Param0 to @Param5 by
            ' position, and it reads title from index 0 and rub_codigo from index 5.
            dto.Columns.Add("ParDi_NumTitulo", GetType(String))
            dto.Columns.Add("ParDi_Valor", GetType(Double))
            dto.Columns.Add("ParDi_Fecha", GetType(Date))
            dto.Columns.Add("ParDi_Estado", GetType(String))
            dto.Columns.Add("ParDi_Situacion", GetType(String))
            dto.Columns.Add("rub_codigo", GetType(Integer))

            ' Each input row holds the title in column 0 and a status letter in column 1, and
            ' every later column holds one amount. One input row with six amount columns therefore
            ' yields six output rows that share a title and status.
            If opcion = 0 Then 'SI NO ES EMISION
                For i = 0 To dt.Rows.Count - 1
                    Titulo = dt.Rows(i)(0)
                    ' C and D both map to I, while B and N are kept. Any other letter leaves
                    ' Estado as it was for the previous row, or unset on the first row.
                    If dt.Rows(i)(1) = "C" Then
                        Estado = "I"
                    ElseIf dt.Rows(i)(1) = "D" Then
                        Estado = "I"
                    ElseIf dt.Rows(i)(1) = "B" Then
                        Estado = "B"
                    ElseIf dt.Rows(i)(1) = "N" Then
                        Estado = "N"
                    End If
                    For j = 2 To dt.Columns.Count - 1
                        dr = dto.NewRow
                        dr(0) = Titulo
                        ' Rounds to two decimals by formatting with n2 and parsing the text back.
                        ' For example, 10.456 becomes 10.46.
                        dr(1) = CDbl(Format(CDbl(dt.Rows(i)(j)), "n2"))
                        ' Formats and parses the current date so that only the date part of the
                        ' present moment is kept, without the time.
                        dr(2) = CDate(Format(Date.Now, "dd/MM/yyyy"))
                        dr(3) = Estado
                        dr(4) = "A"

                        ' The same column name gets a different rub_codigo for urban and rural, so
                        ' IPU is 12 under U and 18 under R. A column name with no case here leaves
                        ' rub_codigo empty for that row.
                        If tipo.Substring(0, 1) = "U" Then
                            Select Case dt.Columns(j).ColumnName
                                Case "IPU" : dr(5) = 12
                                Case "SNE" : dr(5) = 13
                                Case "RSN" : dr(5) = 14
                                Case "OBS" : dr(5) = 15
                                Case "ADMI" : dr(5) = 16
                                Case "BOMB" : dr(5) = 17
                                Case "DSCTO" : dr(5) = 21
                                Case "RCGO" : dr(5) = 23
                                Case "INTER" : dr(5) = 25
                                Case "BMAG" : dr(5) = 27
                                Case "MEDR" : dr(5) = 28
                                Case "EDELM" : dr(5) = 29
                                Case "RBAS" : dr(5) = 30
                                Case "EEDU" : dr(5) = 31
                                Case "VRU" : dr(5) = 32
                            End Select
                        ElseIf tipo.Substring(0, 1) = "R" Then
                            Select Case dt.Columns(j).ColumnName
                                Case "IPU" : dr(5) = 18
                                Case "ADMI" : dr(5) = 19
                                Case "BOMB" : dr(5) = 20
                                Case "DSCTO" : dr(5) = 22
                                Case "RCGO" : dr(5) = 24
                                Case "INTER" : dr(5) = 26
                                Case "IMUN" : dr(5) = 33
                                Case "IAD" : dr(5) = 34
                                Case "SPEC" : dr(5) = 35
                                Case "CAGRO" : dr(5) = 36
                            End Select
                        End If
                        dto.Rows.Add(dr)
                    Next
                Next
            ElseIf opcion = 1 Then 'SI ES EMISION MANUAL
                For k = 0 To dt.Columns.Count - 1
                    dr = dto.NewRow
                    dr(0) = ""
                    dr(1) = CDbl(Format(CDbl(dt.Rows(0)(k)), "n2"))
                    dr(2) = CDate(Format(Date.Now, "dd/MM/yyyy"))
                    dr(3) = "E"
                    dr(4) = "A"

                    ' This case covers a smaller set of codes than the non-emission case, so
                    ' columns such as DSCTO or RCGO get no rub_codigo here.
                    If tipo.Substring(0, 1) = "U" Then
                        Select Case dt.Columns(k).ColumnName
                            Case "IPU" : dr(5) = 12
                            Case "SNE" : dr(5) = 13
                            Case "RSN" : dr(5) = 14
                            Case "OBS" : dr(5) = 15
                            Case "ADMI" : dr(5) = 16
                            Case "BOMB" : dr(5) = 17
                        End Select
                    ElseIf tipo.Substring(0, 1) = "R" Then
                        Select Case dt.Columns(k).ColumnName
                            Case "IPU" : dr(5) = 18
                            Case "ADMI" : dr(5) = 19
                            Case "BOMB" : dr(5) = 20
                        End Select
                    End If

                    dto.Rows.Add(dr)
                Next
            End If
        Catch ex As Exception
            ' Re-throws unchanged, so the caller's own handler decides how to report the failure.
            Throw
        End Try
        Return dto
    End Function

    ''' <summary>
    ''' Reads today's daily totals and cartera totals for one area, merges them, and builds the
    ''' output with opcion 0. On any error it shows a message box and returns an empty table with no
    ''' columns. An empty tipo fails at Substring and takes that same path.
    ''' </summary>
    Public Function ConsultaDiario(ByVal tipo As String) As DataTable
        Dim objAccesoDatos As New ado
        Dim dt As New DataTable
        Dim dt_Ingresados As New DataTable
        Dim dt1, dt2 As New DataSet

        Try
            objAccesoDatos.TipoBDD = Nombrebdd
            objAccesoDatos.DataSource = servidor
            ' Both queries take the same four parameter names, so the list is cleared again before
            ' the second query is built.
            objAccesoDatos.LimpiarParametro()

            If tipo.Substring(0, 1) = "U" Then
                objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, "Urbano")
                objAccesoDatos.agregaParametro("@Dia", OleDbType.Integer, Date.Today.Day)
                objAccesoDatos.agregaParametro("@Mes", OleDbType.Integer, Date.Today.Month)
                objAccesoDatos.agregaParametro("@Año", OleDbType.Integer, Date.Today.Year)
                dt1 = objAccesoDatos.EjecutaDataSet(objSp.sp_ConsultaDiarioUrbano)

                objAccesoDatos.LimpiarParametro()
                objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, "U")
                objAccesoDatos.agregaParametro("@Dia", OleDbType.Integer, Date.Today.Day)
                objAccesoDatos.agregaParametro("@Mes", OleDbType.Integer, Date.Today.Month)
                objAccesoDatos.agregaParametro("@Año", OleDbType.Integer, Date.Today.Year)
                dt2 = objAccesoDatos.EjecutaDataSet(objSp.sp_ConsultaCarteraUrbano)

            Else
                objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, "Rural")
                objAccesoDatos.agregaParametro("@Dia", OleDbType.Integer, Date.Today.Day)
                objAccesoDatos.agregaParametro("@Mes", OleDbType.Integer, Date.Today.Month)
                objAccesoDatos.agregaParametro("@Año", OleDbType.Integer, Date.Today.Year)
                dt1 = objAccesoDatos.EjecutaDataSet(objSp.sp_ConsultaDiarioRural)

                objAccesoDatos.LimpiarParametro()
                objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, "R")
                objAccesoDatos.agregaParametro("@Dia", OleDbType.Integer, Date.Today.Day)
                objAccesoDatos.agregaParametro("@Mes", OleDbType.Integer, Date.Today.Month)
                objAccesoDatos.agregaParametro("@Año", OleDbType.Integer, Date.Today.Year)
                dt2 = objAccesoDatos.EjecutaDataSet(objSp.sp_ConsultaCarteraRural)

            End If
            ' DataSet.Merge matches tables by name. When both procedures name their first table
            ' the same way, the cartera rows join the diario rows in Tables(0). ConstruirDT then
            ' expands that combined table.
            dt1.Merge(dt2)
            dt = dt1.Tables(0)

            dt_Ingresados = ConstruirDT(dt, tipo, 0)

        Catch ex As Exception
            MsgBox("Error de cierre: " & ex.ToString)
        Finally
            objAccesoDatos = Nothing
        End Try
        Return dt_Ingresados
    End Function

    ''' <summary>
    ''' Returns Nothing when the table-existence query finds no rows. Otherwise it returns the
    ''' emission amounts built with opcion 1. On an error it shows a message box and returns an
    ''' empty table.
    ''' </summary>
    Public Function ConsultarEmision(ByVal tipo As String) As DataTable
        Dim objAccesoDatos As New ado
        Dim dtOriginal As New DataTable
        Dim dtConsulta As New DataTable

        Try
            objAccesoDatos.TipoBDD = Nombrebdd
            objAccesoDatos.DataSource = servidor
            objAccesoDatos.LimpiarParametro()

            dtOriginal = objAccesoDatos.EjecutaDataTable(objSp.sp_ConsultaExisteTablas)
            If dtOriginal.Rows.Count > 0 Then
                ' This is a whole-string comparison, so only exactly U takes the urban query. A
                ' longer value such as Urbano goes to the rural one, while ConstruirDT still looks
                ' at the first letter.
                If tipo = "U" Then
                    objAccesoDatos.LimpiarParametro()
                    objAccesoDatos.agregaParametro("@TipoUR", OleDbType.Char, tipo)
                    dtOriginal = objAccesoDatos.EjecutaDataTable(objSp.sp_ConsultaEmisionUrbana(0))
                Else
                    objAccesoDatos.LimpiarParametro()
                    objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, tipo)
                    dtOriginal = objAccesoDatos.EjecutaDataTable(objSp.sp_ConsultaEmisionRural)

                End If

                dtConsulta = ConstruirDT(dtOriginal, tipo, 1)
            Else
                dtConsulta = Nothing
            End If
        Catch ex As Exception
            MsgBox("Error de cierre: " & ex.ToString)
        Finally
            objAccesoDatos = Nothing
        End Try
        Return dtConsulta
    End Function

    ''' <summary>
    ''' Linear search for a row whose column 0 equals numero and whose column 1 equals codigo. An
    ''' empty table gives False, which makes GrabarParteDiario insert rather than update.
    ''' </summary>
    Private Function Modifica(ByVal dtParte As DataTable, ByVal numero As String, ByVal codigo As String) As Boolean
        Dim i As Integer
        For i = 0 To dtParte.Rows.Count - 1
            If dtParte.Rows(i)(0) = numero And dtParte.Rows(i)(1) = codigo Then
                Return True
            End If
        Next
        Return False

    End Function

    ''' <summary>
    ''' Same match rule as Modifica, but returns the index of the first matching row, or -1 when
    ''' none matches. GrabarParteDiario calls it only after Modifica has returned True, so the
    ''' result is always a valid row there.
    ''' </summary>
    Private Function IndiceModifica(ByVal dtParte As DataTable, ByVal numero As String, ByVal codigo As String) As Integer
        Dim i As Integer
        For i = 0 To dtParte.Rows.Count - 1
            If dtParte.Rows(i)(0) = numero And dtParte.Rows(i)(1) = codigo Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Writes every row of DT in one transaction and then stores today's closing mark. Either
    ''' everything is committed or everything is rolled back. When a is 0, dtOriginal stays empty,
    ''' so every row is inserted. A non-zero a first loads what was already saved today, so matching
    ''' rows are updated instead. The returned table is the empty one created at the start.
    ''' </summary>
    Public Function GrabarParteDiario(ByVal DT As DataTable, ByVal tipo As String, Optional ByVal stb As StatusBar = Nothing, Optional ByVal pgb As ProgressBar = Nothing, Optional ByVal FRM As Form = Nothing, Optional ByVal a As Short = 0) As DataTable
        Dim objAccesoDatos As New ado
        Dim dtResultado As New DataTable
        Dim dtOriginal As New DataTable
        Dim i, j, k As Integer
        Dim qty As Short
        Dim StrTipo As String
        Dim cadena, fechaActual As String
        Dim r_No As Object

        Try

            objAccesoDatos.TipoBDD = Nombrebdd
            objAccesoDatos.DataSource = servidor

            ' A failed connection throws before a transaction exists. The handler then shows the
            ' error and skips the rollback because r_No is still Nothing.
            If objAccesoDatos.FncConexion() Then

                r_No = objAccesoDatos.IniciaTrans


                ' This query runs on the open transactional connection, so it sees the same
                ' connection state as the writes that follow.
                If a <> 0 Then

                    objAccesoDatos.LimpiarParametro()
                    objAccesoDatos.agregaParametro("@Rubro", OleDbType.VarChar, tipo)
                    objAccesoDatos.agregaParametro("@dia", OleDbType.Integer, Now.Day)
                    objAccesoDatos.agregaParametro("@mes", OleDbType.Integer, Now.Month)
                    objAccesoDatos.agregaParametro("@anio", OleDbType.Integer, Now.Year)
                    dtOriginal = objAccesoDatos.EjecutaDataTableSinConexion(objSp.sp_ConsultaGrabado)

                End If

                ' When pgb is passed, stb and FRM are used as well without their own checks, so
                ' the three must be passed together. Value grows by one per row from whatever it
                ' held before.
                If Not pgb Is Nothing Then
                    pgb.Maximum = DT.Rows.Count
                End If

                For i = 0 To DT.Rows.Count - 1
                    If Not pgb Is Nothing Then
                        pgb.Value += 1
                        stb.Panels(1).Text = "Grabando registro " & i + 1 & " de " & DT.Rows.Count
                        FRM.Refresh()
                    End If

                    ' A row counts as already saved when its title (column 0) and rub_codigo
                    ' (column 5) match a row loaded for today.
                    If Modifica(dtOriginal, DT.Rows(i)(0), DatoNulo(DT.Rows(i)(5))) Then
                        objAccesoDatos.LimpiarParametro()
                        ' Parameters are named @Param0, @Param1 and so on in DT's column order,
                        ' with the type taken from each column's DataType. A column of any other
                        ' type adds no parameter, which shifts the numbering of later parameters.
                        ' Null integers and doubles go through DatoNulo and DatoACero before
                        ' conversion.
                        For j = 0 To DT.Columns.Count - 1
                            StrTipo = DT.Columns(j).DataType.ToString
                            If StrTipo = GetType(String).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.VarChar, DT.Rows(i)(j))
                            ElseIf StrTipo = GetType(Integer).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Integer, CInt(DatoACero(DatoNulo(DT.Rows(i)(j)))))
                            ElseIf StrTipo = GetType(Double).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Double, CDbl(DatoACero(DatoNulo(DT.Rows(i)(j)))))
                            ElseIf StrTipo = GetType(Date).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Date, CDate(DT.Rows(i)(j)).ToShortDateString)
                            End If
                        Next

                        k = IndiceModifica(dtOriginal, DT.Rows(i)(0), DatoNulo(DT.Rows(i)(5)))
                        ' The key of the existing row follows the column parameters. The two
                        ' values are its title and rub_codigo, added in that order under the same
                        ' name.
                        objAccesoDatos.agregaParametro("@Titulo", OleDbType.VarChar, dtOriginal.Rows(k)(0))
                        objAccesoDatos.agregaParametro("@Titulo", OleDbType.VarChar, dtOriginal.Rows(k)(1))
                        ' Splits the stored date text of the existing row by position: characters
                        ' 0-1 are the day, 3-4 the month and 6-9 the year. This only works when
                        ' that text is laid out as dd/MM/yyyy.
                        objAccesoDatos.agregaParametro("@dia", OleDbType.Integer, CInt(dtOriginal.Rows(k)(3).ToString.Substring(0, 2)))
                        objAccesoDatos.agregaParametro("@mes", OleDbType.Integer, CInt(dtOriginal.Rows(k)(3).ToString.Substring(3, 2)))
                        objAccesoDatos.agregaParametro("@anio", OleDbType.Integer, CInt(dtOriginal.Rows(k)(3).ToString.Substring(6, 4)))

                        Try
                            qty = objAccesoDatos.EjecutaNonQueryTrans(objSp.sp_ActualizaParteDiario(DT))
                        Catch ex As Exception
                            Throw
                        End Try
                    Else
                        objAccesoDatos.LimpiarParametro()

                        For j = 0 To DT.Columns.Count - 1
                            StrTipo = DT.Columns(j).DataType.ToString
                            If StrTipo = GetType(String).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.VarChar, DT.Rows(i)(j))
                            ElseIf StrTipo = GetType(Integer).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Integer, CInt(DatoACero(DatoNulo(DT.Rows(i)(j)))))
                            ElseIf StrTipo = GetType(Double).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Double, CDbl(DatoACero(DatoNulo(DT.Rows(i)(j)))))
                            ElseIf StrTipo = GetType(Date).ToString Then
                                objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Date, CDate(DT.Rows(i)(j)).ToShortDateString)
                            End If
                        Next

                        Try
                            qty = objAccesoDatos.EjecutaNonQueryTrans(objSp.sp_InsertaParteDiario(DT))
                        Catch ex As Exception
                            Throw
                        End Try

                    End If

                Next

                ' After all rows are written, the closing mark is stored in the same transaction,
                ' so a failure on it also undoes the rows.
                objAccesoDatos.LimpiarParametro()
                fechaActual = ConstruyeFecha()
                objAccesoDatos.agregaParametro("@fecha", OleDbType.VarChar, fechaActual)

                ' ----- determinando si es cierre de rural ó urbano
                If tipo.Substring(0, 1) = "U" Then
                    ' 0601 marks an urban close and 0602 a rural one. ConsultarYaCerro looks up
                    ' these same codes.
                    objAccesoDatos.agregaParametro("@codigo", OleDbType.VarChar, "0601")
                Else
                    objAccesoDatos.agregaParametro("@codigo", OleDbType.VarChar, "0602")
                End If

                Try
                    qty = objAccesoDatos.EjecutaNonQueryTrans(objSp.sp_InsertaYaCerro)
                Catch ex As Exception
                    Throw
                End Try

            Else
                Throw New ApplicationException("No hay conexión con la base de datos")
            End If

            If Not pgb Is Nothing Then
                pgb.Value = pgb.Maximum
                stb.Text = "Proceso de Cierre Listo..."
            End If

            ' The commit is reached only when every write succeeded. Any exception above jumps to
            ' the rollback instead.
            r_No.Commit()
        Catch ex As Exception
            MsgBox("Error de cierre: " & ex.ToString)
            If Not r_No Is Nothing Then
                r_No.Rollback()
            End If
            If Not stb Is Nothing Then
                stb.Text = "Error.- Proceso Cancelado..."
            End If
        Finally
            objAccesoDatos.FncCierreConexion()
            objAccesoDatos = Nothing
        End Try
        Return dtResultado
    End Function

    ''' <summary>
    ''' Inserts each row of DT in one transaction. Unlike GrabarParteDiario, it does no update
    ''' check, stores no closing mark, and passes integer and double values without null conversion.
    ''' It returns an empty table, and errors are shown in a message box after a rollback.
    ''' </summary>
    Public Function GrabarEmision(ByVal DT As DataTable)
        Dim objAccesoDatos As New ado
        Dim dtOriginal As New DataTable
        Dim i, j As Integer
        Dim qty As Short
        Dim StrTipo As String
        Dim cadena, fechaActual As String
        Dim r_No As Object

        Try
            objAccesoDatos.TipoBDD = Nombrebdd
            objAccesoDatos.DataSource = servidor

            If objAccesoDatos.FncConexion() Then

                r_No = objAccesoDatos.IniciaTrans

                For i = 0 To DT.Rows.Count - 1
                    objAccesoDatos.LimpiarParametro()
                    For j = 0 To DT.Columns.Count - 1
                        StrTipo = DT.Columns(j).DataType.ToString
                        If StrTipo = GetType(String).ToString Then
                            objAccesoDatos.agregaParametro("@Param" & j, OleDbType.VarChar, DT.Rows(i)(j))
                        ElseIf StrTipo = GetType(Integer).ToString Then
                            objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Integer, DT.Rows(i)(j))
                        ElseIf StrTipo = GetType(Double).ToString Then
                            objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Double, DT.Rows(i)(j))
                        ElseIf StrTipo = GetType(Date).ToString Then
                            objAccesoDatos.agregaParametro("@Param" & j, OleDbType.Date, CDate(DT.Rows(i)(j)).ToShortDateString)
                        End If
                    Next

                    Try
                        qty = objAccesoDatos.EjecutaNonQueryTrans(objSp.sp_InsertaParteDiario(DT))
                    Catch ex As Exception
                        Throw
                    End Try
                Next

            Else
                Throw New ApplicationException("No hay conexión con la base de datos")
            End If

            r_No.Commit()
        Catch ex As Exception
            MsgBox("Error de cierre: " & ex.ToString)
            If Not r_No Is Nothing Then
                r_No.Rollback()
            End If
        Finally
            objAccesoDatos.FncCierreConexion()
            objAccesoDatos = Nothing
        End Try
        Return dtOriginal
    End Function

    ''' <summary>
    ''' Rearranges today's short date string into yyyyMMdd by character position. The result is
    ''' correct only when the current culture's short date is laid out as dd/MM/yyyy.
    ''' </summary>
    Private Function ConstruyeFecha() As String
        Dim dia, mes, año As String
        dia = Now.Date.ToShortDateString.Substring(0, 2)
        mes = Now.Date.ToShortDateString.Substring(3, 2)
        año = Now.Date.ToShortDateString.Substring(6, 4)
        Return año & mes & dia
    End Function

    ''' <summary>
    ''' True when the stored closing mark for this area is today or later. False when there is no
    ''' mark or it is earlier. Any exception also gives True.
    ''' </summary>
    Public Function ConsultarYaCerro(ByVal tipo As String) As Boolean
        Dim ResultadoConsulta As Boolean = False
        Dim objAccesoDatos As New ado
        Dim dtResultadoConsulta As New DataTable
        Try
            objAccesoDatos.TipoBDD = Nombrebdd
            objAccesoDatos.DataSource = servidor
            objAccesoDatos.LimpiarParametro()
            ' Only U and R add the @Tipo parameter, and any other value runs the query without it.
            If tipo = "U" Then
                objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, "0601")
            ElseIf tipo = "R" Then
                objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, "0602")
            End If

            dtResultadoConsulta = objAccesoDatos.EjecutaDataTable(objSp.sp_ConsultaYaCerro())
            If dtResultadoConsulta.Rows.Count > 0 Then
                ' The stored mark is read as a number and parsed as yyyyMMdd: characters 0-3 are
                ' the year, 4-5 the month and 6-7 the day.
                Dim StrFecha As String = CInt(dtResultadoConsulta.Rows(0)(0)).ToString
                Dim año, mes, dia As Short
                año = CInt(StrFecha.Substring(0, 4))
                mes = CInt(StrFecha.Substring(4, 2))
                dia = CInt(StrFecha.Substring(6, 2))
                ' Today is checked on its own because the parsed date means midnight, which is
                ' already earlier than Now later the same day. The second test then catches marks
                ' dated after today.
                If año = Now.Year And mes = Now.Month And dia = Now.Day Then
                    ResultadoConsulta = True
                ElseIf (CDate(dia & "/" & mes & "/" & año) > Now) Then
                    ResultadoConsulta = True
                Else
                    ResultadoConsulta = False
                End If
            Else
            End If
        Catch ex As Exception
            ResultadoConsulta = True
        End Try
        Return ResultadoConsulta
    End Function

    ''' <summary>
    ''' Returns True when the first cell of the query result is greater than zero for today's date,
    ''' this tipo and situation A, which is the value ConstruirDT writes. No rows, a zero or an
    ''' error give False.
    ''' </summary>
    Public Function ConsultarContable(ByVal tipo As String) As Boolean
        Dim ResultadoConsulta As Boolean = False
        Dim objAccesoDatos As New ado
        Dim dtResultadoConsulta As New DataTable

        Try
            objAccesoDatos.TipoBDD = Nombrebdd
            objAccesoDatos.DataSource = servidor

            objAccesoDatos.LimpiarParametro()

            objAccesoDatos.agregaParametro("@Tipo", OleDbType.VarChar, tipo)
            objAccesoDatos.agregaParametro("@Dia", OleDbType.Integer, Now.Day)
            objAccesoDatos.agregaParametro("@Mes", OleDbType.Integer, Now.Month)
            objAccesoDatos.agregaParametro("@Año", OleDbType.Integer, Now.Year)
            objAccesoDatos.agregaParametro("@Estado", OleDbType.VarChar, "A")

            dtResultadoConsulta = objAccesoDatos.EjecutaDataTable(objSp.sp_ConsultaContable())
            If dtResultadoConsulta.Rows.Count > 0 Then
                If dtResultadoConsulta.Rows(0)(0) > 0 Then
                    ResultadoConsulta = True
                Else
                    ResultadoConsulta = False
                End If
            Else
                ResultadoConsulta = False
            End If
        Catch ex As Exception
            ResultadoConsulta = False
        End Try
        Return ResultadoConsulta
    End Function

    ''' <summary>
    ''' Builds a one-row wide table from row i of dt, then sends it through ConstruirDT with opcion
    ''' 0 and GrabarParteDiario with a left at 0. The amounts are therefore always inserted, and
    ''' today's closing mark is stored as well.
    ''' </summary>
    Public Sub GrabarNuevos(ByVal dt As DataTable, ByVal i As Short, ByVal TIPO As String, Optional ByVal Estado As String = "N")
        'subrutina para guardar los valores nuevos incrementados en parte diario al hacer nueva emis-manual...
        Dim objAccesoDatos As New ado
        Dim dr As DataRow
        Dim dts, dto As DataTable
        Dim dtt As New DataTable

        ' The order of these columns matters. ConstruirDT reads the title from column 0 and the
        ' status from column 1, and turns each of the six following columns into one row with a
        ' rub_codigo chosen from its name.
        dtt.Columns.Add("TITULO", GetType(String))
        dtt.Columns.Add("ESTADO", GetType(String))
        dtt.Columns.Add("IPU", GetType(String))
        dtt.Columns.Add("SNE", GetType(String))
        dtt.Columns.Add("RSN", GetType(String))
        dtt.Columns.Add("OBS", GetType(String))
        dtt.Columns.Add("ADMI", GetType(String))
        dtt.Columns.Add("BOMB", GetType(String))

        dr = dtt.NewRow

        With dt
            ' Source columns are picked by position: 7 is the title, 2 gives IPU, 3 gives SNE, 19
            ' gives RSN, 18 gives OBS, 15 gives ADMI and 4 gives BOMB. Only columns 3, 15, 18 and
            ' 19 pass through DatoACeroValor. The rounded doubles are stored as text here and
            ' parsed back by ConstruirDT.
            dr(0) = .Rows(i)(7)
            dr(2) = CDbl(Format(CDbl(.Rows(i)(2)), "n2"))
            dr(3) = CDbl(Format(CDbl(DatoACeroValor(.Rows(i)(3))), "n2"))
            dr(7) = CDbl(Format(CDbl(.Rows(i)(4)), "n2"))
            ' The default N is kept by ConstruirDT, while C or D would be written as I.
            dr(1) = Estado
            dr(6) = CDbl(Format(CDbl(DatoACeroValor(.Rows(i)(15))), "n2"))
            dr(5) = CDbl(Format(CDbl(DatoACeroValor(.Rows(i)(18))), "n2"))
            dr(4) = CDbl(Format(CDbl(DatoACeroValor(.Rows(i)(19))), "n2"))
        End With

        dtt.Rows.Add(dr)
        ' Under a rural tipo only IPU, ADMI and BOMB get a rub_codigo, so the SNE, RSN and OBS
        ' rows are saved without one.
        dto = ConstruirDT(dtt, TIPO, 0)
        GrabarParteDiario(dto, TIPO)

    End Sub

End Class
