' Builds cadastral and treasury reports from stored queries, either as an Excel workbook filled
' through interop or as a Crystal Reports document. ConsultaGeneral first loads the administrative
' fee into the TasaAdministrativa field and then returns the registry rows. CrearReporte writes
' those rows to a sheet and reads that field for the services column, so on the same instance
' ConsultaGeneral must run before it. ReporteFechas chooses the queries for a report code and runs
' each through ConsultaReporte. It then passes the collected DataSet to CrearReporteCrystal, which
' also reads session names such as Usunombre and NombreMunicipio.
Imports ADODB
Imports LybraVb.Classconexion
Imports ManipulaDatos
Imports System.Data.OleDb
Imports ClasExcel = Microsoft.Office.Interop.Excel
Public Class Clas_RepTesoreria

    Private ObjBdd As New Bdd_Tesoreria
    ''' <summary>
    ''' Holds 0 until ConsultaGeneral sets it; CrearReporte copies it into column 14 for every row
    ''' whose item 18 is not "1".
    ''' </summary>
    Private TasaAdministrativa As Double

    Public Function ConsultaGeneral(ByVal predioUR As String, ByVal ORDEN As String)
        Dim ado As New ManipulaDatos.ado
        Dim dr As DataRow
        Dim ds As New Data.DataTable()  'tabla para almacenar el resultado de la qry
        Dim TasaAdm As New Data.DataTable()
        Dim DsC As New DsCatastro

        ado.TipoBDD = nombrebdd
        ado.DataSource = servidor

        Try
            ' The fee is the first column of the first row returned for code "0203"; an empty
            ' result leaves the fee at 0.
            ado.agregaParametro("@Codigo", OleDbType.VarChar, "0203")
            TasaAdm = ado.EjecutaDataTable(ObjBdd.sp_ConsultaTasa)
            If TasaAdm.Rows.Count > 0 Then
                TasaAdministrativa = DatoACero(TasaAdm.Rows.Item(0).Item(0))
            Else
                TasaAdministrativa = 0
            End If

            ' The same ado object is reused, so the fee parameter must be cleared or it would be
            ' sent with the registry query too.
            ado.LimpiarParametro()
            ado.agregaParametro("@TIPOUR", OleDbType.VarChar, predioUR)
            ' Only the CLAVE ordering gets the bounds, which span every 18-character key of
            ' digits; other orderings send just @TIPOUR.
            If ORDEN = "CLAVE" Then
                ado.agregaParametro("@DESDE", OleDbType.VarChar, "000000000000000000")
                ado.agregaParametro("@HASTA", OleDbType.VarChar, "999999999999999999")
            End If
            ds = ado.EjecutaDataTable(ObjBdd.sp_ConsultaRegistro(ORDEN, "TP", 1, False, "", "", ""))

            ' The result is assigned only on success; on any exception the error is passed on to
            ' the caller.
            ConsultaGeneral = ds

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Ejecuta una consulta de reporte con sus valores en el orden de los ?: una fecha va como
    ''' fecha, un entero como número y lo demás como texto. La tabla lleva el nombre dado.
    ''' </summary>
    Public Function ConsultaReporte(ByVal sentencia As String, ByVal nombre As String, ByVal ParamArray valores() As Object) As Data.DataTable
        Dim ado As New ManipulaDatos.ado
        Dim dt As Data.DataTable

        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor
        ado.LimpiarParametro()
        ' Values are appended in the order given, which must match the order of the query's
        ' placeholders. Long, Double, Decimal and Nothing all fall into the text branch because
        ' only Date and Integer are tested.
        For Each valor As Object In valores
            If TypeOf valor Is Date Then
                ado.agregaParametro("@Fecha", OleDbType.Date, valor)
            ElseIf TypeOf valor Is Integer Then
                ado.agregaParametro("@Numero", OleDbType.Integer, valor)
            Else
                ado.agregaParametro("@Texto", OleDbType.VarChar, valor)
            End If
        Next
        dt = ado.EjecutaDataTable(sentencia)
        ' The name is set after the query because it is how the table is known inside the DataSet
        ' handed to the Crystal report.
        dt.TableName = nombre
        Return dt
    End Function

    ''' <summary>
    ''' Informe de Crystal con las tablas de ds; sus parámetros son el municipio, el usuario y el
    ''' período (desde, hasta).
    ''' </summary>
    Public Function CrearReporteCrystal(ByVal nombre As String, ByVal ds As DataSet, ByVal desde As Date, ByVal hasta As Date) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim rep As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' ReporteFechas passes its report code here, so the report resource must carry exactly
        ' that code as its name.
        rep.ResourceName = nombre
        rep.SetDataSource(ds)
        rep.SetParameterValue("Param_Municipio", NombreMunicipio.ToUpper)
        rep.SetParameterValue("Param_Usuario", Usunombre)
        ' Both dates reach the report as dd/MM/yyyy text, not as date values, so any time part is
        ' dropped.
        rep.SetParameterValue("Param_Desde", Format(desde, "dd/MM/yyyy"))
        rep.SetParameterValue("Param_Hasta", Format(hasta, "dd/MM/yyyy"))
        Return rep
    End Function

    ''' <summary>
    ''' Reporte por fechas de CatTes_SeleccionFechas. La fecha final cuenta entera, hasta las
    ''' 23:59:59. Los reportes de títulos traen una tabla por tipo de predio, según el último
    ''' carácter del número de título (U urbano, R rural).
    ''' </summary>
    Public Function ReporteFechas(ByVal codigo As String, ByVal desde As Date, ByVal hasta As Date) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ds As New DataSet
        Dim dt As Data.DataTable
        Dim dia As Date
        ' The end moves to the last second of its day. A hasta of 14:00 on a given day becomes
        ' 23:59:59 on that day, so records from later that afternoon are still counted.
        Dim fin As Date = hasta.Date.AddDays(1).AddSeconds(-1)

        desde = desde.Date
        Select Case codigo
            Case "INGRESOS"
                ds.Tables.Add(ConsultaReporte(ObjBdd.sp_PrediosIngresadosRango, "Predios", desde, fin))
            Case "EMITIDOS"
                ds.Tables.Add(ConsultaReporte(ObjBdd.sp_TitulosEmitidosRango, "Titulos", desde, fin))
            Case "DESMARCADOS"
                ' The query uses the period twice, so desde and fin are supplied twice, in
                ' placeholder order.
                ds.Tables.Add(ConsultaReporte(ObjBdd.sp_ConsultaDesmarcadoRango(AñoTrabajo), "Desmarcados", desde, fin, desde, fin))
            Case Else
                ' Tables are added for U first and then R, with the type in each table name. A
                ' code that matches no case adds nothing, and the report is still built from an
                ' empty DataSet.
                For Each tipo As String In New String() {"U", "R"}
                    Select Case codigo
                        Case "COBRO_RANGO"
                            ' La consulta es de un día: se repite para cada día del período.
                            dt = New Data.DataTable("Cobrados " & tipo)
                            dia = desde
                            ' desde is at midnight and fin at 23:59:59, so every day of the
                            ' period, the last included, is queried once. A three-day period runs
                            ' three queries merged into one table; the empty table takes its
                            ' columns from the first merge.
                            Do While dia <= fin
                                ' Day, month and year are Integers, so they go in as numeric
                                ' parameters, with each set repeated for the second half of the
                                ' query.
                                dt.Merge(ConsultaReporte(ObjBdd.sp_CobradosCaja(AñoTrabajo), "Cobrados " & tipo, tipo, dia.Day, dia.Month, dia.Year, tipo, dia.Day, dia.Month, dia.Year))
                                dia = dia.AddDays(1)
                            Loop
                            ds.Tables.Add(dt)
                        Case "BAJAS_RANGO"
                            ds.Tables.Add(ConsultaReporte(ObjBdd.sp_ConsultaBajasRango(AñoTrabajo), "Bajas " & tipo, tipo, desde, fin, tipo, desde, fin))
                        Case "NO_COBRADOS"
                            ' desde is used in building the SQL text rather than as a parameter;
                            ' only the type and working year are bound.
                            ds.Tables.Add(ConsultaReporte(ObjBdd.sp_NoCobrados(AñoTrabajo, desde), "No cobrados " & tipo, tipo, AñoTrabajo, tipo, AñoTrabajo))
                            ds.Tables.Add(ConsultaReporte(ObjBdd.sp_NoCobradosCARTERA_VENCIDA(desde), "Cartera no cobrada " & tipo, tipo, AñoTrabajo, tipo, AñoTrabajo))
                    End Select
                Next
        End Select
        ' The original hasta, not fin, is passed on; since the report shows only the date, both
        ' would print the same.
        Return CrearReporteCrystal(codigo, ds, desde, hasta)
    End Function

    ''' <summary>
    ''' Returns the visible Excel application with the filled workbook, or Nothing after a failure.
    ''' The status bar must be given whenever the progress bar is, because both are updated
    ''' together.
    ''' </summary>
    Public Function CrearReporte(ByVal dt As Data.DataTable, Optional ByVal pgb As ProgressBar = Nothing, Optional ByVal stb As StatusBar = Nothing, Optional ByVal frm As Form = Nothing)
        Dim newEx As New ClasExcel.Application
        Dim NewLi As ClasExcel.Workbook
        Dim NewHo As ClasExcel.Worksheet
        Dim Rango As ClasExcel.Range
        Dim RangoTit1 As ClasExcel.Range
        Dim RangoTit2 As ClasExcel.Range
        ' Data starts at row 8, so the row counter y runs from 8 to the record count plus 8.
        Dim i, y, k, suma As Integer
        Dim DocAux As String


        ' para generear el libro de excel
        newEx.DisplayAlerts = False
        ' Excel is shown before filling, so the user sees rows appear while the loop runs.
        newEx.Visible = True

        NewLi = newEx.Workbooks.Add

        'Se determina cual sera la hoja activa
        NewHo = NewLi.Worksheets(1)

        If pgb IsNot Nothing Then
            pgb.Minimum = 0
            ' The extra 400 covers the fixed steps of 50 and 150 plus one step per row, so the
            ' value never passes Maximum before it is set to Maximum at the end.
            pgb.Maximum = dt.Rows.Count + 400
            pgb.Value = 0
        End If

        If pgb IsNot Nothing Then pgb.Value = 50

        Try
            With NewHo  'esta es la hoja que se va a exportar a excel
                .PageSetup.Orientation = ClasExcel.XlPageOrientation.xlLandscape
                .PageSetup.LeftMargin = 15
                .PageSetup.RightMargin = 5
                .PageSetup.Zoom = 75
                .PageSetup.CenterFooter = "Página &P"
                .Cells.Font.Name = "Verdana"

                RangoTit1 = .Range("B1:I1")
                RangoTit1.Merge()
                RangoTit1.Value = NombreMunicipio.ToUpper()
                RangoTit1.Font.Bold = True
                RangoTit1.Font.Size = 12
                RangoTit1.HorizontalAlignment = ClasExcel.XlHAlign.xlHAlignCenter

                RangoTit2 = .Range("B2:I2")
                RangoTit2.Merge()
                RangoTit2.Value = "REGISTROS CATASTRALES GENERALES"
                RangoTit2.Font.Bold = True
                RangoTit2.Font.Size = 11
                RangoTit2.HorizontalAlignment = ClasExcel.XlHAlign.xlHAlignCenter

                If pgb IsNot Nothing Then pgb.Value = 150

                Rango = .Range("A4:B4")
                Rango.Merge()
                Rango.Value = "Usuario:  " & Usunombre
                Rango.Font.Size = 8

                .Cells.HorizontalAlignment = ClasExcel.XlHAlign.xlHAlignCenter
                .Range("A5:AA7").Font.Bold = True
                ' Columns A to D are formatted as text before any values are written, so keys and
                ' names keep their exact characters, leading zeros included.
                .Range("A:D").NumberFormat = "@"

                .Cells(5, 1) = "Clave Catastral"            '1
                .Cells(5, 2) = "Propietario"                '2
                .Cells(5, 3) = "Ubicación Predio"           '3
                .Cells(5, 4) = "Area Terreno"                '4
                .Cells(5, 5) = "Avalúo Terreno"              '5
                .Cells(5, 6) = "Area Edificación"            '6
                .Cells(5, 7) = "Avalúo Edificación"          '7
                .Cells(5, 8) = "Avalúo Propiedad"          '8
                .Cells(5, 9) = "Rebajas/Deducciones"          '9
                .Cells(5, 10) = "Impuesto Predial"           '10
                .Cells(5, 11) = "Bomberos"                  '11
                .Cells(5, 12) = "Construccion Obsoleta"         '12
                .Cells(5, 13) = "Solar no Edificado"            '13
                .Cells(5, 14) = "Servicios Administrativos" '14
                .Cells(5, 15) = "Valor Titulo"             '15



                i = 8
                k = 8
                DocAux = ""
                ' Rows 5 to 7 hold the headers, so data starts on row 8.
                y = 8
                For i = 0 To dt.Rows.Count - 1

                    If pgb IsNot Nothing Then
                        pgb.Value = pgb.Value + 1
                        stb.Text = "Predio: " & (i + 1) & " de " & CStr(dt.Rows.Count)
                    End If

                    ' Column 2 comes from item 2; item 1 of the query result is not exported.
                    .Cells(y, 1) = (dt.Rows(i).Item(0))
                    .Cells(y, 2) = (dt.Rows(i).Item(2))
                    .Cells(y, 3) = (dt.Rows(i).Item(3))
                    .Cells(y, 4) = Format(CDbl(DatoACero(dt.Rows(i).Item(4))), "n2")
                    .Cells(y, 5) = Format(CDbl(DatoACero(dt.Rows(i).Item(5))), "n2")
                    .Cells(y, 6) = Format(CDbl(DatoACero(dt.Rows(i).Item(6))), "n2")
                    ' The building appraisal shown is items 7 and 10 added. For example, 12000 and
                    ' 3000 print as 15,000.00.
                    .Cells(y, 7) = Format(CDbl(DatoACero(dt.Rows(i).Item(7))) + CDbl(DatoACero(dt.Rows(i).Item(10))), "n2")
                    .Cells(y, 8) = Format(CDbl(DatoACero(dt.Rows(i).Item(12))), "n2")
                    ' Deductions are derived as item 12 minus item 20. For example, 10000 and 9500
                    ' give 500.00.
                    .Cells(y, 9) = Format(CDbl(DatoACero(dt.Rows(i).Item(12))) - CDbl(DatoACero(dt.Rows(i).Item(20))), "n2")
                    .Cells(y, 10) = Format(CDbl(DatoACero(dt.Rows(i).Item(13))), "n2")
                    .Cells(y, 11) = Format(CDbl(DatoACero(dt.Rows(i).Item(14))), "n2")
                    .Cells(y, 12) = Format(CDbl(DatoACero(dt.Rows(i).Item(15))), "n2")
                    .Cells(y, 13) = Format(CDbl(DatoACero(dt.Rows(i).Item(16))), "n2")
                    ' Item 18 equal to "1" exempts the row from the administrative fee.
                    If dt.Rows(i).Item(18) = "1" Then
                        .Cells(y, 14) = 0.0F
                    Else
                        .Cells(y, 14) = TasaAdministrativa
                    End If

                    .Cells(y, 15) = Format(CDbl(DatoACero(dt.Rows(i).Item(19))), "n2")

                    y = y + 1                                             ' linea del excel
                Next

                ' After the loop y points one row past the last record, so these ranges include
                ' one empty row.
                .Range("A1", "AA" & CStr(y)).Font.Size = 6
                .Range("A5", "AA" & CStr(y)).Columns.AutoFit()
                .Range("D5", "O" & CStr(y)).Columns.ColumnWidth = 8.3
                .Range("A5", "O5").Rows.RowHeight = 23.3
                .Range("A5", "O5").WrapText = True
                .Range("b8", "c" & y).HorizontalAlignment = ClasExcel.XlHAlign.xlHAlignLeft

                If pgb IsNot Nothing Then
                    pgb.Value = pgb.Maximum
                    stb.Text = "Listo, " & CStr(dt.Rows.Count) & " predio Procesados.- Proceso Terminado "
                End If

                .Range("E:W").NumberFormat = "0.00"

            End With

        Catch ex As Exception

            ' On any error the user is warned and Excel is closed, so the caller receives Nothing
            ' instead of a half-built workbook.
            MsgBox("Error: No se ha podido mostrar el reporte, consulte con el Adminsitrador", MsgBoxStyle.Exclamation)
            If newEx IsNot Nothing Then
                newEx.Quit()
                newEx = Nothing
            End If
        Finally
            NewHo = Nothing
            NewLi = Nothing
            NewHo = Nothing

        End Try
        Return newEx


    End Function


End Class
