' Handles the building tab of PestañaRural, and every choice made on it is kept in the shared
' DataTable DtEdificacion. Column 0 of each row holds a code and column 3 holds the block taken
' from cmb_Edbloques.Text. The structure and conservation lists first clear their block's earlier
' rows and then add a new row; changing the structure also refills ckl_estruc1 and resets the
' column and wall lists. Numeric boxes pass their text to ObjEd.años_pisos on each keystroke, and
' each detail list adds the row that ObjLLenarGrillaresumen.LLenarEdificacion returns under its
' own section label and code. A structure must be chosen before ckl_estruc1 has items, and
' ckl_estruc4 accepts picks only once it does; ValidaBloques then checks each block before the
' user moves on.
Imports System.Data.OleDb
Imports System.Resources
Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form


#Region "Declaracion de Funciones para Controles Tipo Referencia"

    '-textbox
    'No Acepta Vacios
    Private Sub txt_EAños_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_EAños.Validated
        ' Validated fires once focus has left the box and validation succeeded; all five checks in
        ' this region report through the same ErrorVacio provider.
        ValidarTxtVacio(txt_EAños, Me.ErrorVacio)
    End Sub
    Private Sub txt_Npisos_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Npisos.Validated
        ValidarTxtVacio(txt_Npisos, Me.ErrorVacio)
    End Sub
    Private Sub txt_EdReparacion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_EdReparacion.Validated
        ValidarTxtVacio(txt_EdReparacion, Me.ErrorVacio)
    End Sub
    '-Checklistbox 
    Private Sub ckl_EEstructura_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_EEstructura.Validated
        ' ValidarChLstVacio is the list counterpart of ValidarTxtVacio, using the same provider.
        ValidarChLstVacio(ckl_EEstructura, Me.ErrorVacio)
    End Sub

    Private Sub ckl_EEstConserv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_EEstConserv.Validated
        ValidarChLstVacio(ckl_EEstConserv, Me.ErrorVacio)
    End Sub


    'SelectIndexchange
    Private Sub ckl_EEstructura_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_EEstructura.SelectedIndexChanged
        ' UnClick_cheklist runs before the table is touched, so the rows built below see the list
        ' as it stands after that call.
        UnClick_cheklist(ckl_EEstructura)
        ' An exception at any step ends the handler silently, and the remaining steps are skipped,
        ' including DespliegaColumnas and the column/wall reset.
        Try
            With ckl_EEstructura
                ' The 0101 code and the current block go to BorrarDTedificacion, and the table it
                ' returns replaces DtEdificacion. The new row is added only after that, so it
                ' lands in the returned table.
                DtEdificacion = ObjEd.BorrarDTedificacion(ckl_EEstructura, DtEdificacion, cmb_Edbloques.Text, "0101")
                DtEdificacion.Rows.Add(ObjEd.llenarDTEdificacion(ckl_EEstructura, EddtEstructura, DtEdificacion, cmb_Edbloques.Text))
            End With
            ' Reloads ckl_estruc1 for the new structure. The 0201 and 0204 entries, which are the
            ' codes ckl_estruc1 and ckl_estruc4 write under, then go to
            ' borrarEdificacionColumPared for this block, and ckl_estruc4 is passed to
            ' LimpiaListas.
            DespliegaColumnas()
            ObjLLenarGrillaresumen.borrarEdificacionColumPared("0201", DtEdificacion, cmb_Edbloques.Text)
            ObjLLenarGrillaresumen.borrarEdificacionColumPared("0204", DtEdificacion, cmb_Edbloques.Text)
            LimpiaListas(ckl_estruc4)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DespliegaColumnas()
        ' The branches are tried in order and each accepts either the selected text or a check at
        ' a fixed index. Or evaluates both sides, and an earlier match wins: with "03  Mixto"
        ' selected but item 0 still checked, the first branch runs and loads the 010101 set. If
        ' nothing matches, ckl_estruc1 keeps its current items.
        If (ckl_EEstructura.SelectedItem = "01  Aporticado" Or ckl_EEstructura.GetItemChecked(0) = True) Then
            ckl_estruc1.Items.Clear()
            ' llenarlistas fills ckl_estruc1 and returns its rows as dtTemp. TableMerge folds them
            ' into Eddtotros for this block, and every detail handler below then reads from that
            ' table.
            dtTemp = Objlistas.llenarlistas(ckl_estruc1, "0201", "Ed", "Edcolumn", "00", "010101")
            Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, cmb_Edbloques.Text)
        ElseIf ckl_EEstructura.SelectedItem = "02  Soportante" Or ckl_EEstructura.GetItemChecked(1) = True Then
            ckl_estruc1.Items.Clear()
            dtTemp = Objlistas.llenarlistas(ckl_estruc1, "0201", "Ed", "Edcolumn", "00", "010102")
            Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, cmb_Edbloques.Text)
        ElseIf ckl_EEstructura.SelectedItem = "03  Mixto" Or ckl_EEstructura.GetItemChecked(2) = True Then
            ckl_estruc1.Items.Clear()
            ' The Mixto branch passes "Ed" instead of "Edcolumn" and an empty final argument
            ' instead of a 0101xx code.
            dtTemp = Objlistas.llenarlistas(ckl_estruc1, "0201", "Ed", "Ed", "00", "")
            Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, cmb_Edbloques.Text)
        End If

        ' Runs whichever structure branch was taken: the percentage box shows when item 1 of
        ' ckl_EEstConserv is selected or checked.
        If ckl_EEstConserv.SelectedItem = "02  A Reparar" Or ckl_EEstConserv.GetItemChecked(1) = True Then
            txt_porcAReparar.Visible = True
            lbl_porc.Visible = True
        Else
            txt_porcAReparar.Visible = False
            lbl_porc.Visible = False
        End If
    End Sub

    Private Sub ckl_EEstConserv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_EEstConserv.SelectedIndexChanged
        UnClick_cheklist(ckl_EEstConserv)
        Try
            With ckl_EEstConserv

                ' Follows the same clear-then-add pattern as the structure list, using code 0103
                ' and the EddtEstconserv table.
                DtEdificacion = ObjEd.BorrarDTedificacion(ckl_EEstConserv, DtEdificacion, cmb_Edbloques.Text, "0103")
                DtEdificacion.Rows.Add(ObjEd.llenarDTEdificacion(ckl_EEstConserv, EddtEstconserv, DtEdificacion, cmb_Edbloques.Text))

                ' Only the selected text is tested here, while DespliegaColumnas also accepts a
                ' check on item 1. Leaving "02  A Reparar" removes this block's 7777 row, which
                ' Fnc_txt_PorcentajeReparacion writes, and empties the box, so a stale percentage
                ' does not remain.
                If .SelectedItem = "02  A Reparar" Then
                    txt_porcAReparar.Visible = True
                    lbl_porc.Visible = True
                Else
                    DtEdificacion = ObjEd.BorrarDTEdificacion3(DtEdificacion, cmb_Edbloques.Text, "7777")
                    txt_porcAReparar.Text = ""
                    txt_porcAReparar.Visible = False
                    lbl_porc.Visible = False
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' KeyUp fires on every key, so the table follows the text as it is typed, one keystroke at a
    ''' time, for the block currently in cmb_Edbloques.
    ''' </summary>
    Private Sub txt_EAños_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_EAños.KeyUp
        Fnc_txt_Eaños(txt_EAños, cmb_Edbloques.Text)

    End Sub
    Private Sub txt_Npisos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Npisos.KeyUp
        Fnc_txt_Npisos(txt_Npisos, cmb_Edbloques.Text)
    End Sub
    Private Sub txt_EdReparacion_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_EdReparacion.KeyUp
        Fnc_txt_EdReaparacion(txt_EdReparacion, cmb_Edbloques.Text)
    End Sub

    Private Sub txt_porcAReparar_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_porcAReparar.KeyUp
        Fnc_txt_PorcentajeReparacion(txt_porcAReparar, cmb_Edbloques.Text)
    End Sub

    Private Sub txt_EdReparacion_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_EdReparacion.GotFocus
        ' Selecting everything on entry lets new typing replace the previous value instead of
        ' appending to it.
        txt_EdReparacion.SelectAll()

    End Sub

    Private Sub txt_porcAReparar_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_porcAReparar.LostFocus
        If txt_porcAReparar.Text <> "" Then
            ' Values up to and including 100 pass. Above 100 or not numeric, focus is returned to
            ' the box with its text selected. An empty box is not checked.
            If Not IsNumeric(txt_porcAReparar.Text) OrElse CDbl(txt_porcAReparar.Text) > 100 Then
                MessageBox.Show("NO puede sobrepasar el 100%, ingrese una cifra válida", _
                    "Validación - SIC", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                txt_porcAReparar.Focus()
                txt_porcAReparar.SelectAll()
            End If
        End If
    End Sub

    'Funciones
    Private Sub Fnc_txt_Eaños(ByVal txt As TextBox, ByVal bloques As String)
        Try
            If txt.Text <> "" Then
                Dim mensaje As String
                ' Only non-empty text is passed on, with the EddtEdadConst table and the block.
                ' Clearing the box leaves DtEdificacion unchanged.
                mensaje = ObjEd.años_pisos(EddtEdadConst, DtEdificacion, txt, bloques)
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Fnc_txt_Npisos(ByVal txt As TextBox, ByVal bloques As String, Optional ByVal modi As Boolean = True)
        Try

            ' The match is on the exact text "1", so " 1" or "01" take the else branch.
            ' SetItemChecked does not raise SelectedIndexChanged, but SetSelected can. Selecting
            ' item 0 of ckl_estruc5 runs its handler, which adds a 0205 row and, with item 0
            ' checked, checks, selects and locks item 0 of ckl_acab4. That is how ckl_acab4 gets
            ' its mark here.
            If txt.Text = "1" Then

                ckl_estruc3.Enabled = False
                ckl_estruc5.Enabled = False
                ckl_acab4.Enabled = False

                ckl_estruc3.SetItemChecked(0, True)
                ckl_estruc5.SetItemChecked(0, True)

                ' With modi False, only check marks and Enabled change. No selection handler adds
                ' rows, and the removal loop in the else branch is skipped too.
                If modi = True Then
                    ckl_estruc3.SetSelected(0, True)
                    ckl_estruc5.SetSelected(0, True)
                End If
            Else
                ' Any other text, including an empty box, unlocks the three lists and clears their
                ' item 0. The rows removed below carry the 0203, 0205 and 0304 prefixes those
                ' lists write under, followed by 01.
                ckl_estruc3.Enabled = True
                ckl_estruc5.Enabled = True
                ckl_acab4.Enabled = True

                ckl_estruc3.SetItemChecked(0, False)
                ckl_estruc5.SetItemChecked(0, False)
                ckl_acab4.SetItemChecked(0, False)

                If modi = True Then
                    Dim Fila As Short

                    ' The loop runs backwards and removes every 020301, 020501 or 030401 row for
                    ' this block, so the indexes that shift after RemoveAt are not stepped on.
                    ' The block is matched in column 3 against cmb_Edbloques.Text, not the
                    ' bloques parameter.
                    For Fila = DtEdificacion.Rows.Count - 1 To 0 Step -1
                        If (DtEdificacion.Rows.Item(Fila).Item(0) = "020301" Or DtEdificacion.Rows.Item(Fila).Item(0) = "020501" Or DtEdificacion.Rows.Item(Fila).Item(0) = "030401") And DtEdificacion.Rows.Item(Fila).Item(3) = cmb_Edbloques.Text Then
                            DtEdificacion.Rows.RemoveAt(Fila)
                        End If

                    Next
                End If
            End If
            Dim mensaje As String
            ' Runs for both branches and, unlike the age box, even when the text is empty.
            mensaje = ObjEd.años_pisos(EddtNumPisos, DtEdificacion, txt, bloques)

        Catch ex As Exception
        End Try
    End Sub
    Private Sub Fnc_txt_EdReaparacion(ByVal txt As TextBox, ByVal bloques As String)
        Try
            If txt.Text <> "" Then

                ' Both boxes go through CInt, so an empty or non-numeric construction age throws
                ' and the catch ends the call with nothing changed. Because this runs per key,
                ' with a construction age of 20, typing "2" passes (2 < 20), but adding "5" gives
                ' 25 ≥ 20, which shows the message and empties the box.
                If CInt(txt.Text) < CInt(txt_EAños.Text) Then
                    Dim mensaje As String
                    mensaje = ObjEd.años_pisos(EddtReparacion, DtEdificacion, txt, bloques)

                Else
                    MsgBox("La edad de reparación no puede ser mayor o igual a la de construcción", MsgBoxStyle.Information)
                    txt.Text = ""
                    txt.Focus()
                End If
            Else
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Fnc_txt_PorcentajeReparacion(ByVal txt As TextBox, ByVal bloques As String)
        Try
            ' The block's earlier 7777 row is removed first, so after typing "4" then "5" only the
            ' row for "45" remains. An empty box still produces a row, with "" in columns 1 and 4.
            ' The 100% limit is checked separately, on LostFocus.
            DtEdificacion = ObjEd.BorrarDTEdificacion3(DtEdificacion, cmb_Edbloques.Text, "7777")

            Dim FilaNueva As DataRow
            ' NewRow takes DtEdificacion's columns. The value goes into both column 1 and column
            ' 4, and column 2 is fixed at 0.
            FilaNueva = DtEdificacion.NewRow
            FilaNueva.Item(0) = "7777"
            FilaNueva.Item(1) = txt.Text
            FilaNueva.Item(2) = 0
            FilaNueva.Item(3) = bloques
            FilaNueva.Item(4) = txt.Text

            DtEdificacion.Rows.Add(FilaNueva)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmb_RTipoConst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_RTipoConst.SelectedIndexChanged
        If cmb_Edbloques.Text <> "" Then
            ' The block number is the array index: block "3" stores its construction type at
            ' ArrTipoconstr(3).
            ArrTipoconstr.SetValue(cmb_RTipoConst.Text, CInt(cmb_Edbloques.Text))
        End If
    End Sub
#End Region



#Region "funciones de Armar la tabla resumen"

    'Estucturadel a edificacion
    Private Sub ckl_estruc1_SelectedindexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_estruc1.SelectedIndexChanged
        Try
            ' Every handler in this region pairs its list with a section label and code that
            ' follow the list's position: ckl_estruc1 uses "2.1"/"0201" and ckl_acab10 uses
            ' "3.10"/"0310". Unlike the structure list, nothing is removed first;
            ' LLenarEdificacion receives the table itself, and its returned row is added as is.
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc1, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.1", "0201"))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The name says SelectedValueChanged, but the Handles clause ties it to SelectedIndexChanged,
    ''' as with the lists that follow.
    ''' </summary>
    Private Sub ckl_estruc2_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_estruc2.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc2, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.2", "0202"))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ckl_estruc3_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_estruc3.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc3, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.3", "0203"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_estruc4_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_estruc4.SelectedIndexChanged
        Try

            ' ckl_estruc4 needs ckl_estruc1 to be filled, which happens only once a structure has
            ' been chosen; until then, the clicked item is unchecked again. For "02  Soportante",
            ' a row is added and the item re-checked only when CompararColumnaPared accepts the
            ' pair against the "2.1" entries. Every other structure adds the row directly.
            If ckl_estruc1.Items.Count > 0 Then
                If ckl_EEstructura.SelectedItem = "02  Soportante" Then
                    If ObjLLenarGrillaresumen.CompararColumnaPared(ckl_estruc4, ckl_estruc1, "2.1", DtEdificacion) = True Then
                        DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc4, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.4", "0204"))
                        ckl_estruc4.SetItemChecked(ckl_estruc4.SelectedIndex, True)
                    End If
                Else
                    DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc4, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.4", "0204"))

                End If
            Else
                ' With no selection, SelectedIndex is -1, SetItemChecked throws, and the catch
                ' ends the handler.
                ckl_estruc4.SetItemChecked(ckl_estruc4.SelectedIndex, False)
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub ckl_estruc5_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_estruc5.SelectedIndexChanged

        Dim mensaje As String
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc5, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.5", "0205"))
            ' Item 0 of ckl_estruc5 controls item 0 of ckl_acab4. Selecting it there runs
            ' ckl_acab4's handler, which adds a 0304 row, and disabling the list stops the user
            ' from changing that choice.
            If ckl_estruc5.GetItemChecked(0) = True Then
                ckl_acab4.SetItemChecked(0, True)
                ckl_acab4.SetSelected(0, True)
                ckl_acab4.Enabled = False
            Else
                ' Clearing item 0 releases ckl_acab4 again and removes its selection and check.
                ckl_acab4.SetItemChecked(0, False)
                ckl_acab4.SetSelected(0, False)
                ckl_acab4.Enabled = True

            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ckl_estruc6_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_estruc6.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc6, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.6", "0206"))
        Catch ex As Exception
        End Try
    End Sub

    'Acabados
    Private Sub ckl_acab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab1.SelectedIndexChanged
        Try

            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab1, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.1", "0301"))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ckl_acab2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab2.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab2, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.2", "0302"))
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ckl_acab3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab3.SelectedIndexChanged
        Try

            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab3, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.3", "0303"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab4.SelectedIndexChanged
        Try

            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab4, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.4", "0304"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab5.SelectedIndexChanged
        Try

            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab5, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.5", "0305"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab6.SelectedIndexChanged
        Try

            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab6, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.6", "0306"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab7.SelectedIndexChanged
        Try

            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab7, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.7", "0307"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab8.SelectedIndexChanged
        Try

            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab8, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.8", "0308"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab9.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab9, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.9", "0309"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_acab10.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab10, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.10", "0310"))
        Catch ex As Exception
        End Try
    End Sub

    'Instalaciones
    Private Sub ckl_inst1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_inst1.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_inst1, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "4.1", "0401"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_inst2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_inst2.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_inst2, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "4.2", "0402"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_inst3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_inst3.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_inst3, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "4.3", "0403"))
        Catch ex As Exception
        End Try
    End Sub
