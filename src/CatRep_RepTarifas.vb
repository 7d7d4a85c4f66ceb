' Builds a report of property records with their appraised values and three tariff amounts, and
' opens it as a formatted Excel sheet. Pressing print queries the properties that match the key,
' type and domain filters, runs a liquidation for each one, joins the resulting values back to the
' properties while keeping only values inside a chosen range, and writes the joined table to a
' temporary tab-separated file. Word opens that file and copies it through the clipboard into a
' new Excel workbook, where it is laid out, totalled and given tariff formulas. The combo handlers
' keep the filter fields in step with the selections, and one progress bar spans the liquidation,
' join and writing passes.
Imports ManipulaDatos

Public Class CatRep_RepTarifas
    Dim tipo As String
    Dim con As New ado
    Dim Objsp As New Bdd_Determinacion
    Dim p As Point
    ''' <summary>
    ''' Properties returned by the query; column 0 is the key used for both liquidation and the
    ''' join, column 1 goes to RUC/CI and column 2 to the name.
    ''' </summary>
    Dim dt_PrediosNJ As DataTable
    ''' <summary>
    ''' Value rows collected by the liquidation pass; DTMerge matches them to properties by column 0
    ''' and reads columns 1, 3, 4 and 9 to 15.
    ''' </summary>
    Dim dt_ValoresPredio As DataTable
    ''' <summary>
    ''' Joined report table, rebuilt on every query; only its first eleven columns are written to
    ''' the sheet.
    ''' </summary>
    Dim DT_UNIDA As DataTable
    ''' <summary>
    ''' Base amount read from general parameter 0205 at load; range options 3 and 4 in cmb_BI use 25
    ''' times this value as their threshold.
    ''' </summary>
    Dim RBU As Double
    Dim claveDominio As String
    ''' <summary>
    ''' Despite the names, claveBIMayor is the inclusive lower bound and claveBImenor the inclusive
    ''' upper bound that DTMerge applies.
    ''' </summary>
    Dim claveBIMayor As Double
    Dim claveBImenor As Double
    ''' <summary>
    ''' Column of the value rows tested against those bounds: 1 is the value copied to BI, 12 the
    ''' one copied to ValorCom.
    ''' </summary>
    Dim indiceCol As Int16
    Dim ClavePropietario As String
    Private Sub CatRep_RepTarifas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clas As New Clas_Determinacion
        RBU = clas.ConsultarParametrogeneral("0205")
        claveDominio = "TODOS"
        ClavePropietario = "0"
        cmb_TipoPredio.Items.Clear()
        If tipoPredialArchivo = "U" Then
            cmb_TipoPredio.Items.Add("URBANO")
        ElseIf tipoPredialArchivo = "R" Then
            cmb_TipoPredio.Items.Add("RURAL")
        ElseIf tipoPredialArchivo = "I" Then
            cmb_TipoPredio.Items.Add("URBANO")
            cmb_TipoPredio.Items.Add("RURAL")
        End If

        cmb_TipoPredio.SelectedIndex = 0
        ' Setting SelectedIndex on cmb_dominioVal and cmb_BI raises their change handlers, and
        ' those handlers first set the domain and range filter fields.
        cmb_dominioVal.SelectedIndex = 0
        cmb_BI.SelectedIndex = 0
        cmb_TipoPredio.Focus()
    End Sub

    Private Function ConsultarPrediosNJ(Optional ByVal CLAVE As String = "", Optional ByVal TipoPredio As String = "TODOS", Optional ByVal dominio As String = "TODOS") As Boolean
        Dim re As New Bdd_Reportes
        Try
            con.TipoBDD = Nombrebdd
            con.DataSource = servidor
            con.LimpiarParametro()
            con.agregaParametro("@clave", OleDb.OleDbType.VarChar, CLAVE & "%")
            If TipoPredio <> "TODOS" Then con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, TipoPredio)
            If dominio <> "TODOS" Then con.agregaParametro("@dominio", OleDb.OleDbType.VarChar, dominio)
            pgb_Valorando.Minimum = 0
            dt_PrediosNJ = con.EjecutaDataTable(re.sp_PrediosNJ(CLAVE, TipoPredio, dominio))
            ' The bar covers three passes over the same count: n liquidations in Emitir, n
            ' properties in DTMerge and at most n written rows; 40 properties give a maximum of
            ' 120.
            pgb_Valorando.Maximum = (dt_PrediosNJ.Rows.Count + dt_PrediosNJ.Rows.Count + dt_PrediosNJ.Rows.Count)
            pgb_Valorando.Value = 0
            ' Column order is positional: DTMerge fills indices 0 to 13 and generaExcelTXT writes
            ' indices 0 to 10, so inserting a column shifts both.
            DT_UNIDA = New DataTable("UNIDA")
            With DT_UNIDA
                .Columns.Add("Nº", GetType(System.String))
                .Columns.Add("ClaveCatastral", GetType(System.String))
                .Columns.Add("nombre", GetType(System.String))
                .Columns.Add("RUC/CI", GetType(System.String))
                .Columns.Add("Terreno", GetType(System.Double))
                .Columns.Add("Edificacion", GetType(System.Double))
                .Columns.Add("Inversion", GetType(System.Double))
                .Columns.Add("ObrasInter", GetType(System.Double))
                .Columns.Add("Cultivos", GetType(System.Double))
                .Columns.Add("ValorCom", GetType(System.Double))
                .Columns.Add("BI", GetType(System.Double))
                .Columns.Add("Tadmi", GetType(System.Double))
                .Columns.Add("SNE", GetType(System.Double))
                .Columns.Add("Bomberos", GetType(System.Double))
            End With
            ' Emitir must run first because it fills dt_ValoresPredio, which DTMerge reads.
            Emitir()

            DTMerge(claveBIMayor, claveBImenor)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Liquidates each queried property in turn with one Clas_Determinacion instance, then takes
    ''' its accumulated DtValoresDeterminacion as the value table. The property type text is set on
    ''' the instance before its tables load.
    ''' </summary>
    Private Sub Emitir()
        Dim clas As New Clas_Determinacion
        Dim bdd As New Bdd_Determinacion
        Dim Respuesta As MsgBoxResult
        Dim con1 As New ado
        Try
            clas.TipoPredio_ProcesoLiq = cmb_TipoPredio.Text
            ' If the tables fail to load, the catch passes the error on to the caller, which shows
            ' the error message.
            If clas.CargarDTs1("", AñoTrabajo) = False Then
                Throw New Exception
            End If
            con1.TipoBDD = Nombrebdd
            con1.DataSource = servidor
            con1.LimpiarParametro()
            With dt_PrediosNJ
                If .Rows.Count > 0 Then
                    For i = 0 To .Rows.Count - 1
                        Me.Refresh()
                        ' Column 0 of each property row is the key given to the liquidation; the
                        ' refresh and status text keep the form repainting during the loop.
                        clas.ProcesoLiquidar2(.Rows(i).Item(0), "Emision")
                        pgb_Valorando.Value += 1
                        stb_cantidad.Text = "Calculando Valores: " + pgb_Valorando.Value.ToString + " procesos de " + pgb_Valorando.Maximum.ToString + " procesos"

                    Next
                End If
            End With
            dt_ValoresPredio = clas.DtValoresDeterminacion
            Exit Sub
        Catch EX As Exception
            Throw New Exception("Ha ocurrido un error en el Proceso, vuelva a procesar previa verificación de las datos Catastrales", EX)
        Finally
            clas = Nothing
            con1 = Nothing
            bdd = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Nested-loop join of properties to value rows on column 0 that keeps a match only when its
    ''' indiceCol value lies within the inclusive bounds; kept rows are numbered from 1. With RBU
    ''' 400 and option 3 the bounds are 10000 to 999999999.99 on column 12, so a value of 9999.99 is
    ''' dropped. A property with several matching value rows yields several report rows.
    ''' ConsultarPrediosNJ passes both bounds, so the defaults do not apply there.
    ''' </summary>
    Private Sub DTMerge(Optional ByVal BImayor2 As Double = 0.0, Optional ByVal BImenor2 As Double = 999999999.99)
        Dim cont As Integer = 0
        Dim y, x As Integer
        Dim dr As DataRow
        With dt_PrediosNJ
            For y = 0 To .Rows.Count - 1
                For x = 0 To dt_ValoresPredio.Rows.Count - 1
                    If .Rows(y).Item(0) = dt_ValoresPredio.Rows(x).Item(0) Then
                        If dt_ValoresPredio.Rows(x).Item(indiceCol) >= BImayor2 And dt_ValoresPredio.Rows(x).Item(indiceCol) <= BImenor2 Then
                            dr = DT_UNIDA.NewRow()
                            cont = cont + 1
                            dr(0) = cont
                            dr(1) = .Rows(y).Item(0)
                            dr(2) = .Rows(y).Item(2)
                            dr(3) = .Rows(y).Item(1)
                            ' Source columns are mapped out of order: 9, 10, 11, 13 and 14 fill
                            ' Terreno through Cultivos, 12 fills ValorCom and 1 fills BI.
                            dr(4) = dt_ValoresPredio.Rows(x).Item(9)
                            dr(5) = dt_ValoresPredio.Rows(x).Item(10)
                            dr(6) = dt_ValoresPredio.Rows(x).Item(11)
                            dr(7) = dt_ValoresPredio.Rows(x).Item(13)
                            dr(8) = dt_ValoresPredio.Rows(x).Item(14)
                            dr(9) = dt_ValoresPredio.Rows(x).Item(12)
                            dr(10) = dt_ValoresPredio.Rows(x).Item(1)
                            dr(11) = dt_ValoresPredio.Rows(x).Item(15)
                            ' These last two are formatted to two decimals with grouping before
                            ' storage; neither column is written to the sheet.
                            dr(12) = Format(dt_ValoresPredio.Rows(x).Item(3), "n2")
                            dr(13) = Format(dt_ValoresPredio.Rows(x).Item(4), "n2")
                            DT_UNIDA.Rows.Add(dr)
                        End If
                    End If
                Next
                ' Progress advances once per property, not once per match.
                Me.Refresh()
                pgb_Valorando.Value += 1
                stb_cantidad.Text = "Configurando valores: " + pgb_Valorando.Value.ToString + " procesos de " + pgb_Valorando.Maximum.ToString + " procesos"
            Next
        End With

    End Sub

    Private Sub cmb_dominioVal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_dominioVal.SelectedIndexChanged
        If cmb_dominioVal.Text <> "TODOS" Then
            If cmb_dominioVal.Text = "PUBLICO" Then
                claveDominio = "1"
            ElseIf cmb_dominioVal.Text = "PRIVADO" Then
                claveDominio = "2"
            End If
        Else
            claveDominio = "TODOS"
        End If
    End Sub

    Private Sub txt_Clave_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Clave.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a fresh instance in the same MDI parent and closes this one, so every filter and table
    ''' returns to its initial state.
    ''' </summary>
    Private Sub btn_nuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_nuevo.Click
        Dim frm As New CatRep_RepTarifas
        frm.MdiParent = Me.MdiParent
        frm.Show()
        Me.Close()
    End Sub

    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        ' The trimmed key text becomes the prefix pattern for the query.
        If ConsultarPrediosNJ(txt_Clave.Text.Trim, cmb_TipoPredio.Text, claveDominio) = False Then
            Exit Sub
        End If
        generaExcelTXT()
    End Sub
    ''' <summary>
    ''' Writes the report as tab-separated text with one sheet row per line, moves it into Excel
    ''' through Word and the clipboard, and formats it there. The text layout fixes the sheet rows:
    ''' 1 municipality, 2 title, 3 user and date, 4 tariff headings and 5 rates in columns L to N, 6
    ''' the Totales label, 7 column headings, and data from row 8.
    ''' </summary>
    Private Sub generaExcelTXT()
        Dim sw As IO.StreamWriter = Nothing
        Dim WOrdNeW As Word.Application = Nothing
        Try
            sw = New IO.StreamWriter("C:\TempTestTarf.doc")
            sw.Write(NombreMunicipio + vbNewLine)
            Dim Libro As Excel.Application
            Dim Sheet As Excel.Worksheet
            Dim Hoja As Excel.Workbook
            sw.Write("REPORTE DE VALIDACION DE REGISTROS PREDIALES - " + cmb_TipoPredio.Text.ToUpper + vbNewLine)
            sw.Write("Usuario:  " + Usunombre + tab + tab + tab + tab + "Fecha de impresión:  " + DateTime.Now + vbNewLine)
            ' Eleven tabs put the tariff headings and rates in column L, the twelfth column, which
            ' the formulas below read as $L$5, $M$5 and $N$5.
            sw.Write(tab + tab + tab + tab + tab + tab + tab + tab + tab + tab + tab + "TARIFA 1" + tab + "TARIFA 2" + tab + "TARIFA 3" + vbNewLine)
            ' CStr uses the current culture's decimal separator.
            sw.Write(tab + tab + tab + tab + tab + tab + tab + tab + tab + tab + tab + CStr((0.00025)) + tab + CStr((0.00035)) + tab + CStr((0.0005)) + vbNewLine)


            sw.Write(tab + tab + tab + "Totales" + vbNewLine)

            sw.Write("Nº" + tab)
            sw.Write("Clave Catastral" + tab)
            sw.Write("Nombres" + tab)
            sw.Write("RUC/CI" + tab)
            sw.Write("V. Terr." + tab)
            sw.Write("V. Edif." + tab)
            sw.Write("Ot. invers." + tab)
            sw.Write("Ob. Inter" + tab)
            sw.Write("V. cult." + tab)
            sw.Write("V. Propiedad" + tab)
            sw.Write("BI" + tab)
            If cmb_TipoPredio.Text = "RURAL" Then
                sw.Write("IPR 1" + tab)
                sw.Write("IPR 2" + tab)
                sw.Write("IPR 3" + tab)
            Else
                sw.Write("IPU 1" + tab)
                sw.Write("IPU 2" + tab)
                sw.Write("IPU 3" + tab)
            End If

            sw.Write(vbNewLine)
            Dim i, j As Integer
            ' cont starts at the first data row and ends one past the last; with 3 rows it ends at
            ' 11, and the data sit in rows 8 to 10.
            Dim cont As Integer = 8
            With DT_UNIDA
                For i = 0 To DT_UNIDA.Rows.Count - 1
                    For j = 0 To DT_UNIDA.Columns.Count - 1
                        ' Only indices 0 to 10 (A to K) are written, so Tadmi, SNE and Bomberos
                        ' are left out and columns L to N are filled by formulas. The first four
                        ' values are written as they are and the rest with two fixed decimals.
                        If j + 1 <= 11 Then
                            If j < 4 Then
                                sw.Write(DatoACeroValor(.Rows(i).Item(j)) + tab)
                            Else
                                sw.Write(Format((DatoACeroValor(.Rows(i).Item(j))), "fixed") + tab)
                            End If
                        End If
                    Next
                    sw.Write(vbNewLine)
                    cont += 1
                    Me.Refresh()
                    pgb_Valorando.Value += 1
                    stb_cantidad.Text = "Escribiendo en Excel: " + pgb_Valorando.Value.ToString + " procesos de " + pgb_Valorando.Maximum.ToString + " procesos"
                Next
            End With

            sw.Close()
            ' Word only opens the text file and puts all of it on the clipboard; Excel then pastes
            ' it as Unicode text starting at A1.
            WOrdNeW = CreateObject("Word.Application", "")
            ''------------OPEN A DOCUMENT
            WOrdNeW.Visible = False
            WOrdNeW.DisplayAlerts = Word.WdAlertLevel.wdAlertsNone
            Dim wsOpen As Word.Document
            wsOpen = WOrdNeW.Documents.Open(FileName:="C:\TempTestTarf.doc")

            wsOpen.Select()
            WOrdNeW.Selection.Select()
            WOrdNeW.Selection.Copy()
            Libro = New Excel.Application
            Libro.DisplayAlerts = False
            Hoja = Libro.Workbooks.Add 'nos crea la hoja
            Sheet = Hoja.Worksheets(1)
            Sheet.Visible = Excel.XlSheetVisibility.xlSheetVisible
            ' Columns A to D are set to text before pasting, so keys and identity numbers keep
            ' their leading zeros.
            Sheet.Range("A:D").NumberFormat = "@"
            Sheet.Range("A1").Select()
            Sheet.PasteSpecial("Texto Unicode", False, False)

            ' Word is closed and the temporary file deleted before formatting, so a failure in the
            ' inner block leaves only Excel to clean up.
            wsOpen.Close()
            WOrdNeW.Quit()
            WOrdNeW = Nothing 'collect and clean word process from system
            IO.File.Delete("C:\TempTestTarf.doc")
            ' Formatting errors show their own message and quit Excel; errors before this point
            ' reach the outer handler, which closes the writer and Word instead.
            Try
                With Sheet.PageSetup
                    .Orientation = Excel.XlPageOrientation.xlLandscape
                    .TopMargin = 15
                    .BottomMargin = 15
                    .LeftMargin = 15
                    .RightMargin = 5
                    .Zoom = 93
                    .CenterFooter = "Página &P"
                End With
                Sheet.Cells.Font.Name = "Verdana"
                Libro.Visible = True
                With Sheet.Range("A1:n1")
                    .Merge()
                    .Font.Bold = True
                    .Font.Size = 13

                End With
                With Sheet.Range("A2:N2")
                    .Merge()
                    .Font.Bold = True
                    .Font.Size = 12
                End With
                With Sheet.Range("A3:B3")
                    .Merge()
                    .Font.Size = 8
                End With
                With Sheet.Range("e3:g3")
                    .Merge()
                    .Font.Size = 9
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
                End With
                Sheet.Cells.HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
                Sheet.Range("A5:N7").Font.Bold = True
                Sheet.Range("A5:N7").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                Sheet.Range("A5:N7").Borders(Excel.XlBordersIndex.xlEdgeBottom).LineStyle = Excel.XlLineStyle.xlContinuous
                Sheet.Range("A5:N7").Borders(Excel.XlBordersIndex.xlEdgeLeft).LineStyle = Excel.XlLineStyle.xlContinuous
                Sheet.Range("A5:N7").Borders(Excel.XlBordersIndex.xlEdgeRight).LineStyle = Excel.XlLineStyle.xlContinuous
                Sheet.Range("A5:N7").Borders(Excel.XlBordersIndex.xlEdgeTop).LineStyle = Excel.XlLineStyle.xlContinuous
                Sheet.Range("A5:N7").Borders(Excel.XlBordersIndex.xlInsideVertical).LineStyle = Excel.XlLineStyle.xlContinuous
                ' Ranges ending at cont include the empty row after the data.
                Sheet.Range("A1", "w" & cont).Font.Size = 6
                Sheet.Range("A1", "w" & cont).Columns.AutoFit()
                Sheet.Range("c7", "c" & cont).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                Sheet.Range("d7", "d" & cont).HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                Sheet.Range("B1:I1").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                Sheet.Range("B2:I2").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter

                ' Row 6 holds the column totals, on the same line as the Totales label; the sums
                ' run to row cont, one past the data, and that empty row adds nothing.
                Sheet.Cells(6, 5).Formula = "=SUM(e8:e" & cont & ")"
                Sheet.Cells(6, 6).Formula = "=SUM(f8:f" & cont & ")"
                Sheet.Cells(6, 7).Formula = "=SUM(g8:g" & cont & ")"
                Sheet.Cells(6, 8).Formula = "=SUM(h8:h" & cont & ")"
                Sheet.Cells(6, 9).Formula = "=SUM(i8:i" & cont & ")"
                Sheet.Cells(6, 10).Formula = "=SUM(j8:j" & cont & ")"
                Sheet.Cells(6, 11).Formula = "=SUM(k8:k" & cont & ")"

                ' Filling a range with one relative formula makes each row use its own K value, so
                ' row 9 gets K9*$L$5. A BI of 10000 gives 2.5, 3.5 and 5 in L, M and N at rates
                ' 0.00025, 0.00035 and 0.0005. The range ends at cont-1, the last data row.
                Sheet.Range("L8", "L" & (cont - 1)).Formula = "=(k8)*$L$5"
                Sheet.Range("L8", "L" & (cont - 1)).Font.Bold = True
                Sheet.Range("M8", "M" & (cont - 1)).Formula = "=(k8)*$M$5"
                Sheet.Range("M8", "M" & (cont - 1)).Font.Bold = True
                Sheet.Range("N8", "N" & (cont - 1)).Formula = "=(k8)*$N$5"
                Sheet.Range("N8", "N" & (cont - 1)).Font.Bold = True

                Sheet.Cells(6, 12).Formula = "=SUM(L8:L" & cont & ")"
                Sheet.Cells(6, 13).Formula = "=SUM(M8:M" & cont & ")"
                Sheet.Cells(6, 14).Formula = "=SUM(N8:N" & cont & ")"
                Sheet.Range("E:W").NumberFormat = "0.00"
                ' The rates in row 5 get five decimals after the general two-decimal format, so
                ' 0.00025 does not show as 0.00.
                Sheet.Cells(5, 12).NumberFormat = "0.00000"
                Sheet.Cells(5, 13).NumberFormat = "0.00000"
                Sheet.Cells(5, 14).NumberFormat = "0.00000"
                Sheet.Range("L5:N5").Font.Size = 7
                Sheet.Range("L4:N4").Font.Bold = True

                Me.Refresh()
                ' The bar is set to its maximum because the writing pass counts only the filtered
                ' rows.
                pgb_Valorando.Value = pgb_Valorando.Maximum
                stb_cantidad.Text = "Listo"

            Catch ex As Exception
                MsgBox("Error: No se ha podido mostrar el reporte, consulte con el Adminsitrador", MsgBoxStyle.Exclamation)
                If Not Libro Is Nothing Then
                    Libro.Quit()
                    Libro = Nothing
                End If
            Finally
                Sheet = Nothing
                Hoja = Nothing
                Sheet = Nothing
            End Try
        Catch ex As Exception
            ' Closes the writer and quits Word if they were created, so neither the file handle
            ' nor a hidden Word process stays open.
            If sw IsNot Nothing Then sw.Close()
            If WOrdNeW IsNot Nothing Then
                WOrdNeW.Quit()
                WOrdNeW = Nothing
            End If
            MsgBox("Error: No se ha podido generar el reporte, consulte con el Administrador", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Option indexes map to inclusive ranges: 1 is only zero and 2 is from 0.01 up, both on column
    ''' 1; 3 is from 25×RBU up and 4 is from 0 to 25×RBU, both on column 12. With RBU 400 the
    ''' threshold is 10000, and a value of exactly 10000 meets both options 3 and 4.
    ''' </summary>
    Private Sub cmb_BI_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_BI.SelectedIndexChanged
        If cmb_BI.Text <> "TODOS" Then
            If cmb_BI.SelectedIndex = 1 Then
                claveBIMayor = 0.0
                claveBImenor = 0.0
                indiceCol = 1
            ElseIf cmb_BI.SelectedIndex = 2 Then
                claveBIMayor = 0.01
                claveBImenor = 999999999.99
                indiceCol = 1
            ElseIf cmb_BI.SelectedIndex = 3 Then
                claveBIMayor = 25.0 * RBU
                claveBImenor = 999999999.99
                indiceCol = 12
            ElseIf cmb_BI.SelectedIndex = 4 Then
                claveBIMayor = 0.0
                claveBImenor = 25.0 * RBU
                indiceCol = 12
            End If
        Else
            claveBIMayor = 0.0
            claveBImenor = 999999999.99
            indiceCol = 1
        End If
    End Sub
End Class
