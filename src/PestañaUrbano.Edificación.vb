' Keeps one shared DataTable, DtEdificacion, in step with the building controls, and also handles
' the boundary, extension and other-investment controls. Each row holds a code in column 0 and the
' block it belongs to in column 3, and the block is always taken from cmb_Edbloques. Checklist and
' text-box handlers add or replace rows through ObjEd and ObjLLenarGrillaresumen. Switching blocks
' clears the controls and rebuilds them from that block's rows, so the table is what carries each
' block's answers. ValidaBloques checks every block's rows before leaving, and btn_verGrillaEdif
' hands the table to a summary dialog.
Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

#Region "Controles de usuario Edificacion"

#Region "codigo en el eventos"

    Private Sub ckl_EEstConserv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_EEstConserv.SelectedIndexChanged
        ' This call sits outside the Try, so an exception here reaches the caller; only the table
        ' updates below have their exceptions discarded.
        Modulo.UnClick_cheklist(ckl_EEstConserv)
        Try
            With ckl_EEstConserv
                ' The block's 0103 rows are removed before the current selection's row is
                ' appended, so reselecting does not stack rows for the same block.
                DtEdificacion = ObjEd.BorrarDTedificacion(ckl_EEstConserv, DtEdificacion, cmb_Edbloques.Text, "0103")
                DtEdificacion.Rows.Add(ObjEd.llenarDTEdificacion(ckl_EEstConserv, EddtEstconserv, DtEdificacion, cmb_Edbloques.Text))
                ' The item text must match exactly, including the two spaces. Only this item shows
                ' the percentage box.
                If .SelectedItem = "02  A Reparar" Then
                    txt_porcAReparar.Visible = True
                    lbl_porc.Visible = True
                Else
                    ' Leaving the "A Reparar" state deletes the block's 7777 row and empties the
                    ' box, so an old percentage does not stay with a block that no longer needs
                    ' it.
                    DtEdificacion = ObjEd.BorrarDTEdificacion3(DtEdificacion, cmb_Edbloques.Text, "7777")
                    txt_porcAReparar.Text = ""
                    txt_porcAReparar.Visible = False
                    lbl_porc.Visible = False
                End If
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt_EAños_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_EAños.KeyUp
        ' Each KeyUp handler runs after every key release, so the block's row is rewritten on each
        ' keystroke with the box's current text.
        Call Fnc_txt_Eaños(txt_EAños, cmb_Edbloques.Text)
    End Sub

    Private Sub txt_Npisos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Npisos.KeyUp
        Fnc_txt_Npisos(txt_Npisos, cmb_Edbloques.Text)
    End Sub

    Private Sub txt_EdReparacion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_EdReparacion.KeyUp
        Fnc_txt_EdReaparacion(txt_EdReparacion, cmb_Edbloques.Text)
    End Sub

    Private Sub txt_porcAReparar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_porcAReparar.KeyUp
        Fnc_txt_PorcentajeReparacion(txt_porcAReparar, cmb_Edbloques.Text)
    End Sub

    Private Sub txt_EdReparacion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_EdReparacion.GotFocus
        ' Selecting all on focus makes the next keystroke replace the value instead of appending
        ' to it.
        txt_EdReparacion.SelectAll()
    End Sub

    Private Sub Fnc_txt_Eaños(ByVal txt As TextBox, ByVal bloques As String)
        Try
            ' Empty text leaves the table untouched. Otherwise ObjEd.años_pisos gets the
            ' EddtEdadConst catalog, the table, the box and the block to write from.
            If txt.Text <> "" Then
                Dim flag As String = ObjEd.años_pisos(EddtEdadConst, DtEdificacion, txt, bloques)
            Else
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' modi decides whether item 0 is also selected. Selecting it raises SelectedIndexChanged, and
    ''' those handlers are what write rows, so with modi False only the check marks and locks
    ''' change.
    ''' </summary>
    Private Sub Fnc_txt_Npisos(ByVal txt As TextBox, ByVal bloques As String, Optional ByVal modi As Boolean = True)
        Try
            Dim flag As String
            ' Exactly "1" takes this path, so "01" or " 1" do not. Item 0 of both structure lists
            ' is forced on and the lists, plus ckl_acab4, are locked.
            If txt.Text = "1" Then
                ckl_estruc3.Enabled = False
                ckl_estruc5.Enabled = False
                ckl_acab4.Enabled = False
                ckl_estruc3.SetItemChecked(0, True)
                ckl_estruc5.SetItemChecked(0, True)
                If modi Then
                    ' The selection chain goes further. ckl_estruc5's handler sees item 0 checked
                    ' and checks, selects and locks item 0 of ckl_acab4, whose own handler then
                    ' appends its row.
                    ckl_estruc3.SetSelected(0, True)
                    ckl_estruc5.SetSelected(0, True)
                End If
            Else
                ' Any other text, empty included, unlocks the three lists and clears item 0 of the
                ' two structure lists.
                ckl_estruc3.Enabled = True
                ckl_estruc5.Enabled = True
                ckl_acab4.Enabled = True
                ckl_estruc3.SetItemChecked(0, False)
                ckl_estruc5.SetItemChecked(0, False)
                If modi Then
                    Dim ii As Short = 0
                    For ii = DtEdificacion.Rows.Count - 1 To 0 Step -1
                        ' The loop runs backwards and removes every one of these forced rows, so
                        ' the indices shifted by RemoveAt are not stepped on. Column 3 holds the
                        ' block a row belongs to.
                        If (DtEdificacion.Rows(ii).Item(0) = "020301" Or DtEdificacion.Rows(ii).Item(0) = "020501" Or DtEdificacion.Rows(ii).Item(0) = "030401") And DtEdificacion.Rows(ii).Item(3) = cmb_Edbloques.Text Then
                            DtEdificacion.Rows.RemoveAt(ii)
                        End If
                    Next
                End If
            End If

            ' Runs in both branches and also for empty text, unlike the years and repair handlers,
            ' which skip empty input.
            flag = ObjEd.años_pisos(EddtNumPisos, DtEdificacion, txt, bloques)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Fnc_txt_EdReaparacion(ByVal txt As TextBox, ByVal bloques As String)
        Try
            If txt.Text <> "" Then
                ' The repair age must be strictly below the construction age. With 30 years of
                ' construction, 10 is written and 30 is rejected. Non-numeric text in either box
                ' makes CInt throw, so nothing is written and no message appears.
                If CInt(txt.Text) < CInt(txt_EAños.Text) Then
                    Dim flag As String = ObjEd.años_pisos(EddtReparacion, DtEdificacion, txt, bloques)
                Else
                    MsgBox("La edad de reparación no puede ser mayor o igual a la de construcción", MsgBoxStyle.Information)
                    ' Clearing and refocusing the box means a rejected value is never sent to
                    ' años_pisos.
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
            ' The block's 7777 row is deleted and then rebuilt on every keystroke, so the table
            ' keeps only the latest text. Empty text still produces a row, with empty columns 1
            ' and 4.
            DtEdificacion = ObjEd.BorrarDTEdificacion3(DtEdificacion, cmb_Edbloques.Text, "7777")
            Dim dr As DataRow = DtEdificacion.NewRow
            dr.Item(0) = "7777"
            dr.Item(1) = txt.Text
            dr.Item(2) = 0
            dr.Item(3) = bloques
            dr.Item(4) = txt.Text
            DtEdificacion.Rows.Add(dr)
        Catch ex As Exception
        End Try
    End Sub

    'VENTANA: Estructura
    Private Sub ckl_estruc1_SelectedindexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_estruc1.SelectedIndexChanged
        Try
            ' Every checklist handler follows this pattern. LLenarEdificacion gets the list, the
            ' Eddtotros catalog, the table, the block, a section label and a code prefix, and the
            ' row it returns is appended. If it throws, no row is added.
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc1, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.1", "0201"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_estruc2_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_estruc2.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc2, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.2", "0202"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_estruc3_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_estruc3.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc3, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.3", "0203"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_estruc4_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_estruc4.SelectedIndexChanged
        Try

            ' When ckl_estruc1 has no items, the clicked item is unchecked again and no row is
            ' written.
            If ckl_estruc1.Items.Count > 0 Then
                ' For "02  Soportante", a row is written only if CompararColumnaPared accepts this
                ' list against ckl_estruc1 under section 2.1, and then the item is checked again.
                ' Any other structure type writes the row with no comparison.
                If ckl_EEstructura.SelectedItem = "02  Soportante" Then
                    If ObjLLenarGrillaresumen.CompararColumnaPared(ckl_estruc4, ckl_estruc1, "2.1", DtEdificacion) Then
                        DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc4, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.4", "0204"))
                        ckl_estruc4.SetItemChecked(ckl_estruc4.SelectedIndex, True)
                    End If
                Else
                    DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc4, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.4", "0204"))
                End If
            Else
                ckl_estruc4.SetItemChecked(ckl_estruc4.SelectedIndex, False)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_estruc5_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_estruc5.SelectedIndexChanged
        Dim flag As String
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc5, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.5", "0205"))
            ' Item 0 of this list drives item 0 of ckl_acab4. Checking it checks, selects and
            ' locks the finish item, and selecting that item fires its handler. Unchecking it
            ' undoes all three and unlocks the list.
            If ckl_estruc5.GetItemChecked(0) = True Then
                ckl_acab4.SetItemChecked(0, True)
                ckl_acab4.SetSelected(0, True)
                ckl_acab4.Enabled = False
            Else
                ckl_acab4.SetItemChecked(0, False)
                ckl_acab4.SetSelected(0, False)
                ckl_acab4.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_estruc6_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_estruc6.SelectedIndexChanged

        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_estruc6, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "2.6", "0206"))
        Catch ex As Exception
        End Try
    End Sub

    'VENTANA: Acabados
    Private Sub ckl_acab1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab1.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab1, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.1", "0301"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab2.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab2, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.2", "0302"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab3.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab3, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.3", "0303"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab4.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab4, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.4", "0304"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab5.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab5, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.5", "0305"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab6.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab6, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.6", "0306"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab7.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab7, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.7", "0307"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab8_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab8.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab8, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.8", "0308"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab9.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab9, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.9", "0309"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_acab10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_acab10.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_acab10, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "3.10", "0310"))
        Catch ex As Exception
        End Try
    End Sub

    'VENTANA: Instalaciones sanitarias
    Private Sub ckl_inst1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_inst1.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_inst1, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "4.1", "0401"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_inst2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_inst2.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_inst2, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "4.2", "0402"))
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ckl_inst3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_inst3.SelectedIndexChanged
        Try
            DtEdificacion.Rows.Add(ObjLLenarGrillaresumen.LLenarEdificacion(ckl_inst3, Eddtotros, DtEdificacion, cmb_Edbloques.Text, "4.3", "0403"))
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns False for non-numeric block counts or for the first block whose rows fail
    ''' ValidarRubrosBloque. A count of 0 or less returns True with no checks. Any exception leaves
    ''' the function without a Return, so it yields the Boolean default, False.
    ''' </summary>
    Private Function ValidaBloques(ByVal INDICE As Short, ByVal flag As Boolean) As Boolean
        Try
            Dim ObjEdifica As New Clas_Edificacion
            If Not IsNumeric(txt_NBloques.Text) Then
                MsgBox("Ingrese un número de bloques válido", MsgBoxStyle.Information)
                Return False
            End If
            If CDbl(txt_NBloques.Text) > 0 Then
                Dim i As Short
                ' Checks rows 0 to count−1 of dtBloques, so "3" checks rows 0, 1 and 2 and takes
                ' each block code from column 0.
                For i = 0 To CDbl(txt_NBloques.Text) - 1
                    If Not ObjEdifica.ValidarRubrosBloque(DtEdificacion, dtBloques.Rows(i).Item(0)) Then
                        ' On failure the form moves to tab 4, resets indicePag to −1 and selects
                        ' the first block, which makes the user complete the data there.
                        indicePag = -1
                        TabControl1.SelectedIndex = 4
                        MsgBox("Complete la información de edificación por Bloque", MsgBoxStyle.Information)
                        cmb_Edbloques.Text = dtBloques.Rows(0).Item(0)
                        Return False

                    End If
                Next
                ' The current block is recorded only after every block has passed.
                indexTempBloque = cmb_Edbloques.Text
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function

    Private Sub cmb_Edbloques_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Edbloques.SelectedIndexChanged
        Try
            ' With an empty table nothing is cleared or reloaded, so the controls keep whatever
            ' they showed before.
            If DtEdificacion.Rows.Count > 0 Then
                ' The controls are cleared first so values from the previous block do not remain
                ' where the new block has no row for a code.
                Call EnceraCombos_edificacion() 'LLenar las listas asociadas al bloques
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0101", cmb_Edbloques.Text, ckl_EEstructura)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0103", cmb_Edbloques.Text, ckl_EEstConserv)
                ' The text boxes, including the 7777 percentage, are filled before
                ' DespliegaColumnas runs, and the checklists after it.
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0104", cmb_Edbloques.Text, txt_EdReparacion)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0102", cmb_Edbloques.Text, txt_EAños)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0105", cmb_Edbloques.Text, txt_Npisos)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "7777", cmb_Edbloques.Text, txt_porcAReparar)
                Call DespliegaColumnas()
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0201", cmb_Edbloques.Text, ckl_estruc1)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0202", cmb_Edbloques.Text, ckl_estruc2)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0203", cmb_Edbloques.Text, ckl_estruc3)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0204", cmb_Edbloques.Text, ckl_estruc4)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0205", cmb_Edbloques.Text, ckl_estruc5)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0206", cmb_Edbloques.Text, ckl_estruc6)
                'Acabados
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
                'Instalaciones
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0401", cmb_Edbloques.Text, ckl_inst1)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0402", cmb_Edbloques.Text, ckl_inst2)
                ObjLLenarGrillaresumen.LLenarListas_Bloque(DtEdificacion, "0403", cmb_Edbloques.Text, ckl_inst3)
                ' Setting txt_Npisos.Text in code raises no KeyUp, so the one-floor lock is
                ' reapplied here. Only Enabled changes, and the check marks come from the stored
                ' rows.
                If txt_Npisos.Text = "1" Then
                    With ckl_estruc3

                        .Enabled = False
                    End With
                    With ckl_estruc5
                        .Enabled = False
                    End With
                    ckl_acab4.Enabled = False
                Else
                    With ckl_estruc3

                        .Enabled = True
                    End With
                    With ckl_estruc5
                        .Enabled = True
                    End With
                    ckl_acab4.Enabled = True
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub


