' Event handlers and helpers for the urban property form, covering building blocks,
' horizontal-property modes and a few linked inputs. One helper writes the form's current values
' as labelled strings into a list that the caller supplies. Deleting a block from the grid also
' removes its edificación rows and rebuilds the block combo. Three radio handlers send control to
' PH_Changed, which sets which tabs and frames are usable and records TipoPH. Showing grp_ph locks
' the form, and PH_Changed hides it again. The two largest handlers catch and discard every
' exception.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Drawing.Printing
Imports System.Exception
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms
Imports ManipulaDatos
Imports LybraVb
Imports System.Math
Imports System.ComponentModel
Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one "label: value" string per field to arr in a fixed order: location, owner,
    ''' cartography, boundaries, deed, and land and services. Nothing is cleared first. Any
    ''' exception ends the method silently, and the entries already added stay in arr.
    ''' </summary>
    Private Sub datatablemodis(ByVal arr As ArrayList)
        Dim esCon As String
        ' Used only to turn the checked items of three checked list boxes into text.
        Dim clas As Clas_IngresoU_R = New Clas_IngresoU_R
        Try
            'PREDIOS MOVER A LA TABLA DE MODIFICACIONES
            arr.Add("Clave Catastral: " + Modulo.ClaveCatastralModi)
            arr.Add("Ubicac. Calle: " + txt_Nombre_Calle.Text)
            arr.Add("Ubicac. número: " + txt_numeroU.Text.Trim)
            arr.Add("Ubicac. Sitio: " + txt_sitio.Text)
            arr.Add("Nombres Propietario: " + txt_ProApellidos.Text + " - " + txt_proNombres.Text)
            arr.Add("RUC/CI Propietario: " + txt_ProRuc.Text)
            arr.Add("Dirección Propietario: " + txt_ProDireccion.Text)
            arr.Add("Ciudad Dom. Prop: " + txt_ProCiudad.Text)
            arr.Add("Repre. Legal: " + txt_RlApellidos.Text + " - " + txt_Rlnombres.Text)
            arr.Add("CI Repre. Legal: " + txt_RlRuc.Text)
            arr.Add("Propietario Anterior: " + txt_ProANombres.Text)
            'PESTAÑA DOS: dos.panel
            arr.Add("C. Topográfica: " + txt_CTopografica.Text)
            arr.Add("Foto Aérea: " + txt_FotoAerea.Text)
            arr.Add("Otras Referen.: " + txt_Otros.Text)
            arr.Add("Coord. Plan. Este: " + txt_CoordEste.Text)
            arr.Add("Coord. Plan. Norte: " + txt_CoordNorte.Text)


            arr.Add("Área de Terreno: " + DatoACero(txt_AreaTotal.Text.Trim))       ''''DOMINIO - ESCRITURA
            ' Four decimals with the current culture's separators, e.g. 1234.5 becomes
            ' "1,234.5000" under en-US. A value that is not numeric is listed as typed.
            If IsNumeric(DatoACero(txt_AreaConst.Text.Trim)) Then
                arr.Add("Área de Construcción: " + Format(CDbl(DatoACero(txt_AreaConst.Text.Trim)), "n4"))
            Else
                arr.Add("Área de Construcción: " + txt_AreaConst.Text.Trim)
            End If
            arr.Add("Frente Principal: " + DatoACero(txt_FrentePrincipal.Text.Trim))

            arr.Add("Colin N: " + DatoNothing(txt_LNorte.Text))
            arr.Add("Colin S: " + DatoNothing(txt_LSur.Text))
            arr.Add("Colin E: " + DatoNothing(txt_LEste.Text))
            arr.Add("Colin O: " + DatoNothing(txt_LOeste.Text))
            arr.Add("Dominio: " + DatoNothing(txt_Dominio.Text))
            'TRANS. DOMINIO
            If rbt_EscrNo.Checked = True Then
                esCon = "NO"
            ElseIf rbt_EscrSi.Checked = True Then
                esCon = "SI"
            End If

            arr.Add("Tras. Dominio: " + txt_TransDominio.Text)
            ' If neither deed radio button is checked, esCon stays Nothing, which VB concatenates
            ' as empty text, giving "Escritura: ".
            arr.Add("Escritura: " + esCon)
            arr.Add("Notaría: " + txt_Notaria.Text)
            arr.Add("Lugar: " + txt_Lugar.Text)
            arr.Add("R. Prop.: " + txt_RPropiedad.Text)
            arr.Add("Fecha inscrip.: " + msk_FechaNotaria.Text)
            arr.Add("Fecha registro: " + msk_FechaProp.Text)
            arr.Add("Escritura NO: " + txt_EscrituraNo.Text)

            'PESTAÑA TRES
            arr.Add("Ocupación: " + txt_ocupacion.Text)
            arr.Add("Caract. Suelo: " + txt_CaracSuelo.Text)
            arr.Add("Topografía: " + txt_topografia.Text)
            arr.Add("Localización: " + txt_localizacion.Text)
            arr.Add("Forma: " + txt_forma.Text)
            ' Road use and road material share a single entry.
            arr.Add("Vias Uso: " + txt_víasUso.Text + " - Vías Material: " + txt_Viasmaterial.Text)
            arr.Add("Energía Electr.: " + clas.verSeleccionados(ckl_EElectrica))
            arr.Add("Abstec. Agua: " + clas.verSeleccionados(Ckl_Aguas))
            arr.Add("Alcantarillado: " + txt_alcantarillado.Text)
            arr.Add("Otros Serv: " + clas.verSeleccionados(Ckl_Otros))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click deletes the first selected block after confirmation. It then removes every
    ''' edificación row whose fourth column matches that block's first-column identifier, and
    ''' rebuilds the count and the combo.
    ''' </summary>
    Private Sub dtg_Bloques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.Click
        Dim BanderaSeleccionar As Boolean = False
        Dim Identificador As String
        Dim i As Short
        Dim maximo As Integer
        Try
            With dtg_Bloques
                ' The scan stops at the first selected row, so i keeps that index for the deletion
                ' below. When several rows are selected, only the lowest one is removed.
                For i = 0 To dtBloques.Rows.Count - 1
                    If .IsSelected(i) Then
                        BanderaSeleccionar = True
                        Exit For
                    End If
                Next
                If BanderaSeleccionar = True Then
                    'Confirma si desea eliminar la fila
                    'selecciona fila
                    If MsgBox("¿Está seguro que desea eliminar la fila?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Identificador = dtBloques.Rows(i)(0)
                        dtBloques.Rows.RemoveAt(i)
                        .DataSource = dtBloques

                        ' The For bound is fixed when the loop starts, so maximo is tracked
                        ' separately. After each RemoveAt it shrinks, the guard skips indices past
                        ' the new end, and i steps back so the row that slid into position i is
                        ' tested too. Example with ids A,B,A and target A: i=0 removes A, 0 is
                        ' retested and holds B, then i=1 removes the last A, leaving B.
                        maximo = (DtEdificacion.Rows.Count - 1)
                        For i = 0 To maximo
                            If Not i > maximo Then
                                If DtEdificacion.Rows(i)(3) = Identificador Then
                                    DtEdificacion.Rows.RemoveAt(i)
                                    maximo = (DtEdificacion.Rows.Count - 1)
                                    i = i - 1
                                End If
                            End If
                        Next

                        'CORRECCION                
                        Me.txt_NBloques.Text = dtBloques.Rows.Count

                        ' The count text is compared as a number. With no blocks left, the
                        ' edificación combo, its table and its page are cleared, and the occupancy
                        ' list returns to its first item.
                        If Me.txt_NBloques.Text = 0 Then
                            Me.cmb_Edbloques.Items.Clear()
                            EnceraCombos_edificacion()
                            DtEdificacion = Nothing
                            Me.Pag_edificacion.Enabled = False
                            Me.lst_Ocupacion.SelectedIndex = 0
                        End If

                        Me.cmb_Edbloques.Items.Clear()

                        ' The combo is refilled with every remaining block identifier, and the
                        ' first one is selected.
                        For i = 0 To (Me.txt_NBloques.Text - 1)
                            Me.cmb_Edbloques.Items.Add(dtBloques.Rows(i)(0))
                        Next
                        Me.cmb_Edbloques.Text = dtBloques.Rows(0)(0)
                    End If
                End If

            End With


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing the form clears the action marker in both the shared module and the form's own copy.
    ''' </summary>
    Private Sub PestañaUrbano_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Modulo.AcciónPredialFicha = ""
        AcciónPredialFicha_local = ""
    End Sub

    Private Sub txt_porcAReparar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_porcAReparar.LostFocus
        ' Empty text is not validated at all.
        If txt_porcAReparar.Text <> "" Then
            ' Non-numeric text and values above 100 are rejected, so 100 itself passes. Focus
            ' returns to the box with its text selected for retyping.
            If Not IsNumeric(txt_porcAReparar.Text) OrElse CDbl(txt_porcAReparar.Text) > 100 Then
                MessageBox.Show("NO puede sobrepasar el 100%, ingrese una cifra válida", _
                "Validación - SIC", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                txt_porcAReparar.Focus()
                txt_porcAReparar.SelectAll()
                Exit Sub
            End If
        End If

    End Sub
    'Cuando aplica propiedad horizontal
    Private Sub PH_Changed(Optional ByVal T As String = "0")
        'CODIGOS DE T -> 1=PH, 2=copropietario y 3:porciento de edificacion
        If rbt_PH.Checked = True Or T = "1" Then
            ' Branches are tried in order, so a checked radio button wins over T: with rbt_PH
            ' checked, a call with T = "2" still applies mode 1. The radio handlers pass the
            ' default "0", so only the buttons decide there. Mode 1 leaves the alícuota frame
            ' usable and locks the location frame and the data, land, use and building tabs.
            Me.frm_Alicuotas.Enabled = True 'Habilita el control de alícuotas
            Me.txt_ALEdifPrivado.Enabled = True
            Me.frm_ubicacion.Enabled = False
            Me.pag_DatosII.Enabled = False
            Me.Pag_TerrenoInfra.Enabled = False
            Me.Pag_usoSuelos.Enabled = False
            Me.Pag_edificacion.Enabled = False
            Me.frm_OtrasInver.Enabled = False
            Me.pan_Resumen.Enabled = False
            ' The location frame is disabled here, so the empty-field marks on street and site are
            ' cleared.
            Me.ErrorVacio.SetError(Me.txt_sitio, "")
            Me.ErrorVacio.SetError(Me.txt_Nombre_Calle, "")
            ' If grp_ph was shown, hiding it fires grp_ph_VisibleChanged, which re-enables the
            ' header control.
            Me.grp_ph.Visible = False
            Me.lbl_ph.Text = "Propiedad Horizontal"
            Me.lbl_ph.Visible = True
            TipoPH = "1"

        ElseIf rbt_Copropietario.Checked = True Or T = "2" Then
            ' Mode 2 turns alícuotas off and re-enables everything, including the sub-frames and
            ' fields that mode 3 disables.
            Me.frm_Alicuotas.Enabled = False 'Deshabilita el control de alícuotas
            Me.frm_ubicacion.Enabled = True
            Me.pag_DatosII.Enabled = True
            Me.frm_RefCartog.Enabled = True
            Me.frm_Linderos.Enabled = True
            Me.frm_Dominio.Enabled = True
            Me.frm_TrasDominio.Enabled = True
            Me.frm_Escritura.Enabled = True
            Me.txt_AreaTotal.Enabled = True
            Me.grp_datoSupTer.Enabled = True
            Me.txt_FrentePrincipal.Enabled = True
            Me.Pag_TerrenoInfra.Enabled = True
            Me.Pag_usoSuelos.Enabled = True
            Me.Pag_edificacion.Enabled = True
            Me.frm_OtrasInver.Enabled = True
            Me.pan_Resumen.Enabled = True
            Me.ErrorVacio.SetError(Me.txt_sitio, "")
            Me.ErrorVacio.SetError(Me.txt_Nombre_Calle, "")
            Me.grp_ph.Visible = False
            Me.lbl_ph.Text = "Valoración Individual de copropietario"
            Me.lbl_ph.Visible = True
            TipoPH = "2"

        ElseIf rbt_porcEdif.Checked = True Or T = "3" Then
            ' Mode 3 keeps alícuotas on but not the private-building share. Only the data tab, the
            ' building tab and other investments stay open, with most of the data tab's frames
            ' locked.
            Me.frm_Alicuotas.Enabled = True 'Habilita el control de alícuotas
            Me.txt_ALEdifPrivado.Enabled = False
            Me.frm_ubicacion.Enabled = False
            Me.pag_DatosII.Enabled = True
            Me.frm_RefCartog.Enabled = False
            Me.frm_Linderos.Enabled = False
            Me.frm_Dominio.Enabled = False
            Me.frm_TrasDominio.Enabled = False
            Me.frm_Escritura.Enabled = False
            Me.txt_AreaTotal.Enabled = False
            Me.grp_datoSupTer.Enabled = False
            Me.txt_FrentePrincipal.Enabled = False
            Me.Pag_TerrenoInfra.Enabled = False
            Me.Pag_usoSuelos.Enabled = False
            Me.Pag_edificacion.Enabled = True
            Me.frm_OtrasInver.Enabled = True
            Me.pan_Resumen.Enabled = False
            'ASIGNAMOS DECIMAL POR DEFECTO
            cmb_Alicuotas.SelectedIndex = 1
            ' The alícuota format is fixed to decimal at combo index 1, and its selectors are
            ' locked so it cannot change.
            rbt_ALDecimal.Checked = True
            rbt_ALPorcentaje.Enabled = False
            rbt_ALDecimal.Enabled = False
            cmb_Alicuotas.Enabled = False
            Me.grp_ph.Visible = False
            Me.lbl_ph.Text = "Definición de Porcentaje de Edificación"
            Me.lbl_ph.Visible = True
            TipoPH = "3"
        Else
            ' With no mode selected and T at "0", the normal layout returns with the building tab
            ' off. TipoPH, grp_ph and lbl_ph keep their previous state.
            Me.frm_Alicuotas.Enabled = False 'Deshabilita el control de alícuotas
            Me.frm_ubicacion.Enabled = True
            Me.pag_DatosII.Enabled = True
            Me.Pag_TerrenoInfra.Enabled = True
            Me.Pag_usoSuelos.Enabled = True
            Me.Pag_edificacion.Enabled = False
            Me.frm_OtrasInver.Enabled = True
            Me.pan_Resumen.Enabled = True

        End If
    End Sub


    Private Sub rbt_PH_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_PH.CheckedChanged
        ' Each change, whether checking or unchecking, re-evaluates all three buttons, so the last
        ' call settles the layout.
        PH_Changed()
    End Sub

    Private Sub rbt_Copropietario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Copropietario.CheckedChanged
        PH_Changed()
    End Sub

    Private Sub rbt_porcEdif_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_porcEdif.CheckedChanged
        PH_Changed()
    End Sub

    ' habilita cuando no aplica propiedad horizontal
    Private Sub grp_ph_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grp_ph.VisibleChanged
        ' While the mode group is visible, the rest of the form including the header is locked,
        ' and both alícuota fields are editable. Hiding it re-enables only the header and leaves
        ' the other sections to PH_Changed.
        If grp_ph.Visible = True Then
            Me.frm_Alicuotas.Enabled = False
            Me.txt_ALEdifCompar.ReadOnly = False
            Me.txt_ALEdifPrivado.ReadOnly = False
            Me.frm_ubicacion.Enabled = False
            Me.pag_DatosII.Enabled = False
            Me.Pag_TerrenoInfra.Enabled = False
            Me.Pag_usoSuelos.Enabled = False
            Me.Pag_edificacion.Enabled = False
            Me.frm_OtrasInver.Enabled = False
            Me.pan_Resumen.Enabled = False
            Me.Uc_Cabecera1.Enabled = False
        Else
            Me.Uc_Cabecera1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This radio button and chk_Dimensiones mirror each other. Setting Checked to its current
    ''' value raises no CheckedChanged, so the pair settles after one round trip.
    ''' </summary>
    Private Sub rbt_SupCart_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_SupCart.CheckedChanged
        If rbt_SupCart.Checked = True Then
            chk_Dimensiones.Checked = True
        Else
            chk_Dimensiones.Checked = False
        End If
    End Sub

    Private Sub chk_Dimensiones_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Dimensiones.CheckedChanged
        If chk_Dimensiones.Checked = True Then
            rbt_SupCart.Checked = True
        Else
            ' Unchecking the box selects rbt_SupPropietario instead, which unchecks rbt_SupCart
            ' when the two share a container.
            rbt_SupPropietario.Checked = True
        End If
    End Sub
End Class
