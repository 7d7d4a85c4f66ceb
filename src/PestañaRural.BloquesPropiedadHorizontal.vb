' Drives a rural property form. It opens a dialog that edits the parts of the cadastral key, then
' rebuilds the visible key from the text boxes. It collects labeled field values into a caller's
' list, and deletes building blocks from a grid, removing their matching edification rows and the
' block combo entries. It switches whole sections on or off according to the mode picked on
' rbt_PH, rbt_Copropietario or rbt_porcEdif, and records that mode in TipoPH. The handlers share
' form-level state such as dtBloques, DtEdificacion and ClaveCatastralModi, and on close they
' reset the AcciónPredialFicha flags.
Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

#Region "Inicio Cuadros de Dialogo"

#Region "MODIFICAR CLAVE CATASTRAL"

    Private Sub btn_ModificarClave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ModificarClave.Click
        ' The dialog receives the key's text boxes and labels themselves, not their text, together
        ' with the parish box from Div_Politica1.
        Dim fCC As New Cat_ModiClaveCatastral(txt_zona, txt_sector, txt_manzana, txt_predio, txt_PHorz, lbl_ClaveAnterior, lbl_nombreCA, Div_Politica1.txt_parrq)
        fCC.Clave_anterior = ClaveCatastralModi
        fCC.Tipo = tipoPredio
        fCC.codigo_parroquia = Div_Politica1.txt_parrq.Text
        ' ShowDialog is modal, so the key label below is rebuilt only after the dialog has closed.
        fCC.ShowDialog()
        ' The key is concatenated as parish, zone, sector, block, lot and PH, in that order. For
        ' example "05","01","02","003","004","000" gives "050102003004000".
        lbl_claveCatastralVisible.Text = (Div_Politica1.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text)
    End Sub

#End Region

#End Region