#End Region
    
    ''' <summary>
    ''' Only txt_NBloques, dtBloques and DtEdificacion are read; INDICE and flag play no part. A
    ''' count of 0 or less skips the loop and returns True. Any exception falls through to End
    ''' Function, and the function then returns False, its default value. This happens, for example,
    ''' when dtBloques has fewer rows than the count or when cmb_Edbloques is empty.
    ''' </summary>
    Private Function ValidaBloques(ByVal INDICE As Short, ByVal flag As Boolean) As Boolean
        Try
            Dim Curindice As Short
            Dim ObjEdifica As New Clas_Edificacion
            If Not IsNumeric(txt_NBloques.Text) Then
                MsgBox("Ingrese un número de bloques válido", MsgBoxStyle.Information)
                Return False
            End If

            If CDbl(txt_NBloques.Text) > 0 Then

                ' Blocks are checked in dtBloques row order and the first failure stops the loop.
                ' With a count of 3 and the second block incomplete, the check stops at index 1:
                ' the view switches to tab 4 and the first block, and False is returned.
                For Curindice = 0 To CDbl(txt_NBloques.Text) - 1
                    If Not (ObjEdifica.ValidarRubrosBloque(DtEdificacion, dtBloques.Rows(Curindice).Item(0))) Then
                        indicePag = -1
                        TabControl1.SelectedIndex = 4
                        MsgBox("Complete la información de edificación por Bloque", MsgBoxStyle.Information)
                        cmb_Edbloques.Text = dtBloques.Rows(0).Item(0)
                        Return False
                    End If

                Next
                ' Reached only when every block passed; it records the block shown at that moment.
                indexTempBloque = CShort(cmb_Edbloques.Text)
            End If
            Return True

        Catch ex As Exception
        End Try
    End Function
End Class
