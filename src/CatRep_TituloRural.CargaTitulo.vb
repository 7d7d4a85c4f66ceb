' Loads a rural property tax title onto the form and works out its discounts, surcharges and total
' to pay, either per instalment or for the whole year, from the amount/flag array returned by
' Clas_Titulo.CalcularDescRec. EstiloGrillaOtros copies a source table into dtTemporal with a
' Boolean selection column and binds it to the other-properties grid. Choosing a row through the
' ctm_Otros menu loads that title and ticks only its row. The current month picks the default
' mode: from May onward the annual option is forced and the instalment panel is disabled. The
' annual radio handler resets or reloads values, so the order in which it and CargarTitulo run
' decides what the labels finally show.
Partial Class CatRep_TituloRural
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_TotalPagar As System.Windows.Forms.Label
    Friend WithEvents lbl_Dividendo As System.Windows.Forms.Label
    Friend WithEvents lbl_ValRecargoSNE As System.Windows.Forms.Label
    Friend WithEvents lbl_RecargoSNE As System.Windows.Forms.Label
    Friend WithEvents lbl_ValConstObsoleta As System.Windows.Forms.Label
    Friend WithEvents lbl_ConstObsol As System.Windows.Forms.Label
    Friend WithEvents lbl_IPU As System.Windows.Forms.Label
    Friend WithEvents lbl_TipoImpuesto As System.Windows.Forms.Label
    Friend WithEvents lbl_ServAdministrativos As System.Windows.Forms.Label
    Friend WithEvents lbl_SNEdificado As System.Windows.Forms.Label
    Friend WithEvents lbl_SNE As System.Windows.Forms.Label
    Friend WithEvents lbl_Bomberos As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorEmitido As System.Windows.Forms.Label
    Friend WithEvents lbl_descuentos As System.Windows.Forms.Label

    Private claveCatastral, EstadoTitulo As String
    ''' <summary>
    ''' Keeps the last discount/surcharge array from CargarTitulo; in annual mode it is the unfilled
    ''' 3 by 3 array.
    ''' </summary>
    Private DT_DIV(,) As Object
    ''' <summary>
    ''' Copy built by EstiloGrillaOtros; mnu_VerTitulo_Click and dtg_OtrasProp_CurrentCellChanged
    ''' read it, so EstiloGrillaOtros must have run before them.
    ''' </summary>
    Private dtTemporal As DataTable
    Private dtTemp As DataTable
    ''' <summary>
    ''' Mouse position saved on MouseDown and used by the Click that follows to place the context
    ''' menu.
    ''' </summary>
    Private p As Point