#Region "Módulos"

    ''' <summary>
    ''' Only the checking of rbt_org2 acts; unchecking it leaves the owner type and the Dominio
    ''' value as they were. The integer 2 becomes the text "2".
    ''' </summary>
    Private Sub rbt_org2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_org2.CheckedChanged
        If rbt_org2.Checked = True Then
            rbt_Privado.Checked = True
            txt_Dominio.Text = 2
        End If
    End Sub

    ''' <summary>
    ''' Appends "label: value" strings to the caller's list in a fixed order. Any exception ends the
    ''' method silently and leaves the list partly filled.
    ''' </summary>
    Private Sub datatablemodis(ByVal arr As ArrayList)
        Dim ScadenaSolo As String
        Dim IngresoU_R As New Clas_IngresoU_R
        Try
            arr.Add("Clave Catastral: " & ClaveCatastralModi)
            arr.Add("nombre Predio: " & txt_Nombre_Calle.Text)
            arr.Add("Ubicac. Sitio: " & txt_sitio.Text)
            arr.Add("Nombres Propietario: " & txt_ProApellidos.Text & " - " & txt_proNombres.Text)
            arr.Add("RUC/CI Propietario: " & txt_ProRuc.Text)
            arr.Add("Dirección Propietario: " & txt_ProDireccion.Text)
            arr.Add("Ciudad Dom. Prop: " & txt_ProCiudad.Text)
            arr.Add("Repre. Legal: " & txt_RlApellidos.Text & " - " & txt_Rlnombres.Text)
            arr.Add("CI Repre. Legal: " & txt_RlRuc.Text)
            arr.Add("Propietario Anterior: " & txt_ProANombres.Text)
            arr.Add("C. Topográfica: " & txt_CTopografica.Text)
            arr.Add("Foto Aérea: " & txt_FotoAerea.Text)
            arr.Add("Otras Referen.: " & txt_Otros.Text)
            arr.Add("Coord. Plan. Este: " & txt_CoordEste.Text)
            arr.Add("Coord. Plan. Norte: " & txt_CoordNorte.Text)
            arr.Add("Área de Terreno: " & DatoACero(txt_AreaTotal.Text.Trim))
            ' A numeric construction area is shown with four decimals, e.g. "12.5" becomes
            ' "12.5000" under the current culture's separators. Any other text is copied as typed.
            If IsNumeric(DatoACero(txt_AreaConst.Text.Trim)) Then
                arr.Add("Área de Construcción: " & Format(CDbl(DatoACero(txt_AreaConst.Text.Trim)), "n4"))
            Else
                arr.Add("Área de Construcción: " & txt_AreaConst.Text.Trim)
            End If
            arr.Add("Planta Baja: " & DatoACero(txt_OcupacionPB.Text.Trim))
            arr.Add("Colin N: " & DatoNothing(txt_LNorte.Text))
            arr.Add("Colin S: " & DatoNothing(txt_LSur.Text))
            arr.Add("Colin E: " & DatoNothing(txt_LEste.Text))
            arr.Add("Colin O: " & DatoNothing(txt_LOeste.Text))
            arr.Add("Dominio: " & DatoNothing(txt_Dominio.Text))
            ' If neither escritura radio is checked, ScadenaSolo stays Nothing, and the
            ' concatenation below then yields "Escritura: " with no value.
            If rbt_EscrNo.Checked = True Then
                ScadenaSolo = "NO"
            ElseIf rbt_EscrSi.Checked = True Then
                ScadenaSolo = "SI"
            End If
            arr.Add("Tras. Dominio: " & txt_TransDominio.Text)
            arr.Add("Escritura: " & ScadenaSolo)
            arr.Add("Notaría: " & txt_Notaria.Text)
            arr.Add("Lugar: " & txt_Lugar.Text)
            arr.Add("R. Prop.: " & txt_RPropiedad.Text)
            arr.Add("Fecha inscrip.: " & msk_FechaNotaria.Text)
            arr.Add("Fecha registro: " & msk_FechaProp.Text)
            arr.Add("Escritura NO: " & txt_EscrituraNo.Text)

            arr.Add("Topografía: " & txt_RTopografia.Text)
            arr.Add("Erosión: " & txt_RErosion.Text)
            arr.Add("Tipo Riesgos: " & txt_RTipoRiesgos.Text)
            arr.Add("Forma predio: " & txt_RFormaPredio.Text)
            arr.Add("Drenaje: " & txt_RDrenaje.Text)
            arr.Add("Poblac. Cerc.: " & txt_RPoblaciones.Text)
            arr.Add("Vías: " & txt_RVias.Text)
            arr.Add("Riego: " & txt_RRiego.Text)
            arr.Add("Serv. Básicos: " & IngresoU_R.verSeleccionados(ckl_ServBasicos))

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Bloques"
    ''' <summary>
    ''' A click on the grid offers to delete the first selected row of dtBloques, if any row is
    ''' selected. Exit For leaves i on that row's index, which is used below.
    ''' </summary>
    Private Sub dtg_Bloques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.Click
        Dim rowSelected As Boolean = False, numbloque As String
        Dim i As Int16
        Try
            With dtg_Bloques
                For i = 0 To dtBloques.Rows.Count - 1
                    If .IsSelected(i) = True Then
                        rowSelected = True
                        Exit For
                    End If
                Next
                If rowSelected = True Then
                    If MsgBox("¿Está seguro que desea eliminar la fila?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The block number in column 0 is read before the row is removed; it is
                        ' then matched against column 3 of DtEdificacion.
                        numbloque = dtBloques.Rows(i).Item(0)
                        dtBloques.Rows.RemoveAt(i)
                        .DataSource = dtBloques
                        Dim nf As Int32
                        nf = DtEdificacion.Rows.Count - 1
                        ' The For limit is evaluated only once. After each RemoveAt, nf is
                        ' recomputed and i is stepped back so the row that shifted into slot i is
                        ' checked, and the i <= nf guard skips passes beyond the shrunken table.
                        ' For blocks A,B,A with A deleted: i=0 removes, i=0 keeps B, i=1 removes
                        ' A, and the remaining passes are skipped.
                        For i = 0 To nf
                            If i <= nf Then
                                If DtEdificacion.Rows(i).Item(3) = numbloque Then
                                    DtEdificacion.Rows.RemoveAt(i)
                                    nf = DtEdificacion.Rows.Count - 1
                                    i = i - 1
                                End If
                            End If
                        Next
                        ' The block count box is refreshed from the remaining rows. When it
                        ' reaches zero, the edification combos are reset, DtEdificacion is dropped
                        ' and the edification page is disabled.
                        txt_NBloques.Text = dtBloques.Rows.Count
                        If CDbl(txt_NBloques.Text) = 0 Then
                            cmb_Edbloques.Items.Clear()
                            EnceraCombos_edificacion()
                            DtEdificacion = Nothing
                            Pag_edificacion.Enabled = False
                        End If
                        ' The block combo is refilled from the remaining block numbers, and the
                        ' first one is selected.
                        cmb_Edbloques.Items.Clear()
                        For i = 0 To CDbl(txt_NBloques.Text) - 1
                            cmb_Edbloques.Items.Add(dtBloques.Rows(i).Item(0))
                        Next
                        cmb_Edbloques.Text = dtBloques.Rows(0).Item(0)
                    End If
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub PestañaRural_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' All three action flags are reset to empty when the form closes.
        AcciónPredialFicha = ""
        AcciónPredialFicha_local = ""
        Local_AcciónPredialFicha = ""
    End Sub

    ''' <summary>
    ''' T forces a mode without any radio being checked: "1", "2" or "3". The default "0" makes the
    ''' radios decide. Each test reads checked Or T, so the first branch that matches wins, in the
    ''' order PH, co-owner, building percentage.
    ''' </summary>
    Private Sub PH_Changed(Optional ByVal T As String = "0")
        If rbt_PH.Checked = True Or T = "1" Then
            frm_Alicuotas.Enabled = True
            txt_ALEdifPrivado.Enabled = True
            frm_Ubicacion.Enabled = False
            pag_DatosII.Enabled = False
            pag_TerrenoInfra.Enabled = False
            pag_Inversiones.Enabled = False
            Pag_edificacion.Enabled = False
            frm_OtrasInver.Enabled = False
            pan_Resumen.Enabled = False
            ErrorVacio.SetError(txt_sitio, "")
            ErrorVacio.SetError(txt_Nombre_Calle, "")
            grp_ph.Visible = False
            lbl_ph.Text = "División"
            lbl_ph.Visible = True
            TipoPH = "1"
        ElseIf rbt_Copropietario.Checked = True Or T = "2" Then
            frm_Alicuotas.Enabled = False
            frm_Ubicacion.Enabled = True
            pag_DatosII.Enabled = True
            frm_RefCartog.Enabled = True
            frm_Linderos.Enabled = True
            frm_Dominio.Enabled = True
            frm_TrasDominio.Enabled = True
            frm_Escritura.Enabled = True
            txt_AreaTotal.Enabled = True
            grp_datoSupTer.Enabled = True
            txt_FrentePrincipal.Enabled = True
            pag_TerrenoInfra.Enabled = True
            pag_Inversiones.Enabled = True
            Pag_edificacion.Enabled = True
            frm_OtrasInver.Enabled = True
            pan_Resumen.Enabled = True
            ErrorVacio.SetError(txt_sitio, "")
            ErrorVacio.SetError(txt_Nombre_Calle, "")
            grp_ph.Visible = False
            lbl_ph.Text = "Valoración Individual de copropietario"
            lbl_ph.Visible = True
            TipoPH = "2"
        ElseIf rbt_porcEdif.Checked = True Or T = "3" Then
            frm_Alicuotas.Enabled = True
            txt_ALEdifPrivado.Enabled = False
            frm_Ubicacion.Enabled = False
            pag_DatosII.Enabled = True
            frm_RefCartog.Enabled = False
            frm_Linderos.Enabled = False
            frm_Dominio.Enabled = False
            frm_TrasDominio.Enabled = False
            frm_Escritura.Enabled = False
            txt_AreaTotal.Enabled = False
            grp_datoSupTer.Enabled = False
            txt_FrentePrincipal.Enabled = False
            pag_TerrenoInfra.Enabled = False
            pag_Inversiones.Enabled = False
            Pag_edificacion.Enabled = True
            frm_OtrasInver.Enabled = True
            pan_Resumen.Enabled = False

            ' In building-percentage mode the alícuota settings are fixed: combo index 1, decimal
            ' format, and all three controls locked.
            cmb_Alicuotas.SelectedIndex = 1
            rbt_ALDecimal.Checked = True
            rbt_ALPorcentaje.Enabled = False
            rbt_ALDecimal.Enabled = False
            cmb_Alicuotas.Enabled = False
            grp_ph.Visible = False
            lbl_ph.Text = "Definición de Porcentaje de Edificación"
            lbl_ph.Visible = True
            TipoPH = "3"
        Else

            ' The fallback branch re-enables the ordinary sections but leaves TipoPH and lbl_ph as
            ' the last mode set them.
            frm_Alicuotas.Enabled = False
            frm_Ubicacion.Enabled = True
            pag_DatosII.Enabled = True
            pag_TerrenoInfra.Enabled = True
            pag_Inversiones.Enabled = True
            Pag_edificacion.Enabled = False
            frm_OtrasInver.Enabled = True
            pan_Resumen.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a radio is checked and when it is unchecked. PH_Changed reads
    ''' every radio, so its result depends only on the current radio state.
    ''' </summary>
    Private Sub rbt_PH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_PH.CheckedChanged
        PH_Changed()
    End Sub

    Private Sub rbt_Copropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Copropietario.CheckedChanged
        PH_Changed()
    End Sub

    Private Sub rbt_porcEdif_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_porcEdif.CheckedChanged
        PH_Changed()
    End Sub

    ''' <summary>
    ''' While grp_ph is shown, the form is locked down, the header included. Hiding it re-enables
    ''' only the header; the other sections keep whatever PH_Changed set, and each of its mode
    ''' branches hides grp_ph.
    ''' </summary>
    Private Sub grp_ph_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ph.VisibleChanged
        If grp_ph.Visible = True Then
            frm_Alicuotas.Enabled = False
            txt_ALEdifCompar.ReadOnly = False
            txt_ALEdifPrivado.ReadOnly = False
            frm_Ubicacion.Enabled = False
            pag_DatosII.Enabled = False
            pag_TerrenoInfra.Enabled = False
            pag_Inversiones.Enabled = False
            Pag_edificacion.Enabled = False
            frm_OtrasInver.Enabled = False
            pan_Resumen.Enabled = False
            Uc_Cabecera1.Enabled = False
        Else
            Uc_Cabecera1.Enabled = True
        End If
    End Sub

    Private Sub rbt_SupCart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_SupCart.CheckedChanged
        ' chk_Dimensiones simply mirrors the checked state of rbt_SupCart.
        If rbt_SupCart.Checked = True Then
            chk_Dimensiones.Checked = True
        Else
            chk_Dimensiones.Checked = False
        End If
    End Sub

End Class
