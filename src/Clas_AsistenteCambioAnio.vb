Imports ManipulaDatos

''' <summary>
''' Pasos del cambio de año de emisión (CatCamA_Asistente): copia histórica de los títulos y de la
''' pista de auditoría en la base GarbeTro del año, paso de los títulos no cobrados a
''' CARTERA_VENCIDA, reportes de cierre, limpieza de las tablas del año y nuevo año de trabajo.
''' Cada paso devuelve True si terminó bien.
''' </summary>
Public Class Clas_AsistenteCambioAnio
    Dim objSql As New Bdd_AsistenteCambioAnio

    Private Function Conexion() As ado
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Return con
    End Function

#Region " Información histórica "
    ''' <summary>
    ''' Crea, si no existen, la base GarbeTro del año y en ella TITULOS_PREDIO, TITULOS_PAGADOS y
    ''' PISTA_AUDITORIA, y copia en ellas los títulos del año (con los datos del contribuyente) y
    ''' la pista de auditoría. La pantalla marca el paso (pcb) cuando devuelve True.
    ''' </summary>
    Public Function crearBaseDatosSQL_historico(ByVal pcb As PictureBox) As Boolean
        Dim con As ado = Conexion()
        Dim base As String = "GarbeTro" & AñoTrabajo
        Dim prefijo As String = ""
        Try
            If Not con.FncConexion() Then Return False
            If Not Existe(con, objSql.sp_consultaDBAmeanio, base) Then
                con.EjecutaNonQuerySinConexion(objSql.sp_creaBaseDatosGarbeTro)
            End If
            ' SQL Server crea y consulta las tablas en la base del año; MariaDB las nombra con ella.
            If Nombrebdd = "MySQL" Then
                prefijo = base & "."
            Else
                con.EjecutaNonQuerySinConexion(" use " & base)
            End If
            If Not Existe(con, objSql.sp_consultaTablaDbAMEaniotitulos_predio, base) Then
                con.EjecutaNonQuerySinConexion(objSql.sp_creaTablaDbAMEaniotitulos_predio)
            End If
            If Not Existe(con, objSql.sp_consultaTablaDbAMEaniotitulos_pagados, base) Then
                con.EjecutaNonQuerySinConexion(objSql.sp_creaTablaDbAMEaniotitulos_pagados)
            End If
            If Not Existe(con, objSql.sp_consultaTablaDbAMEanioPistas, base) Then
                con.EjecutaNonQuerySinConexion(objSql.sp_creaTablaDbAMEaniopistas)
            End If
            Copiar(con, objSql.sp_ConsultaParaCarteraVencida1("TitPr"), prefijo & "TITULOS_PREDIO")
            Copiar(con, objSql.sp_ConsultaParaCarteraVencida2("TitPr"), prefijo & "TITULOS_PREDIO")
            Copiar(con, objSql.sp_ConsultaParaCarteraVencida3("TitPa"), prefijo & "TITULOS_PAGADOS")
            Copiar(con, objSql.sp_ConsultaParaCarteraVencida4("TitPa"), prefijo & "TITULOS_PAGADOS")
            Copiar(con, objSql.sp_generaConsulta("PISTA_AUDITORIA"), prefijo & "PISTA_AUDITORIA")
            Return True
        Catch ex As Exception
            Return False
        Finally
            con.FncCierreConexion()
        End Try
    End Function

    ''' <summary>
    ''' ACCESS no tiene otra base: las tablas del año llevan el año al final del nombre.
    ''' </summary>
    Public Function crearBaseDatosACCESS_historico(ByVal pcb As PictureBox) As Boolean
        Dim con As ado = Conexion()
        Try
            If Not con.FncConexion() Then Return False
            con.EjecutaNonQuerySinConexion(objSql.sp_creaTablaDbAMEaniotitulos_predioACCESS("TITULOS_PREDIO" & AñoTrabajo))
            con.EjecutaNonQuerySinConexion(objSql.sp_creaTablaDbAMEaniopistasACCESS("PISTA_AUDITORIA" & AñoTrabajo))
            Copiar(con, objSql.sp_ConsultaParaCarteraVencida1("TitPr"), "TITULOS_PREDIO" & AñoTrabajo)
            Copiar(con, objSql.sp_ConsultaParaCarteraVencida2("TitPr"), "TITULOS_PREDIO" & AñoTrabajo)
            Copiar(con, objSql.sp_generaConsulta("PISTA_AUDITORIA"), "PISTA_AUDITORIA" & AñoTrabajo)
            Return True
        Catch ex As Exception
            Return False
        Finally
            con.FncCierreConexion()
        End Try
    End Function

    ' True si la consulta de existencia devuelve una fila; la de MariaDB lleva el nombre de la base.
    Private Function Existe(ByVal con As ado, ByVal sentencia As String, ByVal base As String) As Boolean
        con.LimpiarParametro()
        If Nombrebdd = "MySQL" Then con.agregaParametro("@base", OleDb.OleDbType.VarChar, base)
        Existe = con.EjecutaDataTableSinConexion(sentencia).Rows.Count > 0
        con.LimpiarParametro()
    End Function

    ''' <summary>
    ''' Inserta en tabla, por la conexión abierta de con, las filas que la consulta devuelve en la
    ''' base de trabajo y pasan el filtro; cada columna va a la columna del mismo nombre. Devuelve
    ''' cuántas insertó.
    ''' </summary>
    Private Function Copiar(ByVal con As ado, ByVal consulta As String, ByVal tabla As String, Optional ByVal filtro As String = "") As Integer
        Dim ds As DataSet = Conexion().EjecutaDataSet(consulta)
        Dim columna As DataColumn
        For Each fila As DataRow In ds.Tables(0).Select(filtro)
            con.LimpiarParametro()
            For Each columna In ds.Tables(0).Columns
                If fila(columna) IsNot DBNull.Value Then
                    con.agregaParametro("@" & columna.ColumnName, TipoParametro(columna), fila(columna))
                End If
            Next
            con.EjecutaNonQuerySinConexion(objSql.sp_generaInsert(ds, ds.Tables(0).Rows.IndexOf(fila), tabla))
            Copiar += 1
        Next
        con.LimpiarParametro()
    End Function

    Private Function TipoParametro(ByVal columna As DataColumn) As OleDb.OleDbType
        Select Case Type.GetTypeCode(columna.DataType)
            Case TypeCode.DateTime
                Return OleDb.OleDbType.Date
            Case TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                Return OleDb.OleDbType.Decimal
            Case TypeCode.Int16, TypeCode.Int32, TypeCode.Int64
                Return OleDb.OleDbType.Integer
            Case Else
                Return OleDb.OleDbType.VarChar
        End Select
    End Function
#End Region

#Region " Cartera vencida "
    Const NoCobrados As String = "Carve_Estado in ('E', 'N')"

    ''' <summary>
    ''' Pasa a CARTERA_VENCIDA los títulos del año que no se cobraron (estado E urbano, N rural), en
    ''' una transacción: si uno falla no pasa ninguno.
    ''' </summary>
    Public Function cambioACarteraVencida(ByVal stb As StatusBar, ByVal pgb As ProgressBar, ByVal frm As Form) As Boolean
        Dim con As ado = Conexion()
        Dim trans As MySqlConnector.MySqlTransaction = Nothing
        Try
            If Not con.FncConexion() Then Return False
            trans = con.IniciaTrans()
            pgb.Value = 0
            Dim n As Integer = Copiar(con, objSql.sp_ConsultaParaCarteraVencida1("Carve"), "CARTERA_VENCIDA", NoCobrados)
            pgb.Value = pgb.Maximum \ 2
            n += Copiar(con, objSql.sp_ConsultaParaCarteraVencida2("Carve"), "CARTERA_VENCIDA", NoCobrados)
            trans.Commit()
            pgb.Value = pgb.Maximum
            stb.Panels(0).Text = "Cartera vencida: " & n & " títulos del año " & AñoTrabajo
            frm.Refresh()
            Return True
        Catch ex As Exception
            If trans IsNot Nothing Then trans.Rollback()
            Return False
        Finally
            con.FncCierreConexion()
        End Try
    End Function
#End Region

#Region " Reportes "
    ' Títulos cobrados en el año.
    Public Function ReporteDiarios() As Boolean
        Return Imprimir("CobroAnual", objSql.sp_ReporteTitulos, AñoTrabajo & "%", "C", "Q")
    End Function

    Public Function ReporteTituloNoCobrados() As Boolean
        Return Imprimir("TitulosNoCobrados", objSql.sp_ReporteTitulos, AñoTrabajo & "%", "E", "N")
    End Function

    Public Function ReporteCierre_de_emision() As Boolean
        Return Imprimir("CierreEmision", objSql.sp_ReporteCierreEmision, AñoTrabajo & "%")
    End Function

    ' Manda a la impresora el reporte con los datos de la consulta y el año y municipio.
    Private Function Imprimir(ByVal nombre As String, ByVal consulta As String, ByVal ParamArray valores() As Object) As Boolean
        Dim con As ado = Conexion()
        Try
            For Each valor As Object In valores
                con.agregaParametro("@valor", OleDb.OleDbType.VarChar, valor)
            Next
            Dim reporte As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            reporte.ResourceName = nombre & AñoTrabajo
            reporte.SetDataSource(con.EjecutaDataTable(consulta))
            reporte.SetParameterValue("Año", AñoTrabajo)
            reporte.SetParameterValue("Municipio", NombreMunicipio)
            reporte.PrintToPrinter(1, False, 0, 0)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region " Cierre del año "
    ''' <summary>
    ''' Borra de la base de trabajo lo que ya guarda la base del año: sus títulos, los títulos
    ''' pagados y la pista de auditoría.
    ''' </summary>
    Public Function EliminacionTablas() As Boolean
        Dim con As ado = Conexion()
        Dim trans As MySqlConnector.MySqlTransaction = Nothing
        Try
            If Not con.FncConexion() Then Return False
            trans = con.IniciaTrans()
            con.EjecutaNonQueryTrans(objSql.sp_EliminacionRegistros("TITULOS_PAGADOS"))
            con.EjecutaNonQueryTrans(objSql.sp_EliminacionRegistrosTitulos())
            con.EjecutaNonQueryTrans(objSql.sp_EliminacionRegistros("PISTA_AUDITORIA"))
            trans.Commit()
            Return True
        Catch ex As Exception
            If trans IsNot Nothing Then trans.Rollback()
            Return False
        Finally
            con.FncCierreConexion()
        End Try
    End Function

    ''' <summary>
    ''' Avanza el año de trabajo en uno y lo guarda cifrado en PARAMETROS_GENERALES '07', como lo lee
    ''' padre_Load.
    ''' </summary>
    Public Function almacenar_AnioTrab() As Boolean
        Dim con As ado = Conexion()
        Dim nuevoAño As String = CStr(CInt(AñoTrabajo) + 1)
        Try
            con.agregaParametro("@año", OleDb.OleDbType.VarChar, New Clas_encriptar().Encriptar(nuevoAño, "0"))
            If con.EjecutaNonQuery(objSql.sp_ModificarAnioTrab) <> 1 Then Return False
            AñoTrabajo = nuevoAño
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

End Class