#Region "CargarDatos"

    Private valor1, valor2 As String

    Private Sub CargarTitulo()
        Dim titulo As New Clas_Titulo
        ' Each row k of the result pairs an amount x(k,0) with a flag x(k,1), "D" for discount or
        ' "R" for surcharge. The comments below tie row 0 to the 26 March instalment and row 1 to
        ' the 30 November one.
        Dim x(2, 2) As Object


        Try

            Dim Clas_Titulo1 As Clas_Titulo
            Clas_Titulo1 = New Clas_Titulo
            Clas_Titulo1.CargaParam("Rural") 'parametro cargado
            valor1 = Clas_Titulo1.valor1
            valor2 = Clas_Titulo1.valor2
            ' carga de Labels

            lbl_TipoImpuesto.Text = "Impuesto Predial Rural :  $"

            lbl_OtrasInversiones.Text = "Otras Inversiones:  $"
            lbl_SNEdificado.Visible = False
            lbl_SNE.Visible = False
            lbl_RecargoSNE.Visible = False
            lbl_ValRecargoSNE.Visible = False
            lbl_ConstObsol.Visible = False
            lbl_ValConstObsoleta.Visible = False
            lbl_RecargoSNE.Visible = False
            lbl_ValRecargoSNE.Visible = False
            pan_Dividendos.Enabled = True

            ' DIVIDENDOS
            CargaDatos()
            titulo.tipoUR = "RURAL"
            ' Discounts and surcharges start at zero and are only added to, so a branch with no
            ' "D" or "R" flag leaves them at 0.00.
            lbl_descuentos.Text = 0
            lbl_Recargos.Text = 0
            If rbt_Dividendos.Checked = True Or chk_SegundoDividendo.Checked Then
                x = titulo.CalcularDescRec(lbl_IPU.Text, lbl_ValorEmitido.Text, "RURAL", lbl_FechaRecaudacion.Text, "")
                'dividendo al 30 de noviembre
                If EstadoTitulo = "D" Then
                    chk_SegundoDividendo.Checked = True
                    ' The amounts come from columns 12, 10, 13 and 14 of dtTemp's first row, and
                    ' getvalue(1) takes the element at index 1 of what Division returns.
                    lbl_ServAdministrativos.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(12))).getvalue(1), "n2")
                    lbl_IPU.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(10))).getvalue(1), "n2")
                    lbl_Bomberos.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(13))).getvalue(1), "n2")
                    lbl_ValorEmitido.Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(14))).getvalue(1), "n2")

                    'descuentos
                    'recargos
                    'intereses
                    lbl_descuentos.Text = 0
                    lbl_Recargos.Text = 0
                    lbl_Interes.Text = 0
                    lbl_Dividendo.Visible = True
                    ' poner descuentos o recargos
                    If x(1, 1) = "D" Then
                        ' Only row 1 of x is applied in this state; row 0 is ignored.
                        lbl_descuentos.Text = Format(CDbl(lbl_descuentos.Text) + CDbl(x(1, 0)), "n2")
                    ElseIf x(1, 1) = "R" Then
                        lbl_Recargos.Text = Format(CDbl(lbl_Recargos.Text) + CDbl(x(1, 0)), "n2")
                    End If
                    ' FIN
                    lbl_descuentos.Text = Format(CDbl(lbl_descuentos.Text), "n2")
                    lbl_Recargos.Text = Format(CDbl(lbl_Recargos.Text), "n2")
                    lbl_Interes.Text = Format(0.0, "n2")
                    ' Total is emitted minus discounts plus surcharges plus interest, e.g. 100.00
                    ' − 5.00 + 0.00 + 0.00 = 95.00.
                    lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text) + CDbl(lbl_Interes.Text), "n2")
                    lbl_TotalPagar.Text = lbl_TotalCobrado.Text
                Else
                    ' al 26 de marzo
                    ' presenta todos los casos
                    ' si existe algun impuesto con descuentos existe tambien el
                    ' segundo dividendo 30 de noviembre
                    'poner descuentos o recargos 26 de marzo IPU
                    If x(0, 1) = "D" Then
                        ' Each amount is rounded to two decimals before it is added, so 10.004 and
                        ' 5.004 give 10.00 + 5.00 = 15.00 rather than 15.01.
                        lbl_descuentos.Text = CDbl(lbl_descuentos.Text) + CDbl(Format(CDbl(x(0, 0)), "n2"))
                    ElseIf x(0, 1) = "R" Then
                        lbl_Recargos.Text = CDbl(lbl_Recargos.Text) + CDbl(Format(CDbl(x(0, 0)), "n2"))
                    End If
                    'FIN IPU
                    'poner descuentos o recargos 30 de novmbre BOMBEROS
                    If x(1, 1) = "D" Then
                        lbl_descuentos.Text = CDbl(lbl_descuentos.Text) + CDbl(Format(CDbl(x(1, 0)), "n2"))
                    ElseIf x(1, 1) = "R" Then
                        lbl_Recargos.Text = CDbl(lbl_Recargos.Text) + CDbl(Format(CDbl(x(1, 0)), "n2"))
                    End If
                    ' FIN
                    lbl_descuentos.Text = Format(CDbl(lbl_descuentos.Text), "n2")
                    lbl_Recargos.Text = Format(CDbl(lbl_Recargos.Text), "n2")
                    lbl_Interes.Text = Format(0.0, "n2")
                    ' Unlike the other branch, interest comes from titulo._interes, and
                    ' lbl_TotalPagar is only filled by the copy after the If.
                    lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text) + titulo._interes, "n2")
                End If
            Else

                ' anual

                ' totales y valores sugeridos
                lbl_descuentos.Text = Format(CDbl(lbl_descuentos.Text), "n2")
                ' In annual mode the returned array is discarded and only titulo._recargo is read;
                ' the discount label keeps the zero set above.
                titulo.CalcularDescRec(lbl_IPU.Text, lbl_ValorEmitido.Text, "RURAL", lbl_FechaRecaudacion.Text, "")
                lbl_Recargos.Text = Format(titulo._recargo, "n2")
                lbl_Interes.Text = Format(0.0, "n2")

                lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text) + titulo._interes, "n2")

                lbl_TotalPagar.Text = lbl_TotalCobrado.Text
            End If
            DT_DIV = x
            lbl_TotalPagar.Text = lbl_TotalCobrado.Text
            ' From May onward the instalment panel is locked, matching mnu_VerTitulo_Click, which
            ' forces the annual option in those months.
            If Date.Now.Month >= 5 Then pan_Dividendos.Enabled = False
        Catch Ex As Exception
            Throw
        End Try
    End Sub
