' Lets a user retire a property's credit title and print it marked as annulled. On load, one row
' for the title is fetched into DT_BAJA, and CargarTitulo copies its columns by position into
' labels whose layout depends on tipoReporte. The print button stays disabled until the
' observations box has non-blank text. Clicking it confirms, builds and prints an "ANULADO"
' report, then opens a connection, changes the title's state, offers a reprint and writes an audit
' entry. DT_BAJA, tipoReporte, tipoUR, estadoTitulo, nuevoEstado, ClaveCatastral and Titulo are
' class-level members shared across these handlers.
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports System.Convert
Imports ManipulaDatos


Partial Public Class CatTes_BajaTitulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing happens unless the user answers Yes. The print step runs before the state change, so
    ''' a print exception exits without retiring the title. If tipoReporte matches none of the three
    ''' cases, repDocument stays unassigned, the print call inside the Try fails, and the handler
    ''' leaves through the error notification.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim res As MsgBoxResult = Nothing
        Dim ObjTitulo As Clas_Titulo = New Clas_Titulo
        Dim impuesto As String = "0.00"
        Dim idssql As ADO = New ADO
        Dim repDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument

        MsjWin.INotification("Si acepta un título anulado será enviado la impresora" & vbCrLf & _
                  "Por favor asegúrese que la impresora está lista...")
        res = MessageBox.Show("Está seguro que desea dar de Baja el Título?", "Baja de Títulos de Crédito", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If res = MsgBoxResult.Yes Then
            ' TITULO and CARTERA build the report with the same call, and only TITULO also shows
            ' the annulled label. CARTERAANT uses EjecutaReporteTitCartera. Each passes the loaded
            ' row, the current date and time, and the owner labels.
            Select Case tipoReporte
                Case "TITULO"
                    lbl_Anulado.Visible = True
                    repDocument = ObjTitulo.EjecutaReporteTitulos(tipoUR, False, DT_BAJA, Now.ToShortDateString, Now.ToShortTimeString, lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, "ANULADO")
                Case "CARTERA"
                    repDocument = ObjTitulo.EjecutaReporteTitulos(tipoUR, False, DT_BAJA, Now.ToShortDateString, Now.ToShortTimeString, lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, "ANULADO")
                Case "CARTERAANT"
                    repDocument = ObjTitulo.EjecutaReporteTitCartera(tipoUR, False, DT_BAJA, Now.ToShortDateString, Now.ToShortTimeString, lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, "ANULADO")
            End Select

            Try
                ' When DP equals "0921" the user may decline printing. Declining raises no
                ' exception, so the flow still reaches the state change below. Any other DP prints
                ' without asking.
                If DP = "0921" Then
                    '***IMPRIMIR SOLO CON AUTORIZACION***
                    res = MessageBox.Show("Desea imprimir el titulo dado de baja?", "Baja de Títulos de Crédito", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    If res = MsgBoxResult.Yes Then
                        ' With these arguments PrintToPrinter prints one copy, collated, from page
                        ' 1 to page 1, so only the first page is printed.
                        repDocument.PrintToPrinter(1, True, 1, 1)
                    End If
                Else
                    repDocument.PrintToPrinter(1, True, 1, 1)
                End If
            Catch ex As Exception
                MsjWin.ENotification("Ha ocurrido un error " & vbCrLf & _
                                  "  El título del predio " & lbl_ClaveCatastral.Text & " NO ha podido imprimirse, por favor consulte con su administrador  ")
                Exit Sub
            End Try
            ' This message appears even when the user declined printing in the branch above.
            MsjWin.INotification("El título se ha enviado a la impresora.")
            Me.Refresh()

            idssql.TipoBDD = Nombrebdd
            idssql.DataSource = servidor
            ' The status change and the reprint offer happen only if the connection opens.
            ' Closing the connection and writing the audit entry happen only when it opens.
            If idssql.FncConexion() Then
                ' An "E" state becomes "B" and an "N" state becomes "J". Any other state leaves
                ' nuevoEstado with whatever value the class member already held.
                If estadoTitulo = "E" Then
                    nuevoEstado = "B"
                ElseIf estadoTitulo = "N" Then
                    nuevoEstado = "J"
                End If
                ' Records the new state under the "BAJA" action, together with the report type,
                ' the observations text, the cadastral key and the title number.
                ObjTitulo.fnc_CambioEstado(DT_BAJA, nuevoEstado, "BAJA", tipoReporte, txt_Observaciones.Text, ClaveCatastral, Titulo, "")
                '*****MENSAJE DE AVISO*******************************
                MsjWin.INotification("  El título del predio " & lbl_ClaveCatastral.Text & " ha sido dado de baja  ")
                ' After a successful retirement the button and the observations box are both
                ' disabled. Because the box is disabled, its KeyUp handler cannot turn the button
                ' back on.
                btn_imprimir.Enabled = False
                txt_Observaciones.Enabled = False
                ' The state has already changed at this point, so a failed reprint only shows a
                ' notification and the flow continues.
                res = MessageBox.Show("Desea volver a imprimir? ", "Baja de títulos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                If res = MsgBoxResult.Yes Then
                    Try
                        repDocument.PrintToPrinter(1, True, 1, 1)
                    Catch ex As Exception
                        MsjWin.ENotification("Ha ocurrido un error " & vbCrLf & _
                                           "  El título del predio " & lbl_ClaveCatastral.Text & " NO ha podido imprimirse, por favor consulte con su administrador  ")
                    End Try
                End If
            Else
                ' When the connection fails, the state is not changed and the handler exits before
                ' the connection is closed and before the audit entry is written.
                MsjWin.ENotification("Ha ocurrido un error " & vbCrLf & _
                                  "  El título del predio " & lbl_ClaveCatastral.Text & " NO ha podido darse de baja, por favor consulte con su administrador  ")
                Exit Sub
            End If
            idssql.FncCierreConexion()
            Dim objAuditoria As New Clas_Auditoria
            ' The audit entry stores the action text with the cadastral key and title number as
            ' displayed in the labels.
            objAuditoria.PistaAuditoria("Baja título", lbl_ClaveCatastral.Text, lbl_NumeroTitulo.Text)
        End If 'si dio clik en "SI"
    End Sub

    ''' <summary>
    ''' Fills the labels from row 0 of DT_BAJA by fixed column index, so that row must exist; the
    ''' Load handler checks this before calling. Money values pass through DatoACero and CDbl and
    ''' are then formatted "n2", which gives two decimals and group separators in the current
    ''' culture (1234.5 becomes "1,234.50").
    ''' </summary>
    Private Sub CargarTitulo()
        Try
            Dim dt As DataTable = DT_BAJA

            lbl_Municipio.Text = NombreMunicipio
            lbl_ClaveCatastral.Text = ClaveCatastral
            lbl_FechaRecaudacion.Text = Format(Now().Date, "d")
            lbl_Procontribuyente.Text = dt.Rows(0)(4)
            lbl_Proruc_ci.Text = dt.Rows(0)(5)
            lbl_ProDir.Text = dt.Rows(0)(7)

            lbl_Presitio.Text = dt.Rows(0)(1)
            lbl_Precalle_Nombre.Text = dt.Rows(0)(2)
            lbl_preNumero.Text = dt.Rows(0)(3)

            lbl_ValorTerreno.Text = Format(CDbl(DatoACero(dt.Rows(0)(10))), "n2")
            ' This check uses the tipoUR value taken from column 31 during Load, because the
            ' Select below reassigns tipoUR only afterwards. For URBANO, construction is column 11
            ' plus column 12 (1000 plus 250 shows "1,250.00") and the other-investments label is
            ' blank. Otherwise the two columns are shown separately.
            If tipoUR = "URBANO" Then
                lbl_ValorConstrucción.Text = Format((CDbl(DatoACero(dt.Rows(0)(11))) + CDbl(DatoACero(dt.Rows(0)(12)))), "n2")
                lbl_ValorOInversiones.Text = ""
            Else
                lbl_ValorConstrucción.Text = Format(CDbl(DatoACero(dt.Rows(0)(11))), "n2")
                lbl_ValorOInversiones.Text = Format(CDbl(DatoACero(dt.Rows(0)(12))), "n2")
            End If
            lbl_ValorPropiedad.Text = Format(CDbl(DatoACero(dt.Rows(0)(13))), "n2")
            lbl_BaseImponible.Text = Format(CDbl(DatoACero(dt.Rows(0)(15))), "n2")

            lbl_NumeroTitulo.Text = dt.Rows(0)(9)
            ' Replaces the date written to the same label a few lines above, using a fixed
            ' dd/MM/yyyy pattern.
            lbl_FechaRecaudacion.Text = Format(Now, "dd/MM/yyyy")
            lbl_RebajaHip.Text = Format(CDbl(DatoACero(dt.Rows(0)(14))), "n2")
            ' Column 29 holds the state that the print handler later maps to the new state.
            estadoTitulo = dt.Rows(0)(29)
            lbl_fechaEmision.Text = Format(CDate(dt.Rows(0)(23)), "dd/MM/yyyy")

            'agregado para las carteras sin titulo alguno
            Select Case tipoReporte
                Case "TITULO" 'solo llena como titulo pues si existe uno
                    grp_CarteraUrbana.Visible = False
                    grp_Titulos.Visible = True
                    ' Characters seven and eight of the cadastral key are read as an integer. A
                    ' value of 50 or less is treated as urban and a value above 50 (for example
                    ' "51") as rural. A key shorter than eight characters, or one with non-digits
                    ' there, throws, and the exception propagates back to Load.
                    If CInt(ClaveCatastral.Substring(6, 2)) <= 50 Then
                        lbl_TipoImpuesto.Text = "Impuesto Predial Urbano :  $"
                        lbl_impuestoPredial.Text = "IMPUESTO PREDIAL URBANO"
                        tipoUR = "URBANO"
                        lbl_OtrasInversiones.Text = ""
                    Else
                        lbl_TipoImpuesto.Text = "Impuesto Predial Rural :  $"
                        lbl_impuestoPredial.Text = "IMPUESTO PREDIAL RURAL"
                        tipoUR = "RURAL"
                        lbl_OtrasInversiones.Text = "Otras Inversiones :  $"

                        ' The rural layout hides the undeveloped-lot and obsolete-construction
                        ' labels, although their values are still filled in below.
                        lbl_SNEdificado.Visible = False
                        lbl_SNE.Visible = False
                        lbl_ConstObsol.Visible = False
                        lbl_ValConstObsoleta.Visible = False
                        lbl_ValRecargoSNE.Visible = False
                        lbl_RecargoSNE.Visible = False
                    End If

                    lbl_ServAdministrativos.Text = Format(CDbl(DatoACero(dt.Rows(0)(17))), "n2")
                    lbl_IPU.Text = Format(CDbl(DatoACero(dt.Rows(0)(16))), "n2")
                    lbl_SNEdificado.Text = Format(CDbl(DatoACero(dt.Rows(0)(19))), "n2")
                    lbl_Bomberos.Text = Format(CDbl(DatoACero(dt.Rows(0)(18))), "n2")
                    lbl_ValorEmitido.Text = Format(CDbl(DatoACero(dt.Rows(0)(22))), "n2")
                    lbl_ValConstObsoleta.Text = Format(CDbl(DatoACero(dt.Rows(0)(21))), "n2")
                    ' Discounts, surcharges, interest and total collected are always shown as zero
                    ' on this screen.
                    lbl_descuentos.Text = Format(0.0, "n2")
                    lbl_Recargos.Text = Format(0.0, "n2")
                    lbl_Interes.Text = Format(0.0, "n2")
                    lbl_TotalCobrado.Text = Format(0.0, "n2")
                    lbl_ValRecargoSNE.Text = Format(CDbl(DatoACero(dt.Rows(0)(20))), "n2")
                ' CARTERA fills exactly the same labels as TITULO.
                Case "CARTERA"
                    grp_CarteraUrbana.Visible = False
                    grp_Titulos.Visible = True
                    If CInt(ClaveCatastral.Substring(6, 2)) <= 50 Then
                        lbl_TipoImpuesto.Text = "Impuesto Predial Urbano :  $"
                        lbl_impuestoPredial.Text = "IMPUESTO PREDIAL URBANO"
                        tipoUR = "URBANO"
                        lbl_OtrasInversiones.Text = ""
                    Else
                        lbl_TipoImpuesto.Text = "Impuesto Predial Rural :  $"
                        lbl_impuestoPredial.Text = "IMPUESTO PREDIAL RURAL"
                        tipoUR = "RURAL"
                        lbl_OtrasInversiones.Text = "Otras Inversiones :  $"

                        lbl_SNEdificado.Visible = False
                        lbl_SNE.Visible = False
                        lbl_ConstObsol.Visible = False
                        lbl_ValConstObsoleta.Visible = False
                        lbl_ValRecargoSNE.Visible = False
                        lbl_RecargoSNE.Visible = False
                    End If

                    lbl_ServAdministrativos.Text = Format(CDbl(DatoACero(dt.Rows(0)(17))), "n2")
                    lbl_IPU.Text = Format(CDbl(DatoACero(dt.Rows(0)(16))), "n2")
                    lbl_SNEdificado.Text = Format(CDbl(DatoACero(dt.Rows(0)(19))), "n2")
                    lbl_Bomberos.Text = Format(CDbl(DatoACero(dt.Rows(0)(18))), "n2")
                    lbl_ValorEmitido.Text = Format(CDbl(DatoACero(dt.Rows(0)(22))), "n2")
                    lbl_ValConstObsoleta.Text = Format(CDbl(DatoACero(dt.Rows(0)(21))), "n2")
                    lbl_descuentos.Text = Format(0.0, "n2")
                    lbl_Recargos.Text = Format(0.0, "n2")
                    lbl_Interes.Text = Format(0.0, "n2")
                    lbl_TotalCobrado.Text = Format(0.0, "n2")
                    lbl_ValRecargoSNE.Text = Format(CDbl(DatoACero(dt.Rows(0)(20))), "n2")
                ' CARTERAANT switches to the other group box and reads extra columns 33 through
                ' 39.
                Case "CARTERAANT"
                    grp_CarteraUrbana.Visible = True
                    grp_Titulos.Visible = False
                    lbl_CBonifMag.Text = Format(CDbl(DatoACero(dt.Rows(0)(33))), "n2")
                    lbl_CMedicinaRural.Text = Format(CDbl(DatoACero(dt.Rows(0)(34))), "n2")
                    lbl_EducacElemental.Text = Format(CDbl(DatoACero(dt.Rows(0)(35))), "n2")
                    lbl_CEstablecEduc.Text = Format(CDbl(DatoACero(dt.Rows(0)(36))), "n2")
                    lbl_CViviendaRural.Text = Format(CDbl(DatoACero(dt.Rows(0)(37))), "n2")
                    lbl_CAdicionales.Text = Format(CDbl(DatoACero(dt.Rows(0)(38))), "n2")
                    lbl_CBasura.Text = Format(CDbl(DatoACero(dt.Rows(0)(39))), "n2")
                    lbl_CServAdmin.Text = Format(CDbl(DatoACero(dt.Rows(0)(17))), "n2")
                    lbl_CIpu.Text = Format(CDbl(DatoACero(dt.Rows(0)(16))), "n2")
                    lbl_CSNE.Text = Format(CDbl(DatoACero(dt.Rows(0)(19))), "n2")
                    lbl_CBomberos.Text = Format(CDbl(DatoACero(dt.Rows(0)(18))), "n2")
                    lbl_CEmitido.Text = Format(CDbl(DatoACero(dt.Rows(0)(22))), "n2")
                    ' The subtotals are computed by parsing the labels' formatted text back into
                    ' numbers. For example, 10.00 + 5.00 + 2.50 gives an external subtotal of
                    ' 17.50, and with 100.00 emitted the own subtotal is 82.50.
                    lbl_SubtotalAjenos.Text = Format(CDbl(lbl_CBomberos.Text) + CDbl(lbl_CViviendaRural.Text) + CDbl(lbl_CBasura.Text), "n2")
                    lbl_SubtotalPropios.Text = Format(CDbl(lbl_CEmitido.Text) - CDbl(lbl_SubtotalAjenos.Text), "n2")
                    lbl_Interes.Text = Format(0.0, "n2")
                    lbl_TotalCobrado.Text = Format(0.0, "n2")

            End Select
            dt = Nothing
        Catch ex As Exception
            ' Rethrows to the Load handler, which shows a generic message and closes the form.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The report type selects fetch mode 0, 1 or 2. With any other tipoReporte, DT_BAJA keeps its
    ''' prior value, and if that is Nothing the row check throws into the catch.
    ''' </summary>
    Private Sub CatTes_BajaTitulo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Select Case tipoReporte
                Case "TITULO"
                    DT_BAJA = ObjTitulo.fnc_CargarBaja(Titulo, 0, ClaveCatastral, "", "")
                Case "CARTERA"
                    DT_BAJA = ObjTitulo.fnc_CargarBaja(Titulo, 1, ClaveCatastral, "", "")
                Case "CARTERAANT"
                    DT_BAJA = ObjTitulo.fnc_CargarBaja(Titulo, 2, ClaveCatastral, "", "")

            End Select


            ' No rows means there is nothing to retire, so an error is shown and the form closes.
            If DT_BAJA.Rows.Count > 0 Then
                tipoUR = DT_BAJA.Rows(0)(31).ToString.ToUpper
                ' Adds an expression column that evaluates to True for every row before the table
                ' is displayed and passed to the report.
                DT_BAJA.Columns.Add("Seleccion", GetType(Boolean), True)
                Call CargarTitulo()
                ' The button stays disabled until observations are typed, so every retirement
                ' carries an observation.
                btn_imprimir.Enabled = False
            Else
                MsjWin.AddIcon(Me)
                MsjWin.ENotification("Error!!!")
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Error al cargar la pantalla", MsgBoxStyle.OkOnly)
            Me.Close()
        End Try
    End Sub

    Private Sub txt_Observaciones_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Observaciones.KeyUp
        ' Whitespace-only text counts as empty and keeps the button disabled.
        If txt_Observaciones.Text.Trim() <> "" Then
            If btn_imprimir.Enabled = False Then
                btn_imprimir.Enabled = True
            End If
        Else
            btn_imprimir.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns to the lookup form as a maximized child of the same MDI parent, with tipoReporte set
    ''' to "BAJA", then closes this form.
    ''' </summary>
    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Dim FrmMain As New CatTes_ConsultaUnica
        FrmMain.tipoReporte = "BAJA"
        FrmMain.MdiParent = Me.MdiParent
        FrmMain.WindowState = FormWindowState.Maximized
        FrmMain.Show()
        Me.Close()
    End Sub

End Class
