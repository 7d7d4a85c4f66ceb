' Loads and shows the payment breakdown of a rural property title on this form, and lists the
' owner's other properties in a grid. CargarTitulo refreshes the labels, then fills discounts,
' surcharges and totals from Clas_Titulo.CalcularDescRec, in annual or dividend mode.
' EstiloGrillaOtros copies the property table into dtTemporal with a Boolean mark column and binds
' it to dtg_OtrasProp. The grid's context menu reloads the title for the chosen row and re-marks
' dtTemporal, so that table must be built before any grid event runs. From May onward the month
' disables dividend choices.
Imports System.Drawing
Partial Public Class CatTes_TituloRural
    Inherits System.Windows.Forms.Form

    Private claveCatastral As String
    ''' <summary>
    ''' When this equals "D", CargarTitulo takes the second-dividend path and rebuilds the amounts
    ''' from dtTemp.
    ''' </summary>
    Private EstadoTitulo As String 'Estado titulo
    ''' <summary>
    ''' Filled by CargarTitulo: column 0 of each row holds an amount, and column 1 holds a flag,
    ''' where "D" adds the amount to discounts and "R" adds it to surcharges.
    ''' </summary>
    Private DT_DIV As Object(,)
    Private dtTemporal As DataTable
    Private dtTemp As DataTable
    ''' <summary>
    ''' Last mouse-down position inside dtg_OtrasProp, which the grid's Click handler reads.
    ''' </summary>
    Private p As Point

    Private Sub CargarTitulo()
        Dim objtit As New Clas_Titulo
        ' A 3x3 local array that hides the field of the same name until it is copied back after
        ' the calculation.
        Dim DT_DIV(2, 2) As Object

        Try
            Me.lbl_TipoImpuesto.Text = "Impuesto Predial Rural :  $" 'IPU
            Me.lbl_OtrasInversiones.Text = "Otras Inversiones:  $"
            Me.lbl_SNEdificado.Visible = False
            Me.lbl_SNE.Visible = False
            Me.lbl_RecargoSNE.Visible = False
            Me.lbl_ValRecargoSNE.Visible = False
            Me.lbl_ConstObsol.Visible = False
            Me.lbl_ValConstObsoleta.Visible = False
            Me.lbl_RecargoSNE.Visible = False
            Me.lbl_ValRecargoSNE.Visible = False
            Me.pan_Dividendos.Enabled = True

            CargaDatos()

            objtit.tipoUR = "RURAL"

            Me.lbl_descuentos.Text = 0
            Me.lbl_Recargos.Text = 0
            '------------------------! Dividendos
            If Me.rbt_Dividendos.Checked = True Or Me.chk_SegundoDividendo.Checked = True Then
                ' The calculation reads IPU and emitted value from the labels CargaDatos just set,
                ' before the "D" branch overwrites them.
                DT_DIV = objtit.CalcularDescRec(CDbl(Me.lbl_IPU.Text), CDbl(Me.lbl_ValorEmitido.Text), "RURAL", CDate(Me.lbl_FechaRecaudacion.Text), "")
                If EstadoTitulo = "D" Then
                    Me.chk_SegundoDividendo.Checked = True

                    ' Each amount comes from dtTemp's first row, by column index, as the second
                    ' element of the array returned by Division, formatted to two decimals.
                    Me.lbl_ServAdministrativos.Text = Format(Division(CDbl(DatoACero(dtTemp.Rows(0).Item(12)))).getvalue(1), "n2")
                    Me.lbl_IPU.Text = Format(Division(CDbl(DatoACero(dtTemp.Rows(0).Item(10)))).getvalue(1), "n2")
                    Me.lbl_Bomberos.Text = Format(Division(CDbl(DatoACero(dtTemp.Rows(0).Item(13)))).getvalue(1), "n2")
                    Me.lbl_ValorEmitido.Text = Format(Division(CDbl(DatoACero(dtTemp.Rows(0).Item(14)))).getvalue(1), "n2")

                    Me.lbl_descuentos.Text = 0
                    Me.lbl_Recargos.Text = 0
                    Me.lbl_Interes.Text = 0
                    Me.lbl_Dividendo.Visible = True
                    ' Only the second row of DT_DIV counts here, because the first dividend is not
                    ' charged again.
                    If DT_DIV(1, 1) = "D" Then
                        Me.lbl_descuentos.Text = Format(CDbl(Me.lbl_descuentos.Text) + CDbl(DT_DIV(1, 0)), "n2")
                    ElseIf DT_DIV(1, 1) = "R" Then
                        Me.lbl_Recargos.Text = Format(CDbl(Me.lbl_Recargos.Text) + CDbl(DT_DIV(1, 0)), "n2")
                    End If
                    Me.lbl_descuentos.Text = Format(CDbl(Me.lbl_descuentos.Text), "n2")
                    Me.lbl_Recargos.Text = Format(CDbl(Me.lbl_Recargos.Text), "n2")
                    Me.lbl_Interes.Text = Format(0, "n2")
                    ' Total equals emitted minus discounts plus surcharges plus interest, which is
                    ' fixed at zero here. For example, 120.00 emitted with a 6.00 "R" entry gives
                    ' 126.00.
                    Me.lbl_TotalCobrado.Text = Format(CDbl(Me.lbl_ValorEmitido.Text) - CDbl(Me.lbl_descuentos.Text) + CDbl(Me.lbl_Recargos.Text) + CDbl(Me.lbl_Interes.Text), "n2")
                    Me.lbl_TotalPagar.Text = Me.lbl_TotalCobrado.Text
                Else
                    ' Both rows are summed, so a "D" of 5 and an "R" of 3 give discounts 5.00 and
                    ' surcharges 3.00.
                    If DT_DIV(0, 1) = "D" Then
                        Me.lbl_descuentos.Text = CDbl(Me.lbl_descuentos.Text) + CDbl(Format(CDbl(DT_DIV(0, 0)), "n2"))
                    ElseIf DT_DIV(0, 1) = "R" Then
                        Me.lbl_Recargos.Text = CDbl(Me.lbl_Recargos.Text) + CDbl(Format(CDbl(DT_DIV(0, 0)), "n2"))
                    End If
                    If DT_DIV(1, 1) = "D" Then
                        Me.lbl_descuentos.Text = CDbl(Me.lbl_descuentos.Text) + CDbl(Format(CDbl(DT_DIV(1, 0)), "n2"))
                    ElseIf DT_DIV(1, 1) = "R" Then
                        Me.lbl_Recargos.Text = CDbl(Me.lbl_Recargos.Text) + CDbl(Format(CDbl(DT_DIV(1, 0)), "n2"))
                    End If
                    Me.lbl_descuentos.Text = Format(CDbl(Me.lbl_descuentos.Text), "n2")
                    Me.lbl_Recargos.Text = Format(CDbl(Me.lbl_Recargos.Text), "n2")
                    Me.lbl_Interes.Text = Format(0, "n2")
                    Me.lbl_TotalCobrado.Text = Format(CDbl(Me.lbl_ValorEmitido.Text) - CDbl(Me.lbl_descuentos.Text) + CDbl(Me.lbl_Recargos.Text) + CDbl(objtit._interes), "n2")

                End If
            Else
                ' The returned array is discarded, so discounts stay at the zero set above and
                ' only the object's _recargo and _interes are used.
                objtit.CalcularDescRec(CDbl(Me.lbl_IPU.Text), CDbl(Me.lbl_ValorEmitido.Text), "RURAL", CDate(Me.lbl_FechaRecaudacion.Text), "")
                Me.lbl_descuentos.Text = Format(CDbl(Me.lbl_descuentos.Text), "n2")
                Me.lbl_Recargos.Text = Format(objtit._recargo, "n2")
                Me.lbl_Interes.Text = Format(0, "n2")
                Me.lbl_TotalCobrado.Text = Format(CDbl(Me.lbl_ValorEmitido.Text) - CDbl(Me.lbl_descuentos.Text) + CDbl(Me.lbl_Recargos.Text) + CDbl(objtit._interes), "n2")
                Me.lbl_TotalPagar.Text = Me.lbl_TotalCobrado.Text
            End If

            Me.DT_DIV = DT_DIV
            ' Syncs the amount to pay with the total for every branch, including the one that does
            ' not set it.
            Me.lbl_TotalPagar.Text = Me.lbl_TotalCobrado.Text
            If Now.Month >= 5 Then
                Me.pan_Dividendos.Enabled = False
            End If

        Catch ex As Exception
            ' Rethrows so the caller sees the original exception unchanged.
            Throw

        End Try
    End Sub

#Region "LISTAR OTRAS PROPIEDADES"
    ''' <summary>
    ''' Builds dtTemporal from dt and binds it to the grid with four visible columns. Any error
    ''' while styling is swallowed, and the grid is still bound.
    ''' </summary>
    Private Function EstiloGrillaOtros(ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid) As DataGridTableStyle

        Dim dgcs_Titulo As DataGridTableStyle = New DataGridTableStyle
        dgcs_Titulo.MappingName = dt.TableName
        Dim Col As New Clas_ColumnStyle

        dtTemporal = New DataTable
        Dim nominal As DataRow

        Dim i, j As Int16
        Try

            ' All but the last two source columns are copied as Columna0, Columna1 and so on. With
            ' 28 source columns, 0 through 25 are copied.
            For i = 0 To dt.Columns.Count - 3
                dtTemporal.Columns.Add("Columna" & i)
            Next

            ' The Boolean mark column lands at index Count-2, which is 26 for a 28-column source,
            ' the index the menu handler and the style below use.
            dtTemporal.Columns.Add("Columna", GetType(Boolean))

            For h As Int16 = 0 To dt.Rows.Count - 1
                nominal = dtTemporal.NewRow

                For z As Int16 = 0 To dt.Columns.Count - 3
                    nominal.Item(z) = dt.Rows(h).Item(z)
                Next

                ' The mark is taken from source column Count-2 through DatoAValor. The last source
                ' column is dropped.
                nominal.Item(dt.Columns.Count - 2) = CType(DatoAValor(dt.Rows(h).Item(dt.Columns.Count - 2)), Boolean)

                dtTemporal.Rows.Add(nominal)

            Next


            dgcs_Titulo.GridColumnStyles.Add(Col.Columna(dtTemporal.Columns(0).ColumnName, "Cod.Catastral", 120, Brushes.WhiteSmoke, Brushes.Black, 2))
            dgcs_Titulo.GridColumnStyles.Add(Col.Columna(dtTemporal.Columns(1).ColumnName, "Ubicacion/Predio", 100, Brushes.WhiteSmoke, Brushes.Black, 2))
            dgcs_Titulo.GridColumnStyles.Add(Col.Columnaformat(dtTemporal.Columns(3).ColumnName, "Valor Título   .", 60, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
            ' Index 26 matches the mark column only when dt has 28 columns.
            dgcs_Titulo.GridColumnStyles.Add(Col.ColumnaBool(dtTemporal.Columns(26).ColumnName, " ", 20, Brushes.WhiteSmoke, Brushes.Black, True))

        Catch ex As Exception

        End Try

        dtg.TableStyles.Clear()
        dgcs_Titulo.AllowSorting = False
        dgcs_Titulo.ReadOnly = True
        dtg.TableStyles.Add(dgcs_Titulo)
        dtg.DataSource = dtTemporal

        Return dgcs_Titulo
    End Function
#End Region
#Region "GRILLA PAGOS"
    ''' <summary>
    ''' Shows dt directly, with column 1 as the item and column 2 as its formatted value. Styling
    ''' errors are swallowed.
    ''' </summary>
    Private Function EstiloGrillaPagos(ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid) As DataGridTableStyle

        Dim dgcs_Titulo As DataGridTableStyle = New DataGridTableStyle
        dgcs_Titulo.MappingName = dt.TableName

        Dim Col As New Clas_ColumnStyle

        Try
            dgcs_Titulo.GridColumnStyles.Add(Col.Columna(dt.Columns(1).ColumnName, "Rubro", 150, Brushes.WhiteSmoke, Brushes.Black, 2))
            dgcs_Titulo.GridColumnStyles.Add(Col.Columnavalida(dt.Columns(2).ColumnName, "Valor  ", 100, "n2", 2, 10))

        Catch ex As Exception

        End Try

        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(dgcs_Titulo)
        dtg.DataSource = dt
        Return dgcs_Titulo
    End Function
#End Region
#Region "EVENTOS"
    Private Sub dtg_OtrasProp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.Click
        ' Only clicks more than 34 pixels below the grid's top, by the point captured on
        ' mouse-down, open the context menu.
        If p.Y > 34 Then
            Me.ctm_Otros.Show(Me.dtg_OtrasProp, p)
        End If

    End Sub

    Private Sub dtg_OtrasProp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtg_OtrasProp.MouseDown
        p = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Opens the rural title consultation in the same MDI parent and closes this form first, so the
    ''' new form keeps the parent captured before closing.
    ''' </summary>
    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Dim FrmAdd As New CatTes_Consulta
        FrmAdd.tipoReporte = "TITU"
        FrmAdd.PredioUR = "R"
        FrmAdd.MdiParent = Me.MdiParent
        FrmAdd.WindowState = FormWindowState.Maximized
        Me.Close()
        FrmAdd.Show()
    End Sub

    Private Sub tmr_Hora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Hora.Tick
        ' The time of day is parsed back into a date only to format it as 24-hour H:mm:ss.
        Me.lbl_Hora.Text = Format(CDate(Now.TimeOfDay.ToString), "H:mm:ss")
    End Sub

    Private Sub mnu_VerTitulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_VerTitulo.Click
        Dim x As Int16, y As Int16
        Me.btn_imprimir.Enabled = False
        ' The catastral key is read from column 0 of the current grid row. An empty key leaves
        ' everything except the disabled print button unchanged.
        Me.claveCatastral = DatoNulo(Me.dtg_OtrasProp.Item(Me.dtg_OtrasProp.CurrentCell.RowNumber, 0))
        'autmaticamente pinta la fila que se va a ver titulo
        Me.dtg_OtrasProp.Select(Me.dtg_OtrasProp.CurrentCell.RowNumber)

        If Me.claveCatastral <> "" Then
            ' The mode is chosen before CargarTitulo, because that method branches on these
            ' controls.
            If Now.Month >= 5 Then
                Me.rbt_Anual.Checked = True
            Else
                Me.rbt_Dividendos.Checked = True
                Me.chk_Dividendo1.Checked = False
            End If

            CargarTitulo()
            ' Marks only rows whose key matches the selected one, so the check moves to the viewed
            ' property.
            For x = 0 To dtTemporal.Rows.Count - 1
                If dtTemporal.Rows(x).Item(0) = Me.claveCatastral Then
                    'pinta de verde
                    dtTemporal.Rows(x).Item(26) = CType(1, Boolean)
                Else
                    dtTemporal.Rows(x).Item(26) = CType(0, Boolean)
                End If
            Next

            Me.btn_imprimir.Enabled = True

            ' From November with the second dividend checked, printing and dividend choices stay
            ' disabled and the total label shows the not-collected text.
            If Now.Month >= 11 And Me.chk_SegundoDividendo.Checked = True Then
                Me.pan_Dividendos.Enabled = False
                Me.btn_imprimir.Enabled = False
                Me.lbl_Total.Text = "NO COBRADO.- COACTIVA"
            Else
                Me.lbl_Total.Text = "TOTAL A PAGAR  $: "
            End If

        End If
    End Sub

    Private Sub dtg_OtrasProp_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.CurrentCellChanged
        ' The index reaches Rows.Count only on the grid's new-row position, and then focus jumps
        ' to the print button.
        If Me.dtg_OtrasProp.CurrentRowIndex >= dtTemporal.Rows.Count Then
            Me.btn_imprimir.Focus()
        End If
    End Sub

    Private Sub rbt_Anual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Anual.CheckedChanged
        ' The handler also runs on uncheck. Annual mode shows the emitted value with no discounts,
        ' surcharges or interest, while leaving annual reloads the title.
        If Me.rbt_Anual.Checked = True Then
            CargarOtros()
            Me.chk_Dividendo1.Checked = False
            Me.lbl_descuentos.Text = Format(CDbl(0), "n2")
            Me.lbl_Recargos.Text = Format(CDbl(0), "n2")
            Me.lbl_Interes.Text = Format(CDbl(0), "n2")
            Me.lbl_TotalCobrado.Text = Format(CDbl(Me.lbl_ValorEmitido.Text), "n2")
            Me.lbl_TotalPagar.Text = Me.lbl_TotalCobrado.Text
            Me.chk_Dividendo1.Checked = False
            Me.chk_Dividendo1.Enabled = False
        Else
            Me.chk_Dividendo1.Enabled = True
            CargarTitulo()
            CargarOtros()
        End If
    End Sub


#End Region


End Class