#End Region
#Region "EstiloGrillasExoneraciones"


    ''' <summary>
    ''' Builds dtTemporal from dt. The first Count−2 source columns become text columns Columna0,
    ''' Columna1 and so on. The column at index Count−2 becomes a Boolean column through DatoAValor,
    ''' and the last source column is dropped. For a 28-column source, that Boolean column lands at
    ''' index 26, the index the checkbox style and mnu_VerTitulo_Click use. Errors while copying or
    ''' styling are caught, and the grid is still bound to whatever dtTemporal holds.
    ''' </summary>
    Private Function EstiloGrillaOtros(ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid) As DataGridTableStyle

        Dim tsPagos As New DataGridTableStyle
        tsPagos.MappingName = dt.TableName
        Dim cs As New Clas_ColumnStyle

        Dim filanueva As DataRow
        Dim i, j As Int16

        ' A new table is made on each call, so ticks from an earlier selection are lost.
        dtTemporal = New DataTable


        Try
            For i = 0 To dt.Columns.Count - 3
                dtTemporal.Columns.Add("Columna" & CStr(i))
            Next
            dtTemporal.Columns.Add("Columna", GetType(Boolean))
            For i = 0 To dt.Rows.Count - 1
                filanueva = dtTemporal.NewRow
                For j = 0 To dt.Columns.Count - 3
                    filanueva(j) = dt.Rows(i).Item(j)
                Next
                filanueva(dt.Columns.Count - 2) = CBool(DatoAValor(dt.Rows(i).Item(dt.Columns.Count - 2)))
                dtTemporal.Rows.Add(filanueva)
            Next


            tsPagos.GridColumnStyles.Add(cs.Columna(dtTemporal.Columns.Item(0).ColumnName, "Cod.Catastral", 120, Brushes.WhiteSmoke, Brushes.Black, 2))
            tsPagos.GridColumnStyles.Add(cs.Columna(dtTemporal.Columns.Item(1).ColumnName, "Ubicacion/Predio", 100, Brushes.WhiteSmoke, Brushes.Black, 2))
            tsPagos.GridColumnStyles.Add(cs.Columnaformat(dtTemporal.Columns.Item(3).ColumnName, "Valor Título   .", 60, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
            tsPagos.GridColumnStyles.Add(cs.ColumnaBool(dtTemporal.Columns.Item(26).ColumnName, " ", 20, Brushes.WhiteSmoke, Brushes.Black, True))
        Catch ex As Exception


        End Try
        dtg.TableStyles.Clear()
        tsPagos.AllowSorting = False
        tsPagos.ReadOnly = True
        dtg.TableStyles.Add(tsPagos)
        dtg.DataSource = dtTemporal
        Return tsPagos
    End Function


    ''' <summary>
    ''' Binds dt itself without copying it. Only column 1, as the item name, and column 2, as a
    ''' value column set up through Columnavalida, get styles and so are the only ones shown.
    ''' </summary>
    Private Function EstiloGrillaPagos(ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid) As DataGridTableStyle

        Dim tsPagos As New DataGridTableStyle
        tsPagos.MappingName = dt.TableName
        Dim cs As New Clas_ColumnStyle


        Try

            tsPagos.GridColumnStyles.Add(cs.Columna(dt.Columns.Item(1).ColumnName, "Rubro", 150, Brushes.WhiteSmoke, Brushes.Black, 2))
            tsPagos.GridColumnStyles.Add(cs.Columnavalida(dt.Columns.Item(2).ColumnName, "Valor  ", 100, "n2", 2, 10))

        Catch ex As Exception

        End Try
        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(tsPagos)
        dtg.DataSource = dt
        Return tsPagos
    End Function

#End Region
    Private Sub dtg_OtrasProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.Click
        ' Clicks within the top 34 pixels of the grid do not open ctm_Otros.
        If p.Y > 34 Then ctm_Otros.Show(dtg_OtrasProp, p)
    End Sub
    Private Sub dtg_OtrasProp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtg_OtrasProp.MouseDown
        ' MouseDown fires before Click, so p holds the point where the button was pressed.
        p = New Point(e.X, e.Y)
    End Sub
    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        ' Goes back to the query form with the same MDI parent, closing this form before the new
        ' one is shown.
        Dim frm As New CatRep_Consulta
        frm.tipoReporte = "TITU"
        frm.PredioUR = "I"
        frm.MdiParent = Me.MdiParent
        frm.WindowState = FormWindowState.Maximized

        Me.Close()
        frm.Show()

    End Sub
    Private Sub tmr_Hora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Hora.Tick
        ' "H:mm:ss" gives a 24-hour clock without a leading zero on the hour, e.g. 9:05:07.
        lbl_Hora.Text = Format(CDate(Date.Now.TimeOfDay.ToString), "H:mm:ss")
    End Sub
    Private Sub mnu_VerTitulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_VerTitulo.Click
        Dim i As Int16
        btn_imprimir.Enabled = False
        ' Column 0 of the chosen row is the cadastral key; an empty key leaves the form unchanged.
        claveCatastral = DatoNulo(dtg_OtrasProp.Item(dtg_OtrasProp.CurrentCell.RowNumber, 0))
        dtg_OtrasProp.Select(dtg_OtrasProp.CurrentCell.RowNumber)
        If claveCatastral <> "" Then
            ' Changing Checked on these radio buttons can raise rbt_Anual_CheckedChanged, which
            ' resets or reloads values before CargarTitulo below runs.
            If Date.Now.Month >= 5 Then
                rbt_Anual.Checked = True
            Else
                rbt_Dividendos.Checked = True
                chk_Dividendo1.Checked = False
            End If
            CargarTitulo()
            ' Only the row whose key matches is ticked; every other row is cleared.
            For i = 0 To dtTemporal.Rows.Count - 1
                If dtTemporal.Rows(i).Item(0) = claveCatastral Then
                    dtTemporal.Rows(i).Item(26) = True
                Else
                    dtTemporal.Rows(i).Item(26) = False
                End If
            Next
            btn_imprimir.Enabled = True
            ' In November and December a checked second instalment disables printing and the panel
            ' and shows the "NO COBRADO.- COACTIVA" label in place of the total caption.
            If Date.Now.Month >= 11 And chk_SegundoDividendo.Checked = True Then
                pan_Dividendos.Enabled = False

                btn_imprimir.Enabled = False
                lbl_Total.Text = "NO COBRADO.- COACTIVA"
            Else
                lbl_Total.Text = "TOTAL A PAGAR  $: "

            End If
        End If
    End Sub
    Private Sub dtg_OtrasProp_CurrentCellChanged(sender As Object, e As EventArgs) Handles dtg_OtrasProp.CurrentCellChanged
        ' When the current row index reaches the row count of dtTemporal, past the last data row,
        ' focus moves to the print button.
        If dtg_OtrasProp.CurrentRowIndex >= dtTemporal.Rows.Count Then
            btn_imprimir.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The annual branch does not reload the title: it zeroes the adjustments and sets the total to
    ''' the emitted value already shown. When mnu_VerTitulo_Click triggers it, CargarTitulo runs
    ''' afterwards and sets the surcharge again.
    ''' </summary>
    Private Sub rbt_Anual_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Anual.CheckedChanged
        If rbt_Anual.Checked Then
            CargarOtros()
            chk_Dividendo1.Checked = False
            lbl_descuentos.Text = Format(0.0R, "n2")
            lbl_Recargos.Text = Format(0.0R, "n2")
            lbl_Interes.Text = Format(0.0R, "n2")
            lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text), "n2")
            lbl_TotalPagar.Text = lbl_TotalCobrado.Text
            chk_Dividendo1.Checked = False
            chk_Dividendo1.Enabled = False
        Else
            ' Leaving annual mode reloads the title in instalment mode before CargarOtros.
            chk_Dividendo1.Enabled = True
            CargarTitulo()
            CargarOtros()
        End If
    End Sub
End Class
