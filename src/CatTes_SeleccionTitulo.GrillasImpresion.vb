' A partial form that shows a property's tax title, lists the owner's other properties and prints
' and records payment of the titles. On load it picks the annual or dividend payment option from
' the current month, loads the data and shows either a cancelled state or the amount due, then
' starts a one-second clock. The print button asks for confirmation and prints one title or
' several. It then marks each affected title with status "C", writes an audit entry and replaces
' itself with a freshly loaded instance for the same cadastral key. EstadoTitulo, DT_OTROS,
' ClaveCatastral and tipoUR are read here but are not assigned in this file.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Partial Public Class CatTes_SeleccionTitulo
    Inherits System.Windows.Forms.Form


    Private EstadoTitulo As String
    Private DT_OTROS As DataTable
    Private ClaveCatastral As String
    Private tipoUR As String
    Private dtTemporal As DataTable

#Region "Modulos"

    ''' <summary>
    ''' Copies dt into dtTemporal, which must already exist and have no columns. Every column except
    ''' the last becomes an untyped column named Columna0, Columna1 and so on, and the last becomes
    ''' the Boolean column "Columna". With 27 source columns this gives Columna0 to Columna25 plus
    ''' Columna at index 26, the index the checkbox style uses. A second call adds a duplicate
    ''' column name and throws. A source with fewer than 27 columns fails at the checkbox style.
    ''' Both failures are caught, show the message and return without binding the grid.
    ''' </summary>
    Private Function EstiloGrillaOtros(ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid) As DataGridTableStyle
        Dim estilo As New DataGridTableStyle
        estilo.MappingName = dt.TableName
        Dim shp As New Clas_ColumnStyle
        Dim fila1 As DataRow
        Dim fila, col, col2 As Int16

        Try

            For fila = 0 To dt.Columns.Count - 2
                dtTemporal.Columns.Add("Columna" & fila)
            Next
            dtTemporal.Columns.Add("Columna", GetType(Boolean))
            For fila = 0 To dt.Rows.Count - 1
                fila1 = dtTemporal.NewRow
                For col = 0 To dt.Columns.Count - 2
                    fila1(col) = dt.Rows(fila)(col)
                Next
                ' The last source value is turned into a Boolean so the checkbox column accepts
                ' it; the loop above copies the other columns unchanged.
                fila1(dt.Columns.Count - 1) = CBool(DatoAValor(dt.Rows(fila)(dt.Columns.Count - 1)))
                dtTemporal.Rows.Add(fila1)
            Next

            estilo.GridColumnStyles.Add(shp.Columna(dtTemporal.Columns(0).ColumnName, "Cod.Catastral", 120, Brushes.WhiteSmoke, Brushes.Black, 2))
            estilo.GridColumnStyles.Add(shp.Columna(dtTemporal.Columns(1).ColumnName, "Calle/Predio", 100, Brushes.WhiteSmoke, Brushes.Black, 2))
            estilo.GridColumnStyles.Add(shp.Columnaformat(dtTemporal.Columns(3).ColumnName, "Valor Título   .", 60, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
            estilo.GridColumnStyles.Add(shp.ColumnaBool(dtTemporal.Columns(26).ColumnName, " ", 20, Brushes.WhiteSmoke, Brushes.Black, True))

        Catch ex As Exception
            MsgBox("Error al cargar los predios")
            Return estilo
        End Try
        ' This runs only when the table was filled and styled without error, so the grid is never
        ' bound with partial data or styles.
        dtg.TableStyles.Clear()
        estilo.AllowSorting = False
        estilo.ReadOnly = True
        dtg.TableStyles.Add(estilo)
        dtg.DataSource = dtTemporal
        Return estilo
    End Function

    ''' <summary>
    ''' Styles source columns 1 and 2 as Rubro and Valor. Any exception while building the styles is
    ''' ignored, so the grid is always cleared and bound to dt, even if some styles are missing.
    ''' </summary>
    Private Function EstiloGrillaPagos(ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid) As DataGridTableStyle
        Dim estilo As New DataGridTableStyle
        estilo.MappingName = dt.TableName
        Dim shp As New Clas_ColumnStyle
        Try

            estilo.GridColumnStyles.Add(shp.Columna(dt.Columns(1).ColumnName, "Rubro", 150, Brushes.WhiteSmoke, Brushes.Black, 2))
            estilo.GridColumnStyles.Add(shp.Columnavalida(dt.Columns(2).ColumnName, "Valor  ", 100, "n2", 2, 10))


        Catch ex As Exception

        End Try

        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(estilo)
        dtg.DataSource = dt
        Return estilo
    End Function
#End Region

    Private Sub dtg_OtrasProp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.Click
        ' Uses the position stored by MouseDown, which fires before Click. Clicks at Y of 34
        ' pixels or less show no context menu.
        If p.Y > 34 Then
            ctm_Otros.Show(dtg_OtrasProp, p)
        End If
    End Sub

    ''' <summary>
    ''' Last mouse-down position in grid coordinates, kept only for the Click handler. The local p
    ''' in the print handler is a separate variable.
    ''' </summary>
    Private p As Point
    Private Sub dtg_OtrasProp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtg_OtrasProp.MouseDown
        p = New Point(e.X, e.Y)
    End Sub

    Private Sub CatTes_SeleccionTitulo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' From May onward the annual option is preselected; from January to April the dividend
            ' option is, so a March load checks rbt_Dividendos.
            If Date.Now.Month >= 5 Then
                rbt_Anual.Checked = True
            Else
                rbt_Dividendos.Checked = True
            End If
            Call CargarTitulo()
            Call CargarOtros()
            ' Checked only after both loads have run. Status "C" disables printing and the
            ' dividend panel.
            If EstadoTitulo = "C" Then
                lbl_Total.Text = "CANCELADO  $: "
                btn_imprimir.Enabled = False
                pan_Dividendos.Enabled = False
            Else
                lbl_Total.Text = "TOTAL A PAGAR  $: "
                pan_Dividendos.Enabled = True
            End If
            ' The time of day is parsed back into a date and shown in 24-hour form without a
            ' leading zero, so 09:05:03 displays as 9:05:03. The timer below repeats this every
            ' 1000 ms.
            lbl_Hora.Text = Format(CDate(Date.Now.TimeOfDay.ToString), "H:mm:ss")
            tmr_Hora.Interval = 1000
            tmr_Hora.Start()
        Catch ex As Exception
            MsgBox("Error al cargar la pantalla")
            ' Any failure during load closes the form instead of leaving it half filled.
            Me.Close()
        End Try

    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub


    Private Sub tmr_Hora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Hora.Tick
        lbl_Hora.Text = Format(CDate(Date.Now.TimeOfDay.ToString), "H:mm:ss")
    End Sub

    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim nombre_imp As String = ""
        Dim psj As String

        Dim p As New Drawing.Printing.PrinterSettings
        Dim titulo As New Clas_Titulo
        Dim ClassAuditoria As New Clas_Auditoria
        Dim if1 As Int16
        Try

            If rbt_Individual.Checked Then
                psj = "El título del predio: " & ClaveCatastral & "será enviado a la impresora" & vbCrLf & "¿Desea continuar?"
            Else
                psj = "Los títulos de los predios:" & vbCrLf
                ' Column 0 of each other-property row is listed, one per line, in the confirmation
                ' text.
                For if1 = 0 To DT_OTROS.Rows.Count - 1
                    psj = psj & DT_OTROS.Rows(if1).Item(0) & vbCrLf
                Next
                psj = psj & "serán enviados a la impresora" & vbCrLf & "¿Desea continuar?"
            End If

            If MsgBox(psj, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                titulo.tipoUR = tipoUR
                If rbt_Individual.Checked Then
                    'si es al dividendo y es en la rurales y no marca el dividendo uno
                    If rbt_Dividendos.Checked And tipoUR = "RURAL" And chk_Dividendo1.Checked = False Then
                        titulo.MarcarDesmarcaTitulo(lbl_ClaveCatastral.Text, lbl_descuentos.Text, lbl_Recargos.Text, lbl_Interes.Text, lbl_TotalCobrado.Text, lbl_FechaRecaudacion.Text, "C", lbl_NumeroTitulo.Text, 0, "", "", "", "", "", "", "", "", "", "")
                    Else
                        ' Requests one collated copy of pages 1 through 9999 of the report built
                        ' from the labels, then marks the same title as collected with the same
                        ' discount, surcharge, interest and total.
                        titulo.EjecutaRepTitulo(lbl_NumeroTitulo.Text, lbl_ClaveCatastral.Text, lbl_fechaEmision.Text, lbl_FechaRecaudacion.Text, lbl_Hora.Text, _
                                            lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, lbl_Presitio.Text, lbl_Precalle_Nombre.Text, _
                                            lbl_preNumero.Text, lbl_ValorTerreno.Text, lbl_ValorConstrucción.Text, lbl_ValorOInversiones.Text, lbl_ValorPropiedad.Text, _
                                            lbl_BaseImponible.Text, lbl_RebajaHip.Text, lbl_IPU.Text, lbl_ServAdministrativos.Text, lbl_SNEdificado.Text, _
                                            lbl_Bomberos.Text, lbl_ValorEmitido.Text, lbl_descuentos.Text, lbl_Recargos.Text, lbl_Interes.Text, lbl_TotalCobrado.Text, _
                                           nombre_imp, lbl_ValConstObsoleta.Text, lbl_ValRecargoSNE.Text, "", "", "").PrintToPrinter(1, True, 1, 9999)
                        titulo.MarcarDesmarcaTitulo(lbl_ClaveCatastral.Text, lbl_descuentos.Text, lbl_Recargos.Text, lbl_Interes.Text, lbl_TotalCobrado.Text, lbl_FechaRecaudacion.Text, "C", lbl_NumeroTitulo.Text, 0, "", "", "", "", "", "", "", "", "", "")
                    End If
                    ClassAuditoria.PistaAuditoria("COBRO TITULO", lbl_ClaveCatastral.Text, lbl_NumeroTitulo.Text)
                ElseIf rbt_Todos.Checked Then
                    If rbt_TitIndiv.Checked Then
                        ' Prints the report built from all DT_OTROS rows; no marking or audit call
                        ' follows in this branch.
                        titulo.EjecutaRepTituloVarios(DT_OTROS, lbl_FechaRecaudacion.Text, lbl_Hora.Text, _
                       lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, lbl_Presitio.Text, _
                       lbl_Precalle_Nombre.Text, lbl_preNumero.Text, "", "", "").PrintToPrinter(1, True, 1, 9999)
                    ElseIf rbt_TitUnico.Checked Then
                        Dim nt As Double
                        Dim if2 As Integer
                        ' Prints only the current title, then marks every row of DT_OTROS as
                        ' collected.
                        titulo.EjecutaRepTitulo(lbl_NumeroTitulo.Text, lbl_ClaveCatastral.Text, lbl_fechaEmision.Text, lbl_FechaRecaudacion.Text, lbl_Hora.Text, _
                        lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, lbl_Presitio.Text, lbl_Precalle_Nombre.Text, _
                        lbl_preNumero.Text, lbl_ValorTerreno.Text, lbl_ValorConstrucción.Text, lbl_ValorOInversiones.Text, lbl_ValorPropiedad.Text, _
                        lbl_BaseImponible.Text, lbl_RebajaHip.Text, lbl_IPU.Text, lbl_ServAdministrativos.Text, lbl_SNEdificado.Text, _
                        lbl_Bomberos.Text, lbl_ValorEmitido.Text, lbl_descuentos.Text, lbl_Recargos.Text, lbl_Interes.Text, lbl_TotalCobrado.Text, nombre_imp, lbl_ValConstObsoleta.Text, lbl_ValRecargoSNE.Text, "", "", "").PrintToPrinter(1, True, 1, 9999)

                        For if2 = 0 To DT_OTROS.Rows.Count - 1
                            ' nt is the row's total in column 3, which CargaOtros sets to the
                            ' issued value less the discount plus surcharge and interest.
                            nt = DatoACero(DT_OTROS.Rows(if2).Item(3))
                            ' Columns 22, 23 and 24 fill the discount, surcharge and interest
                            ' positions, matching the label order in the single-title call. Column
                            ' 4 is the row's title number, and the current title number is passed
                            ' as the last argument.
                            titulo.MarcarDesmarcaTitulo(DT_OTROS.Rows(if2).Item(0), DT_OTROS.Rows(if2).Item(22), DT_OTROS.Rows(if2).Item(23), DT_OTROS.Rows(if2).Item(24), nt.ToString, lbl_FechaRecaudacion.Text, "C", DT_OTROS.Rows(if2).Item(4), 0, "", "", "", "", "", "", "", "", "", lbl_NumeroTitulo.Text)
                            ClassAuditoria.PistaAuditoria("COBRO TITULO", DT_OTROS.Rows(if2).Item(0), DT_OTROS.Rows(if2).Item(4))
                        Next
                    End If
                End If

                ' If neither rbt_Individual nor rbt_Todos is checked, no branch runs, yet the
                ' success message still shows and the form still reloads.
                Me.Refresh()

                MsgBox("    El cobro de el(los) título(s) ha sido registrado    ", MsgBoxStyle.Information)

                ' The replacement form gets the same MDI parent and is maximized. This form closes
                ' before it is shown, so the data is reloaded after the titles are marked.
                Dim b As New CatTes_SeleccionTitulo(ClaveCatastral)
                b.MdiParent = Me.MdiParent
                b.WindowState = FormWindowState.Maximized
                Me.Close()
                b.Show()
            End If

        Catch ex As Exception

            MsgBox("No se ha podido imprimir el(los) título(s), consulte con su Administrador")
        End Try

    End Sub


End Class
