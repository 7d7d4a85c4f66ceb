' Event handlers for the rural property form, covering building blocks, other investments,
' aliquots and tab navigation. Picking a block number reloads that block's characteristics from
' DtEdificacion into checklists and textboxes through ObjLLenarGrillaresumen. The
' other-investments section walks from a category combo to a code list to an area field, then adds
' or removes rows of RdtOtrasInver through OTRASINVER and rebinds the grid each time. Aliquot
' fields are shown or hidden by the aliquot type. Moving forward between tabs validates the page
' being left, using indicePag as the last index seen on mouse move.
Imports System.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports LybraVb.Validaciones
Imports LybraVb.Rutinas

Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Any exception ends the handler silently. If the block text is not numeric or has no slot in
    ''' ArrTipoconstr, none of the lists below are reloaded.
    ''' </summary>
    Private Sub cmb_Edbloques_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Edbloques.SelectedIndexChanged
        Try
            ' The block number itself is the array index, so block "2" reads element 2 of
            ' ArrTipoconstr.
            cmb_RTipoConst.Text = ArrTipoconstr.GetValue(CInt(cmb_Edbloques.Text))
            ' With an empty edification table the reset and every reload are skipped, and the
            ' controls keep whatever they held before.
            If DtEdificacion.Rows.Count > 0 Then
                ' Runs before every LLenarListas_Bloque call, so its reset happens before the
                ' selected block's rows are loaded.
                EnceraCombos_edificacion()
                ' The same loader fills both checklists and textboxes. Each call takes a
                ' four-digit code, the block text and the target control, and reads the matching
                ' rows of DtEdificacion.
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0101", cmb_Edbloques.Text, ckl_EEstructura)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0103", cmb_Edbloques.Text, ckl_EEstConserv)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0104", cmb_Edbloques.Text, txt_EdReparacion)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0102", cmb_Edbloques.Text, txt_EAños)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0105", cmb_Edbloques.Text, txt_Npisos)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "7777", cmb_Edbloques.Text, txt_porcAReparar)

                ' Called after the general block data is loaded and before the structure lists are
                ' filled. Keep this order if calls are moved.
                DespliegaColumnas()
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0201", cmb_Edbloques.Text, ckl_estruc1)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0202", cmb_Edbloques.Text, ckl_estruc2)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0203", cmb_Edbloques.Text, ckl_estruc3)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0204", cmb_Edbloques.Text, ckl_estruc4)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0205", cmb_Edbloques.Text, ckl_estruc5)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0206", cmb_Edbloques.Text, ckl_estruc6)

                'ACABADOS
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0301", cmb_Edbloques.Text, ckl_acab1)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0302", cmb_Edbloques.Text, ckl_acab2)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0303", cmb_Edbloques.Text, ckl_acab3)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0304", cmb_Edbloques.Text, ckl_acab4)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0305", cmb_Edbloques.Text, ckl_acab5)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0306", cmb_Edbloques.Text, ckl_acab6)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0307", cmb_Edbloques.Text, ckl_acab7)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0308", cmb_Edbloques.Text, ckl_acab8)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0309", cmb_Edbloques.Text, ckl_acab9)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0310", cmb_Edbloques.Text, ckl_acab10)

                'INSTALACIONES
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0401", cmb_Edbloques.Text, ckl_inst1)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0402", cmb_Edbloques.Text, ckl_inst2)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0403", cmb_Edbloques.Text, ckl_inst3)

                ' txt_Npisos was just filled for this block. Exactly "1" disables three of the
                ' lists. Any other text, including empty, enables them again.
                If txt_Npisos.Text = "1" Then
                    ckl_estruc3.Enabled = False
                    ckl_estruc5.Enabled = False

                    ckl_acab4.Enabled = False
                Else
                    ckl_estruc3.Enabled = True
                    ckl_estruc5.Enabled = True

                    ckl_acab4.Enabled = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' If txt_NBloques is empty or not numeric, CShort throws, the message box is shown and the
    ''' dialog never opens.
    ''' </summary>
    Private Sub btn_verGrillaEdif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_verGrillaEdif.Click
        Dim frm_edifResumen As New Cat_resumenEdif(Me)
        Try
            frm_edifResumen.Nbloques = CShort(txt_NBloques.Text)
            frm_edifResumen.DtedificacionResumen = DtEdificacion
            frm_edifResumen.ControlBox = False
            frm_edifResumen.WindowState = FormWindowState.Normal
            frm_edifResumen.ShowDialog()
        Catch ex As Exception
            MsgBox("Error en el despliegue de la pantalla, Consulte con el administrador", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' The two boxes exclude each other only when one is checked. Unchecking one leaves the other
    ''' unchecked, so both can be off.
    ''' </summary>
    Private Sub chk_LindSi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_LindSi.CheckedChanged
        If chk_LindSi.Checked = True Then
            chk_LindNo.Checked = False
        End If
    End Sub

    Private Sub chk_LindNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_LindNo.CheckedChanged
        If chk_LindNo.Checked = True Then
            chk_LindSi.Checked = False
        End If
    End Sub

    Private Sub chk_NuevoBloque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_NuevoBloque.CheckedChanged
        If chk_NuevoBloque.Checked = True Then
            ' With txt_NBloques = 3 the new block becomes 4. Empty or non-numeric text counts as 0,
            ' so the new block is 1.
            txt_NuevoBloque.Text = CInt(Val(txt_NBloques.Text)) + 1
        Else
            txt_NuevoBloque.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Turning the option off also puts the up-down back to 0, so a disabled value never keeps an
    ''' old amount.
    ''' </summary>
    Private Sub chk_Ampliacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Ampliacion.CheckedChanged
        If chk_Ampliacion.Checked = True Then
            nup_Ampliacion.Enabled = True
        Else
            nup_Ampliacion.Enabled = False
            nup_Ampliacion.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' A current row index equal to or past the table's row count is the grid's empty new-row line.
    ''' Sending Tab moves the user off it instead of letting them type there.
    ''' </summary>
    Private Sub dtg_OtrasInver_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtg_OtrasInver.CurrentCellChanged
        If dtg_OtrasInver.CurrentRowIndex >= RdtOtrasInver.Rows.Count Then SendKeys.Send("{TAB}")
    End Sub


    ''' <summary>
    ''' If OTRASINVER.codigoOtrasInv returns an empty code for the chosen text, the rubro list is
    ''' only emptied.
    ''' </summary>
    Private Sub cmb_OtrasInv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_OtrasInv.SelectedIndexChanged

        Try
            Dim Codigo As String = OTRASINVER.codigoOtrasInv(cmb_OtrasInv.Text, RdtOInver)
            If Not Codigo = "" Then
                ' Combo items sit one place after their rows in RdtOInver because index 0 is a
                ' placeholder. Item 3 reads row 2, column 2. At index 0 the row index is -1, so
                ' the Catch clears the label and skips the two resets below.
                lbl_UnidadOI.Text = RdtOInver.Rows(cmb_OtrasInv.SelectedIndex - 1)(2)
                lst_OInvRubros.Visible = True
                ' Kept so lst_OInvRubros_SelectedIndexChanged can turn a chosen list entry back
                ' into its code.
                rdtOInvCodigos = OTRASINVER.llenarlistasCodigo(lst_OInvRubros, Codigo, "r")
            Else
                lst_OInvRubros.Items.Clear()
            End If
            txt_OInvRubros.Text = ""
            ' The parent code decides how list entries are parsed below, and btn_OInvAgregar_Click
            ' stores it as the row's first value.
            txt_OInvCodPadre.Text = Codigo
        Catch ex As Exception
            lbl_UnidadOI.Text = ""
        End Try
    End Sub

    Private Sub lst_OInvRubros_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_OInvRubros.SelectedIndexChanged
        ' Clearing the list raises this event with index -1, which is ignored here.
        If lst_OInvRubros.SelectedIndex < 0 Then Exit Sub
        With txt_OInvCodPadre
            ' For these four parent codes the whole entry text is the lookup key. For any other
            ' parent only the text after the last double space is used.
            If .Text = "0501" Or .Text = "0502" Or .Text = "0503" Or .Text = "0504" Then   'rios  - ventas - lagunas - otros
                txt_OInvRubros.Text = OTRASINVER.codigoOtrasInv(CStr(lst_OInvRubros.SelectedItem), rdtOInvCodigos)
            Else
                Dim Item As String = CStr(lst_OInvRubros.SelectedItem)
                ' With an entry like "A  B", LastIndexOf("  ") is 1, so the substring starts at 3
                ' and "B" is looked up. An entry with no double space is looked up whole.
                txt_OInvRubros.Text = OTRASINVER.codigoOtrasInv(Item.Substring(
                                    If(Item.LastIndexOf("  ") < 0, 0, Item.LastIndexOf("  ") + 2)), rdtOInvCodigos)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds one row from the current inputs and adds it to RdtOtrasInver, unless the same data is
    ''' already there.
    ''' </summary>
    Private Sub btn_OInvAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OInvAgregar.Click
        Dim Arr As Array = Array.CreateInstance(GetType(String), 7)
        Dim Codigo As String = New String(CType("", Char()))

        ' And and AndAlso share one precedence level and are read left to right. CDbl therefore
        ' runs only after the area text has been found non-empty, and a zero area is refused like
        ' a missing one.
        If cmb_OtrasInv.SelectedIndex > 0 And
            Not txt_OInvRubros.Text = "" And
            Not txt_Area_Num.Text = "" AndAlso
            Not CDbl(txt_Area_Num.Text) = 0 Then

            ' gridInOInv is 0 only until the first successful path here. That first add clears
            ' whatever rows the table held, and later adds keep adding to it.
            If gridInOInv = 0 Then
                RdtOtrasInver.Rows.Clear()
                gridInOInv = 1
            End If
            ' Array layout: 0 parent code, 1 category text, 2 area, 3 rubro code, 4 selected list
            ' entry, with 5 and 6 left empty.
            Arr.SetValue(txt_OInvCodPadre.Text, 0)
            Arr.SetValue(cmb_OtrasInv.Text, 1)
            Arr.SetValue(txt_Area_Num.Text, 2)
            Arr.SetValue(txt_OInvRubros.Text, 3)
            Arr.SetValue(lst_OInvRubros.SelectedItem, 4)
            Arr.SetValue("", 5)
            Arr.SetValue("", 6)

            ' A True result from ValidarOtrasInversiones means repeated data, so the add in mode
            ' "A" only runs on False.
            If Not OTRASINVER.ValidarOtrasInversiones(RdtOtrasInver, Arr) Then

                dtg_OtrasInver.DataSource = OTRASINVER.ManejoGrillaOtrasInver(RdtOtrasInver, "A", Arr, 0)
                dtg_OtrasInver.ReadOnly = False

                txt_OInvCodPadre.Text = ""
                txt_Area_Num.Text = ""
                ' Changing the index can raise cmb_OtrasInv_SelectedIndexChanged, which rewrites
                ' the list and the rubro box. Clearing them after this line makes these resets the
                ' final state.
                cmb_OtrasInv.SelectedIndex = 0
                lst_OInvRubros.Items.Clear()
                lst_OInvRubros.Items.Add("Codigo/Capacidad...")
                txt_OInvRubros.Text = ""
            Else
                MsgBox("No se pueden ingresar datos repetidos")
            End If
        Else
            MsgBox("Datos Incompletos")
        End If
        cmb_OtrasInv.Focus()
    End Sub

    ''' <summary>
    ''' A click with any row selected asks for confirmation, then removes the current row through
    ''' mode "B" and rebinds the grid. Every exception is swallowed.
    ''' </summary>
    Private Sub dtg_OtrasInver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtg_OtrasInver.Click
        Dim SelSomeRows As Boolean = False
        Dim IdRegistro As String
        Dim i2, i3 As Short

        Try
            With dtg_OtrasInver
                ' The Short counters would overflow on a table larger than the Short range, and
                ' the Catch would end the handler with nothing removed.
                For i2 = 0 To RdtOtrasInver.Rows.Count - 1
                    If .IsSelected(i2) Then
                        SelSomeRows = True
                    End If
                Next
                If SelSomeRows Then
                    If MsgBox("¿Está seguro que desea eliminar la fila?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The index is stored in a String and turned back into an Integer for the
                        ' removal call.
                        IdRegistro = .CurrentRowIndex
                        ' All selection marks are cleared before the data source is replaced, so
                        ' none carry over to the rebound rows.
                        dtg_OtrasInver.UnSelect(.CurrentRowIndex)
                        For i3 = 0 To RdtOtrasInver.Rows.Count - 1
                            dtg_OtrasInver.UnSelect(i3)
                        Next i3
                        dtg_OtrasInver.DataSource = OTRASINVER.ManejoGrillaOtrasInver(RdtOtrasInver, "B",
                                                                                      Nothing, CInt(IdRegistro))
                    End If
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt_Area_Num_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txt_Area_Num.KeyPress
        ' The key event and the current text go to ValidarDecimales, which can act on the
        ' keystroke before it reaches the box.
        ValidarDecimales(e, txt_Area_Num.Text)
    End Sub

    Private Sub rbt_Porcentaje_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles rbt_ALPorcentaje.CheckedChanged
        ' Percentage mode sets the unit base to "100", and the decimal handler below sets "1".
        ' Either change raises txt_ALUnidad_TextChanged, which runs the empty check again.
        If rbt_ALPorcentaje.Checked = True Then
            txt_ALUnidad.Text = "100"
        End If
    End Sub

    Private Sub rbt_Decimal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles rbt_ALDecimal.CheckedChanged
        If rbt_ALDecimal.Checked = True Then
            txt_ALUnidad.Text = "1"
        End If
    End Sub

    Private Sub cmbAlicuotas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmb_Alicuotas.SelectedIndexChanged
        ' Index 0 shows all four aliquot boxes, index 1 only the private ones, and index 2 only
        ' the land private box under the general label. Any other index changes nothing.
        If cmb_Alicuotas.SelectedIndex = 0 Then
            lbl_EC.Visible = True
            txt_ALEdifCompar.Visible = True
            lbl_EP.Visible = True
            txt_ALEdifPrivado.Visible = True
            lbl_TC.Visible = True
            txt_ALTerrCompar.Visible = True
            lbl_TP.Visible = True
            txt_ALTerrPrivado.Visible = True
            lbl_General.Visible = False
            ' Values are cleared only in "Ing" mode. In other modes existing values stay, even in
            ' boxes that are now hidden.
            If Local_AcciónPredialFicha = "Ing" Then
                txt_ALEdifCompar.Text = ""
                txt_ALEdifPrivado.Text = ""
                txt_ALTerrCompar.Text = ""
                txt_ALTerrPrivado.Text = ""
            End If
        ElseIf cmb_Alicuotas.SelectedIndex = 1 Then
            lbl_EC.Visible = False
            txt_ALEdifCompar.Visible = False
            lbl_EP.Visible = True
            txt_ALEdifPrivado.Visible = True
            lbl_TC.Visible = False
            txt_ALTerrCompar.Visible = False
            lbl_TP.Visible = True
            txt_ALTerrPrivado.Visible = True
            lbl_General.Visible = False
            If Local_AcciónPredialFicha = "Ing" Then
                txt_ALEdifCompar.Text = ""
                txt_ALEdifPrivado.Text = ""
                txt_ALTerrCompar.Text = ""
                txt_ALTerrPrivado.Text = ""
            End If
        ElseIf cmb_Alicuotas.SelectedIndex = 2 Then
            lbl_EC.Visible = False
            txt_ALEdifCompar.Visible = False
            lbl_EP.Visible = False
            txt_ALEdifPrivado.Visible = False
            lbl_TC.Visible = False
            txt_ALTerrCompar.Visible = False
            lbl_TP.Visible = False
            ' In this case the land private box stays visible and lbl_General takes the place of
            ' its own label.
            txt_ALTerrPrivado.Visible = True
            lbl_General.Visible = True
            If Local_AcciónPredialFicha = "Ing" Then
                txt_ALEdifCompar.Text = ""
                txt_ALEdifPrivado.Text = ""
                txt_ALTerrCompar.Text = ""
                txt_ALTerrPrivado.Text = ""
            End If
        End If

    End Sub

    Private Sub txt_ALTerrPrivado_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txt_ALTerrPrivado.KeyPress
        ValidarDecimales(e, txt_ALTerrPrivado.Text)
    End Sub

    Private Sub txt_ALTerrCompar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txt_ALTerrCompar.KeyPress
        ValidarDecimales(e, txt_ALTerrCompar.Text)
    End Sub

    Private Sub txt_ALEdifPrivado_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txt_ALEdifPrivado.KeyPress
        ValidarDecimales(e, txt_ALEdifPrivado.Text)
    End Sub

    Private Sub txt_ALEdifCompar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txt_ALEdifCompar.KeyPress
        ValidarDecimales(e, txt_ALEdifCompar.Text)
    End Sub

    Private Sub txt_ALTerrPrivado_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_ALTerrPrivado.Validated
        ' While the aliquot section is disabled, any earlier empty-field error is removed so no
        ' error mark stays on an inactive field.
        If frm_Alicuotas.Enabled Then
            ValidarTxtVacio(txt_ALTerrPrivado, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALTerrPrivado, "")
        End If
    End Sub

    Private Sub txt_ALTerrCompar_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_ALTerrCompar.Validated
        If frm_Alicuotas.Enabled Then
            ValidarTxtVacio(txt_ALTerrCompar, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALTerrCompar, "")
        End If
    End Sub

    Private Sub txt_ALEdifPrivado_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_ALEdifPrivado.Validated
        If frm_Alicuotas.Enabled Then
            ValidarTxtVacio(txt_ALEdifPrivado, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALEdifPrivado, "")
        End If
    End Sub

    Private Sub txt_ALEdifCompar_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_ALEdifCompar.Validated
        If frm_Alicuotas.Enabled Then
            ValidarTxtVacio(txt_ALEdifCompar, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALEdifCompar, "")
        End If
    End Sub

    Private Sub txt_ALUnidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_ALUnidad.TextChanged
        ' Checked on every text change rather than on validation, and only for horizontal
        ' property. Otherwise the error is cleared.
        If PropHorizontal Then
            ValidarTxtVacio(txt_ALUnidad, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALUnidad, "")
        End If
    End Sub

    Private Sub txt_Area_Num_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txt_Area_Num.LostFocus
        ' Runs on losing focus, so the formatting is applied after the user leaves the box and
        ' before the add button reads it.
        LlenarDecimales(txt_Area_Num)
    End Sub

    Private Sub TabControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles TabControl1.MouseMove
        ' SelectedIndexChanged fires after the index has changed, so this cached value is the page
        ' being left when a tab is clicked. A change made without a prior mouse move sees whatever
        ' index was cached last.
        indicePag = TabControl1.SelectedIndex
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TabControl1.SelectedIndexChanged
        Dim indexAfter As Short
        indexAfter = TabControl1.SelectedIndex
        ' Going back to an earlier tab skips all validation. Staying on the same index or going
        ' forward runs validarTodos and then the check for the page being left.
        If indexAfter < indicePag Then
            Exit Sub
        Else
            validarTodos(sender, e)
            Select Case indicePag

                Case 0
                    With cmb_tipoOrg
                        If .Text = "Municipio" Or .Text = "Curia" Or .Text = "Consejo Provincial" Or .Text = "Ministerios" Then
                            rbt_Publico.Checked = True
                        End If
                    End With
                    valida_DatosI_Pestaña()
                Case 1
                    ' With horizontal property of type "1" this page is not checked. In every
                    ' other case validarDatosII runs.
                    If PropHorizontal And TipoPH = "1" Then
                    Else
                        validarDatosII()
                    End If
                Case 2
                    ' Page 2 is checked for non-horizontal property and for horizontal property of
                    ' type "2". Other horizontal types skip it.
                    If PropHorizontal = False Then
                        validarRural1()
                    ElseIf PropHorizontal And TipoPH = "2" Then
                        validarRural1()
                    End If
                Case 3
                    If PropHorizontal Then
                    Else
                        validarInvPermanentes()
                    End If
                Case 4
                    ' Both non-empty branches make the same call, so only horizontal property of
                    ' type "1" skips the block check.
                    If PropHorizontal And TipoPH = "1" Then
                    ElseIf TipoPH = "3" Then
                        ValidaBloques(indicePag, flagbloque)
                    Else
                        ValidaBloques(indicePag, flagbloque)
                    End If
                Case 5
                    ValidarOtrasInver()
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Calls every field's own validation handler directly, passing the tab event's sender and args
    ''' along, so the error marks show without the user visiting each field.
    ''' </summary>
    Private Sub validarTodos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ValidarTxtVacio(txt_zona, ErrorVacio)
        ValidarTxtVacio(txt_sector, ErrorVacio)
        ValidarTxtVacio(txt_manzana, ErrorVacio)
        ValidarTxtVacio(txt_predio, ErrorVacio)
        ValidarTxtVacio(txt_PHorz, ErrorVacio)
        ValidarTxtVacio(txt_sitio, ErrorVacio)
        ' txt_sitio was already checked above. For horizontal types "1" or "3" its error and the
        ' street name's are removed here, and in all other cases both are checked.
        If PropHorizontal And (TipoPH = "1" Or TipoPH = "3") Then
            ErrorVacio.SetError(txt_Nombre_Calle, "")
            ErrorVacio.SetError(txt_sitio, "")
        Else
            ValidarTxtVacio(txt_Nombre_Calle, ErrorVacio)
            ValidarTxtVacio(txt_sitio, ErrorVacio)
        End If

        txt_AreaTotal_Validated(sender, e)
        txt_OcupacionPB_Validated(sender, e)
        txt_LEste_Validated(sender, e)
        txt_LNorte_Validated(sender, e)
        txt_LSur_Validated(sender, e)
        txt_LOeste_Validated(sender, e)
        txt_FrentePrincipal_Validated(sender, e)
        txt_Dominio_TextChanged(sender, e)
        txt_TransDominio_TextChanged(sender, e)
        ckl_ServBasicos_SelectedIndexChanged(sender, e)
        txt_RTopografia_TextChanged(sender, e)
        txt_RTipoRiesgos_TextChanged(sender, e)
        txt_RFormaPredio_TextChanged(sender, e)
        txt_RErosion_TextChanged(sender, e)
        txt_RDrenaje_TextChanged(sender, e)
        txt_RPoblaciones_TextChanged(sender, e)
        txt_RVias_TextChanged(sender, e)
        txt_RRiego_TextChanged(sender, e)
        ' Urban property runs the front-width handler a second time, after the boundary handlers
        ' have run.
        If tipoPredio = "Urbano" Then
            txt_FrentePrincipal_Validated(sender, e)
        End If
        txt_Notaria_Validated(sender, e)
        txt_RPropiedad_Validated(sender, e)
        txt_Lugar_Validated(sender, e)
        msk_FechaNotaria_Validated(sender, e)
        msk_FechaProp_Validated(sender, e)
        txt_EscrituraNo_TextChanged(sender, e)
        txt_Escritura_TextChanged(sender, e)
    End Sub


End Class
