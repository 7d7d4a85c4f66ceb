' Fills the labels of a property summary form from DataTables the form holds: property counts,
' assessed values, exemption totals and a distribution over value ranges. The same data is then
' turned into a one-row dataset for a Crystal Reports preview. Changing the property type, year,
' parish scope or emission option runs the same sequence each time: limpiarlbls, then
' CargaValores, then CargarLabels. The labels act as shared state. Later figures are parsed back
' from label text computed earlier, and printing reads only label text, so the preview shows
' whatever the last reload left. Printing also writes an audit trail entry.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports LybraVb.FRVariables.FRVariables_vb5
Imports SisCatastro.ManipulaDatos
Imports System.Data.OleDb
Imports LybraVb.FRCatastro.FRCatastro
Partial Public Class CatRep_ResumenResultados
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works only from row 0 of each table and writes every result into a label. Totals and
    ''' averages are parsed back from label text with CDbl/CInt, so the order of the steps matters:
    ''' each figure must be in its label before a later step reads it.
    ''' </summary>
    Private Sub CargarLabels()
        Try
            ' Columns 0 to 3 of the first row are the property count, property values, fire
            ' service values and other taxes. If the table has no rows, these labels keep their
            ' previous text, because limpiarlbls does not reset them.
            With Dt_Izq
                If .Rows.Count > 0 Then
                    lbl_NumPredios.Text = DatoACero(.Rows(0).Item(0))
                    ' The "fixed" named format always gives two decimals, so 1234.5 becomes
                    ' 1234.50, and CDbl can read the text back further down.
                    lbl_ValoresPredios.Text = Format(DatoACero(.Rows(0).Item(1)), "fixed")
                    lbl_ValoresBomberos.Text = Format(DatoACero(.Rows(0).Item(2)), "fixed")
                    lbl_OtrosImpuestos.Text = Format(DatoACero(.Rows(0).Item(3)), "fixed")
                    lbl_servAdministrativos.Text = Format(TotalServAdmin, "fixed")
                End If
            End With

            ' An extra value row is shown only when its caption variable is non-empty. Otherwise
            ' both labels are blanked, and the total below treats the blank as nothing to add.
            If valor1 <> "" Then
                lbl_valor1Text.Text = valor1
                lbl_valor1Val.Text = Format(DatoACero(Dt_ValoresAdicionales.Rows(0).Item(0)), "fixed")
            Else
                lbl_valor1Text.Text = ""
                lbl_valor1Val.Text = ""
            End If
            If valor2 <> "" Then
                lbl_valor2Text.Text = valor2
                lbl_valor2Val.Text = Format(DatoACero(Dt_ValoresAdicionales.Rows(0).Item(1)), "fixed")
            Else
                lbl_valor2Text.Text = ""
                lbl_valor2Val.Text = ""
            End If
            ' Sums the six displayed amounts. The two extra-value labels go through DatoACero
            ' first, because CDbl on the empty text left by the blank branch would throw. For
            ' example, 100.00 + 2000.00 + 50.00 + 30.00 + 0 + 0 gives 2180.
            lbl_ProyeccionTotal.Text = CDbl(lbl_servAdministrativos.Text) + CDbl(lbl_ValoresPredios.Text) + CDbl(lbl_ValoresBomberos.Text) + CDbl(lbl_OtrosImpuestos.Text) + CDbl(DatoACero(lbl_valor1Val.Text)) + CDbl(DatoACero(lbl_valor2Val.Text))

            ' The exemption tables are each read at Rows(0).Item(0) with no row check. An empty
            ' table throws here, and the Catch below then stops the remaining labels from being
            ' filled.
            Dim dt_ExentosAnciano As DataTable
            dt_ExentosAnciano = Dt_Anciano
            lbl_exentosAnacianos.Text = dt_ExentosAnciano.Rows(0).Item(0)
            dt_ExentosAnciano = Nothing

            Dim ex_Publicos As DataTable
            ex_Publicos = dt_DominioPublico
            lbl_publicos.Text = ex_Publicos.Rows(0).Item(0)
            ex_Publicos = Nothing


            Dim exentosIp As DataTable
            ' The IP exemption source depends on the property type text. "RURAL" reads
            ' Dt_menor25Rbu; any other value, including empty, reads Dt_UrbMarginal.
            If cmb_TipoPredio.Text = "RURAL" Then
                exentosIp = Dt_menor25Rbu
                lbl_ExentosIP.Text = exentosIp.Rows(0).Item(0)
                exentosIp = Nothing
            Else
                exentosIp = Dt_UrbMarginal
                lbl_ExentosIP.Text = exentosIp.Rows(0).Item(0)
                exentosIp = Nothing
            End If
            Dim DtotrosE As DataTable
            Dim totalol As Double
            DtotrosE = Dt_OtrasExenc
            totalol = DtotrosE.Rows(0).Item(0)
            ' "Other" exemptions are the overall exemption count minus the three specific kinds,
            ' clamped at zero. For example, 120 - 30 - 10 - 50 = 30. With 80 as the total, the
            ' result is -10, which is shown as 0.
            totalol = totalol - CInt(lbl_exentosAnacianos.Text) - CInt(lbl_publicos.Text) - CInt(lbl_ExentosIP.Text)
            If totalol <= 0 Then
                lbl_otrasExenciones.Text = 0
            Else
                lbl_otrasExenciones.Text = totalol
            End If
            DtotrosE = Nothing

            ' Total exemptions add all four kinds, public-domain properties included. The
            ' non-exempt count is then the property count minus that total.
            lbl_totalExcenciones.Text = CDbl(lbl_ExentosIP.Text) + CDbl(lbl_publicos.Text) + CDbl(lbl_exentosAnacianos.Text) + CDbl(lbl_otrasExenciones.Text)

            lbl_NOexentos.Text = CDbl(lbl_NumPredios.Text) - CDbl(lbl_totalExcenciones.Text)

            Dim dtRango As DataTable
            dtRango = dt_Rangos
            ' The range columns are read positionally, items 0 to 14, in the same order as the
            ' count labels. A change to the query's column order would silently shift the buckets.
            If dtRango.Rows.Count > 0 Then
                lbl_Num0_5.Text = dtRango.Rows(0).Item(0)
                lbl_Num5_10.Text = dtRango.Rows(0).Item(1)
                lbl_Num10_20.Text = dtRango.Rows(0).Item(2)
                lbl_Num20_30.Text = dtRango.Rows(0).Item(3)
                lbl_Num30_40.Text = dtRango.Rows(0).Item(4)
                lbl_40_50.Text = dtRango.Rows(0).Item(5)
                lbl_Num50_60.Text = dtRango.Rows(0).Item(6)
                lbl_Num60_70.Text = dtRango.Rows(0).Item(7)
                lbl_Num70_80.Text = dtRango.Rows(0).Item(8)
                lbl_Num80_90.Text = dtRango.Rows(0).Item(9)
                lbl_Num90_100.Text = dtRango.Rows(0).Item(10)
                lbl_Num100_200.Text = dtRango.Rows(0).Item(11)
                lbl_Num200_300.Text = dtRango.Rows(0).Item(12)
                lbl_Num300_400.Text = dtRango.Rows(0).Item(13)
                lbl_Num400.Text = dtRango.Rows(0).Item(14)

                ' Each percentage is a bucket count over the property count. For example, 25 of
                ' 200 properties gives 25*100/200 = 12.50. With zero properties the percentage
                ' labels keep the "0" set by limpiarlbls, which every caller here runs first.
                If CDbl(lbl_NumPredios.Text) > 0 Then
                lbl_Porc0_5.Text = Format((CDbl(lbl_Num0_5.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc5_10.Text = Format((CDbl(lbl_Num5_10.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc10_20.Text = Format((CDbl(lbl_Num10_20.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc20_30.Text = Format((CDbl(lbl_Num20_30.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc30_40.Text = Format((CDbl(lbl_Num30_40.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc40_50.Text = Format((CDbl(lbl_40_50.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc50_60.Text = Format((CDbl(lbl_Num50_60.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc60_70.Text = Format((CDbl(lbl_Num60_70.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc70_80.Text = Format((CDbl(lbl_Num70_80.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc80_90.Text = Format((CDbl(lbl_Num80_90.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc90_100.Text = Format((CDbl(lbl_Num90_100.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc100_200.Text = Format((CDbl(lbl_Num100_200.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc200_300.Text = Format((CDbl(lbl_Num200_300.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc300_400.Text = Format((CDbl(lbl_Num300_400.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                lbl_Porc400.Text = Format((CDbl(lbl_Num400.Text) * 100) / CDbl(lbl_NumPredios.Text), "fixed")
                End If
            End If
            dtRango = Nothing

            ' Both averages divide property values by a count and guard against zero. For example,
            ' 2000 over 200 properties gives 10.00. If all 200 are exempt, the non-exempt average
            ' falls back to 0.
            If CDbl(lbl_NumPredios.Text) > 0 Then
                lbl_ValorPromedioPred.Text = Format(CDbl(lbl_ValoresPredios.Text) / CDbl(lbl_NumPredios.Text), "fixed")
                If CDbl(lbl_NOexentos.Text) > 0 Then
                    lbl_promedioNOexentos.Text = Format(CDbl(lbl_ValoresPredios.Text) / CDbl(lbl_NOexentos.Text), "fixed")
                Else
                    lbl_promedioNOexentos.Text = 0
                End If
            Else
                lbl_ValorPromedioPred.Text = 0
                lbl_promedioNOexentos.Text = 0
            End If

        Catch ex As Exception
            ' Any failure, such as a missing row or non-numeric label text, is only shown to the
            ' user. Labels already written keep their new values, and those still pending keep
            ' their old ones.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads for the new property type and forces the "all parishes" option. Checking rbt_Todas
    ''' raises its own handler, which can reload a second time when tempU is set.
    ''' </summary>
    Private Sub cmb_TipoPredio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_TipoPredio.SelectedIndexChanged
        limpiarlbls()
        CargaValores()
        CargarLabels()
        With Uc_DivPo
            .txt_parrq.Visible = False
            .cmb_parroquia.Visible = False
            .lbl_Parroquia.Visible = False
        End With
        rbt_Todas.Checked = True
    End Sub
    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Close()
    End Sub
    ''' <summary>
    ''' Resets only the range counts, the range percentages and the exemption total. These are the
    ''' values CargarLabels leaves untouched when the range table is empty or the property count is
    ''' zero.
    ''' </summary>
    Private Sub limpiarlbls()
        lbl_totalExcenciones.Text = "0"
        lbl_Num0_5.Text = "0"
        lbl_Num5_10.Text = "0"
        lbl_Num10_20.Text = "0"
        lbl_Num20_30.Text = "0"
        lbl_Num30_40.Text = "0"
        lbl_40_50.Text = "0"
        lbl_Num50_60.Text = "0"
        lbl_Num60_70.Text = "0"
        lbl_Num70_80.Text = "0"
        lbl_Num80_90.Text = "0"
        lbl_Num90_100.Text = "0"
        lbl_Num100_200.Text = "0"
        lbl_Num200_300.Text = "0"
        lbl_Num300_400.Text = "0"
        lbl_Num400.Text = "0"

        lbl_Porc0_5.Text = "0"
        lbl_Porc5_10.Text = "0"
        lbl_Porc10_20.Text = "0"
        lbl_Porc20_30.Text = "0"
        lbl_Porc30_40.Text = "0"
        lbl_Porc40_50.Text = "0"
        lbl_Porc50_60.Text = "0"
        lbl_Porc60_70.Text = "0"
        lbl_Porc70_80.Text = "0"
        lbl_Porc80_90.Text = "0"
        lbl_Porc90_100.Text = "0"
        lbl_Porc100_200.Text = "0"
        lbl_Porc200_300.Text = "0"
        lbl_Porc300_400.Text = "0"
        lbl_Porc400.Text = "0"
    End Sub
    ''' <summary>
    ''' Copies the current label texts into a single Resumen row by fixed column index, binds it to
    ''' the report with its parameters, and switches the form from the summary panel to the viewer.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim result As New MsgBoxResult
        Dim CReporte As Clas_Auditoria = New Clas_Auditoria
        Dim ds_Resumen As New ds_ResumenResultados

        MsjWin.INotification("Se visualizará una presentación previa a la impresión.  Luego presione imprimir")
        pnl_resumenResultados.Visible = False
        crv_ResumenResultados.Visible = True
        Dim crp As New Crp_ResResultados

        Dim nuevaFila As DataRow

        nuevaFila = ds_Resumen.Tables(0).NewRow
        nuevaFila(0) = lbl_NumPredios.Text
        nuevaFila(1) = lbl_ValoresPredios.Text
        nuevaFila(2) = lbl_ValoresBomberos.Text
        nuevaFila(3) = lbl_servAdministrativos.Text
        nuevaFila(4) = lbl_OtrosImpuestos.Text
        nuevaFila(5) = lbl_ProyeccionTotal.Text
        nuevaFila(6) = lbl_ExentosIP.Text
        nuevaFila(7) = lbl_exentosAnacianos.Text
        nuevaFila(8) = lbl_otrasExenciones.Text
        nuevaFila(9) = lbl_totalExcenciones.Text
        nuevaFila(10) = lbl_NOexentos.Text
        nuevaFila(11) = lbl_Num0_5.Text
        nuevaFila(12) = lbl_Num5_10.Text
        nuevaFila(13) = lbl_Num10_20.Text
        nuevaFila(14) = lbl_Num20_30.Text
        nuevaFila(15) = lbl_Num30_40.Text
        nuevaFila(16) = lbl_40_50.Text
        nuevaFila(17) = lbl_Num50_60.Text
        nuevaFila(18) = lbl_Num60_70.Text
        nuevaFila(19) = lbl_Num70_80.Text
        nuevaFila(20) = lbl_Num80_90.Text
        nuevaFila(21) = lbl_Num90_100.Text
        nuevaFila(22) = lbl_Num100_200.Text
        nuevaFila(23) = lbl_Num200_300.Text
        nuevaFila(24) = lbl_Num300_400.Text
        nuevaFila(25) = lbl_Num400.Text
        nuevaFila(26) = lbl_ValorPromedioPred.Text
        ' Index 27 is skipped here and filled with the logo bytes below, while 28 carries the
        ' property type.
        nuevaFila(28) = cmb_TipoPredio.Text

        nuevaFila(29) = lbl_Porc0_5.Text
        nuevaFila(30) = lbl_Porc5_10.Text
        nuevaFila(31) = lbl_Porc10_20.Text
        nuevaFila(32) = lbl_Porc20_30.Text
        nuevaFila(33) = lbl_Porc30_40.Text
        nuevaFila(34) = lbl_Porc40_50.Text
        nuevaFila(35) = lbl_Porc50_60.Text
        nuevaFila(36) = lbl_Porc60_70.Text
        nuevaFila(37) = lbl_Porc70_80.Text
        nuevaFila(38) = lbl_Porc80_90.Text
        nuevaFila(39) = lbl_Porc90_100.Text
        nuevaFila(40) = lbl_Porc100_200.Text
        nuevaFila(41) = lbl_Porc200_300.Text
        nuevaFila(42) = lbl_Porc300_400.Text
        nuevaFila(43) = lbl_Porc400.Text

        Dim Path As String
        Path = ModuloPath
        Try
            Dim DatosLogo As Byte()
            ' ReDim takes an upper bound, so Length - 1 gives an array exactly the file's size.
            ' Any read failure is swallowed, so the report is still produced, only without the
            ' logo column set.
            Dim fs As New FileStream(Path, FileMode.Open, FileAccess.Read)
            ReDim DatosLogo(fs.Length - 1)
            fs.Read(DatosLogo, 0, DatosLogo.Length)
            fs.Close()
            nuevaFila(27) = DatosLogo
        Catch ex As Exception

        End Try

        ds_Resumen.Resumen.AddResumenRow(nuevaFila)

        crp.SetParameterValue("ParamMunicipio", NombreMunicipio.ToUpper)

        ' The parish parameter comes from the parish combo only when the parish radio is checked.
        ' In every other case it reads as all parishes.
        If rbt_Parroq.Checked = True Then
            crp.SetParameterValue("Param_parroquia", "Parroquia: " + Uc_DivPo.cmb_parroquia.Text)
        Else : crp.SetParameterValue("Param_parroquia", "Todas las Parroquias")
        End If

        crp.SetParameterValue("Param_menorRBU", lbl_ExentosIP.Text)
        crp.SetParameterValue("Param_publicos", lbl_publicos.Text)
        crp.SetParameterValue("Param_anio", CMB_AñoEmision.Text)

        crp.SetDataSource(ds_Resumen)
        crv_ResumenResultados.ReportSource = crp
        crv_ResumenResultados.Zoom(1)

        Dim strDatoAuditoria As Object = "Reporte Resumen de Resultados"
        Dim strDatoAuditoria1 As Object = "Se ha generado la impresión del Reporte de resumen de resultados " + cmb_TipoPredio.Text + " de predios"
        ' Records in the audit trail that the report was generated for the current property type.
        ' The print button is then hidden.
        CReporte.PistaAuditoria(strDatoAuditoria, strDatoAuditoria1, "")
        btn_imprimir.Visible = False
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when rbt_Todas is checked and when it is unchecked, so the Else
    ''' branch runs when the user moves to parish selection. That branch shows the parish controls
    ''' and reloads.
    ''' </summary>
    Private Sub rbt_Todas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Todas.CheckedChanged
        With Uc_DivPo
            If rbt_Todas.Checked = True Then
                .txt_parrq.Visible = False
                .cmb_parroquia.Visible = False
                .lbl_Parroquia.Visible = False
                ' When returning to all parishes, the reload happens only if tempU is set.
                If tempU Is Nothing Then

                Else
                    ProcesoParroquia(sender, e)
                End If

            Else
                .txt_parrq.Visible = True
                .cmb_parroquia.Visible = True
                .lbl_Parroquia.Visible = True
                ProcesoParroquia(sender, e)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same clear-load-fill sequence as the other handlers. The sender and e arguments are not
    ''' used.
    ''' </summary>
    Private Sub ProcesoParroquia(ByVal sender As System.Object, ByVal e As System.EventArgs)
        limpiarlbls()
        CargaValores()
        CargarLabels()
    End Sub
    ''' <summary>
    ''' Reloads for a new emission year, but only once a property type is chosen. Exceptions are
    ''' rethrown unchanged.
    ''' </summary>
    Private Sub CMB_AñoEmision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB_AñoEmision.SelectedIndexChanged
        Try
            If cmb_TipoPredio.Text <> "" Then
                limpiarlbls()
                CargaValores()
                CargarLabels()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only the radio that becomes checked triggers a reload. Its unchecked partner does nothing,
    ''' so each switch reloads once.
    ''' </summary>
    Private Sub rbt_cierre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_cierre.CheckedChanged
        If rbt_cierre.Checked = True Then
            RBT_ACTION()
        End If
    End Sub
    ''' <summary>
    ''' Maps the selected radio to EMISION, "E" for rbt_cierre and "N" for rbt_nuevosing, with "T"
    ''' when neither is checked. EMISION is assigned first, ahead of the reload, and nothing happens
    ''' while no property type is chosen.
    ''' </summary>
    Private Sub RBT_ACTION()
        If cmb_TipoPredio.Text <> "" Then
            If rbt_cierre.Checked = True Then
                EMISION = "E"
            ElseIf rbt_nuevosing.Checked = True Then
                EMISION = "N"
            Else
                EMISION = "T"
            End If
            limpiarlbls()
            CargaValores()
            CargarLabels()
        End If
    End Sub
    Private Sub rbt_nuevosing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_nuevosing.CheckedChanged
        If rbt_nuevosing.Checked = True Then
            RBT_ACTION()
        End If
    End Sub

End Class