#End Region


    Private Sub btn_verGrillaEdif_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_verGrillaEdif.Click
        Dim Formu As Cat_resumenEdif
        Formu = New Cat_resumenEdif(Me)
        Try
            ' Non-numeric or empty text in txt_NBloques makes CShort throw, which shows the
            ' message instead of the dialog.
            Formu.Nbloques = CShort(txt_NBloques.Text)
            Formu.DtedificacionResumen = DtEdificacion
            ' ShowDialog is modal, so this handler returns only after the summary window closes.
            Formu.ShowDialog()
        Catch ex As Exception
            MsgBox("Error en el despliegue de la pantalla, Consulte con el administrador", MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region "Controles de usuario Lindero-Ampliacion"

    Private Sub chk_LindSi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_LindSi.CheckedChanged
        ' Together with the next handler, this makes the two boxes mutually exclusive. Unchecking
        ' one does not check the other, so both can end up unchecked.
        If chk_LindSi.Checked = True Then chk_LindNo.Checked = False
    End Sub

    Private Sub chk_LindNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_LindNo.CheckedChanged
        If chk_LindNo.Checked = True Then chk_LindSi.Checked = False
    End Sub


    Private Sub chk_NuevoBloque_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_NuevoBloque.CheckedChanged
        If chk_NuevoBloque.Checked Then
            ' The new block number is the current count plus one; with 3 blocks it is 4.
            ' Empty or non-numeric text counts as 0, so the new block is 1.
            txt_NuevoBloque.Text = CInt(Val(txt_NBloques.Text)) + 1
        Else
            ' Unchecking clears the proposed block number, so no number stays in the box while the
            ' option is off.
            txt_NuevoBloque.Text = ""
        End If
    End Sub

    Private Sub chk_Ampliacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Ampliacion.CheckedChanged
        If chk_Ampliacion.Checked Then
            nup_Ampliacion.Enabled = True
        Else
            ' Unchecking disables the spinner and sets it back to 0, so no extension value remains
            ' while the option is off.
            nup_Ampliacion.Enabled = False
            nup_Ampliacion.Text = 0
        End If
    End Sub

#End Region

#Region "Controles de usuario Otras Invers"
    Private Sub dtg_OtrasInver_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasInver.CurrentCellChanged
        ' When the current row reaches or passes the last row of RdtOtrasInver, which is the empty
        ' entry row, a Tab keystroke is sent to move focus on.
        If dtg_OtrasInver.CurrentRowIndex >= RdtOtrasInver.Rows.Count Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub cmb_OtrasInv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_OtrasInv.SelectedIndexChanged
        ' codigoOtrasInv returns an empty string when the combo text has no code. In that case the
        ' rubro list is cleared instead of filled.
        Dim cod As String = OTRASINVER.codigoOtrasInv(cmb_OtrasInv.Text, RdtOInver)
        If cod <> "" Then
            ' The unit is read from row SelectedIndex−1, so combo item 0 has no matching table
            ' row. Combo index 3 reads row 2.
            lbl_UnidadOI.Text = RdtOInver.Rows(cmb_OtrasInv.SelectedIndex - 1).Item(2)
            lst_OInvRubros.Visible = True
            ' The table returned here is kept in rdtOInvCodigos for the rubro lookups in the list
            ' handler.
            rdtOInvCodigos = OTRASINVER.llenarlistasCodigo(lst_OInvRubros, cod, "U")
        Else
            lst_OInvRubros.Items.Clear()
        End If
        ' Both branches clear the chosen rubro and store the parent code, so a rubro from the
        ' previous category does not remain.
        txt_OInvRubros.Text = ""
        txt_OInvCodPadre.Text = cod
    End Sub
    Private Sub lst_OInvRubros_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_OInvRubros.SelectedIndexChanged
        ' A cleared list raises this event with index −1, so it returns before any lookup.
        If lst_OInvRubros.SelectedIndex < 0 Then Exit Sub
        With txt_OInvCodPadre
            ' For parent codes 0501 to 0504 the whole item text is looked up. For any other code,
            ' only the text after the last double space is used, so "X  Y" looks up "Y".
            If .Text = "0501" Or .Text = "0502" Or .Text = "0503" Or .Text = "0504" Then
                txt_OInvRubros.Text = OTRASINVER.codigoOtrasInv(lst_OInvRubros.SelectedItem, rdtOInvCodigos)
            Else
                ' If an item has no double space, the whole item text is looked up.
                Dim Item As String = CStr(lst_OInvRubros.SelectedItem)
                txt_OInvRubros.Text = OTRASINVER.codigoOtrasInv(Item.Substring(If(Item.LastIndexOf("  ") < 0, 0, Item.LastIndexOf("  ") + 2)), rdtOInvCodigos)
            End If
        End With
    End Sub

#End Region

End Class
