' Drives data entry on the urban property tab: the legal representative's surname lookup, property
' code fields, construction blocks with their built area, front and depth figures, deed details
' and required-field marks through ErrorVacio. Several handlers share form fields and must run in
' order. dv_RLApellido is refilled on each surname keystroke and read when a suggestion is
' confirmed. numFilasAnt is captured when the block count box gains focus, before KeyUp rebuilds
' dtBloques from it. fecha is set by one of two buttons before the shared calendar writes its
' date. The block count's LostFocus sets the occupation list, and that list's change handler
' writes into Objgrab and DtValTerr.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports Stdole
Imports System.Web.Mail
Imports Microsoft.Office.Core
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports ADODB
Imports System.Drawing
Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

#Region "   DATOS PROPIETARIO"
    ''' <summary>
    ''' Runs on every key release in the representative's surname box. An empty box clears the
    ''' linked name, address and RUC fields, unlocks RUC for typing, disables the modify button and
    ''' clears txt_auxReL before the list is refreshed.
    ''' </summary>
    Private Sub txt_RlApellidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_RlApellidos.KeyUp
        Dim LlenarDatosCiud As New Clas_SeleccionDatos1()
        If txt_RlApellidos.Text = "" Then
            txt_RlDireccion.Text = ""
            txt_Rlnombres.Text = ""
            txt_RlRuc.Text = ""
            btn_Mod_CedRL.Enabled = False
            txt_RlRuc.Enabled = True
            txt_auxReL.Text = ""
        End If

        ' Each keystroke replaces dv_RLApellido with the view returned for the current text, so a
        ' later confirmation searches the rows of the latest query and not an earlier one.
        dv_RLApellido = LlenarDatosCiud.llenarlistaProCiudadano(txt_RlApellidos.Text, lst_Rlapellidos, txt_RlApellidos)

        ' Down arrow moves into the list and highlights the first suggestion, which Enter, Tab, a
        ' click or leaving the list then confirms.
        If e.KeyCode = Keys.Down Then
            lst_Rlapellidos.Focus()
            If lst_Rlapellidos.Items.Count > 0 Then lst_Rlapellidos.SelectedIndex = 0
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Copies the highlighted suggestion into the representative fields. It is reached from a
    ''' click, from Enter or Tab, and from the list losing focus, so one choice can run it more than
    ''' once with the same result. With nothing selected, SelectedIndex is -1, Items.Item throws,
    ''' and the empty catch leaves every field as it was.
    ''' </summary>
    Private Sub lst_RlapellidosSeleccion()
        Dim i, j As Short
        Dim apellidos As String
        Dim pos As Integer
        Try
            With lst_Rlapellidos
                txt_RlApellidos.Text = .GetItemText(.Items.Item(.SelectedIndex))
                apellidos = txt_RlApellidos.Text
                pos = apellidos.IndexOf("-")
                ' The item text is the surnames followed by " -". Cutting at pos - 1 drops the
                ' space before the hyphen, so "PÉREZ - X" gives pos 6 and "PÉREZ". With no
                ' hyphen, pos is -1, Substring throws, and the catch ends the fill after the box
                ' already holds the item text.
                apellidos = apellidos.Substring(0, pos - 1)
                ' Takes the first row whose column 1 equals the cut surnames. j starts at 0 and is
                ' only set on a match, so when nothing matches, row 0 of the view fills the
                ' fields.
                For i = 0 To dv_RLApellido.Table.Rows.Count - 1
                    If dv_RLApellido.Table.Rows(i).Item(1) = apellidos Then
                        j = i
                        Exit For
                    End If
                Next
                ' Columns read from the matched row: 0 holds the RUC, 1 the surnames, 2 the names
                ' and 4 the address; column 3 is not used here.
                txt_RlRuc.Text = dv_RLApellido.Table.Rows(j).Item(0)
                txt_RlApellidos.Text = dv_RLApellido.Table.Rows(j).Item(1)
                txt_Rlnombres.Text = dv_RLApellido.Table.Rows(j).Item(2)
                txt_RlDireccion.Text = dv_RLApellido.Table.Rows(j).Item(4)
                lst_Rlapellidos.Visible = False
                ' After a confirmed pick the RUC box is locked until btn_Mod_CedRL unlocks it.
                ' Temp_Cedularl is emptied so no earlier pending change carries over to the new
                ' person.
                txt_RlRuc.Enabled = False
                btn_Mod_CedRL.Enabled = True
                Temp_Cedularl = ""
                txt_ProANombres.Focus()
            End With
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lst_Rlapellidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Rlapellidos.Click
        lst_RlapellidosSeleccion()
    End Sub
    ''' <summary>
    ''' Only Enter and Tab confirm from the keyboard; arrow keys just move the highlight that the
    ''' surname box's Down key started.
    ''' </summary>
    Private Sub lst_Rlapellidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_Rlapellidos.KeyUp
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                lst_RlapellidosSeleccion()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lst_Rlapellidos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Rlapellidos.LostFocus
        lst_RlapellidosSeleccion()
    End Sub

    ''' <summary>
    ''' Clearing the names box undoes a confirmed pick the same way the surname box does: RUC
    ''' emptied and unlocked, modify button off, and both temporary holders cleared.
    ''' </summary>
    Private Sub txt_Rlnombres_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Rlnombres.KeyUp
        If txt_Rlnombres.Text = "" Then
            txt_RlRuc.Enabled = True
            btn_Mod_CedRL.Enabled = False
            txt_RlRuc.Text = ""
            Temp_Cedularl = ""
            txt_auxReL.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Each of these GotFocus handlers hides the suggestion list of the preceding field, so a list
    ''' left open is closed once the user moves on.
    ''' </summary>
    Private Sub txt_Nombre_Calle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Nombre_Calle.GotFocus
        lst_Sitio.Visible = False
    End Sub
    Private Sub txt_numeroU_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_numeroU.GotFocus
        lst_calle.Visible = False
    End Sub

    Private Sub txt_proNombres_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_proNombres.GotFocus
        lst_ProApellidos.Visible = False
    End Sub

    Private Sub txt_Rlnombres_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rlnombres.GotFocus
        lst_Rlapellidos.Visible = False
    End Sub

    Private Sub txt_ProRuc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ProRuc.GotFocus
        lst_ProNombre.Visible = False
    End Sub
    ''' <summary>
    ''' A new organisation type clears every owner field, so details entered under the previous type
    ''' do not stay with the new one.
    ''' </summary>
    Private Sub cmb_tipoOrg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_tipoOrg.SelectedIndexChanged
        txt_auxPro.Text = ""
        txt_proNombres.Text = ""
        txt_ProApellidos.Text = ""
        txt_ProCiudad.Text = ""
        txt_ProDireccion.Text = ""
        txt_ProMail.Text = ""
        txt_ProRuc.Text = ""
        txt_ProTelf.Text = ""
    End Sub
#End Region
    '******************************************************************************
    '* FUNCION: Validando zonas
    '******************************************************************************

#Region " D.INFORMACION DEL PREDIO - CODIGOS"
    ''' <summary>
    ''' The code fields jump to the next box when they reach an exact length: zone, sector and block
    ''' at 2 characters, predio and PHorz at 3. PHorz leads to txt_CodAnterior. Only an exact match
    ''' moves focus, so a pasted longer value stays in place.
    ''' </summary>
    Private Sub txt_zona_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zona.KeyUp
        If txt_zona.Text.Length = 2 Then
            txt_sector.Focus()
        End If
    End Sub
    Private Sub txt_sector_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sector.KeyUp
        If txt_sector.Text.Length = 2 Then
            txt_manzana.Focus()
        End If
    End Sub
    Private Sub txt_manzana_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_manzana.KeyUp
        If txt_manzana.Text.Length = 2 Then
            txt_predio.Focus()
        End If
    End Sub
    Private Sub txt_predio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_predio.KeyUp
        If txt_predio.Text.Length = 3 Then
            txt_PHorz.Focus()
        End If
    End Sub
    Private Sub txt_PHorz_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_PHorz.KeyUp
        If txt_PHorz.Text.Length = 3 Then
            txt_CodAnterior.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The RUC shown is saved into Temp_Cedularl before the box is unlocked, so the value from
    ''' before the edit is kept while the user changes it.
    ''' </summary>
    Private Sub btn_Mod_CedRL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mod_CedRL.Click
        Temp_Cedularl = txt_RlRuc.Text
        txt_RlRuc.Enabled = True
    End Sub
    ''' <summary>
    ''' The current identifier is sorted by length. Up to 10 characters goes to Temp_Cedula, so
    ''' "0102030405" is treated as a cédula. Longer text such as a 13-character RUC goes to
    ''' Temp_RUC. The box is unlocked either way.
    ''' </summary>
    Private Sub btn_ModiCedula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ModiCedula.Click
        Dim i As Short
        i = txt_ProRuc.Text.Length
        If i <= 10 Then
            Temp_Cedula = txt_ProRuc.Text
        ElseIf i > 10 Then
            Temp_RUC = txt_ProRuc.Text
        End If
        txt_ProRuc.Enabled = True

    End Sub
    Private Sub frm_Escritura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles frm_Escritura.Click
        If frm_Escritura.Enabled = False Then
            MsgBox("Seleccione SI o NO en la opción Escritura", , Nothing)
        End If
    End Sub

    Private Sub txt_NBloques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NBloques.Click
        txt_NBloques.SelectAll()
    End Sub

    ''' <summary>
    ''' Commits the block count when the box is left. Empty text becomes 0. A positive count N fills
    ''' cmb_Edbloques with column 0 of rows 0 to N-1 of dtBloques, so that table must already hold N
    ''' rows from the KeyUp rebuild. For "3", rows 0, 1 and 2 are listed and row 0 is shown.
    ''' </summary>
    Private Sub txt_NBloques_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NBloques.LostFocus
        Dim I As Short
        If txt_NBloques.Text = "" Then
            txt_NBloques.Text = 0
        End If
        If CDbl(txt_NBloques.Text) > 0 Then
            bloques = txt_NBloques.Text
            cmb_Edbloques.Items.Clear()
            For I = 0 To CDbl(txt_NBloques.Text) - 1
                cmb_Edbloques.Items.Add(dtBloques.Rows(I).Item(0))
            Next
            cmb_Edbloques.Text = dtBloques.Rows(0).Item(0)
            ' Carga_Edificaciones runs only when the count was 0 on entering the box, that is when
            ' blocks go from none to some. Changing an existing count keeps the loaded
            ' construction data.
            If numFilasAnt = 0 Then
                Carga_Edificaciones()
            End If
            Pag_edificacion.Enabled = True
            ' With blocks the occupation list is set to index 2, and with none to index 0.
            ' lst_Ocupacion_SelectedIndexChanged then enables or disables frm_EnConstruccion from
            ' that choice.
            lst_Ocupacion.SelectedIndex = 2

        Else
            cmb_Edbloques.Items.Clear()
            EnceraCombos_edificacion()
            DtEdificacion = Nothing
            Pag_edificacion.Enabled = False
            lst_Ocupacion.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Records the count before any typing, so KeyUp can pass the previous row count to CrearBloque
    ''' and LostFocus can tell whether there were no blocks before.
    ''' </summary>
    Private Sub txt_NBloques_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NBloques.GotFocus
        txt_NBloques.SelectAll()
        If txt_NBloques.Text <> "" Then
            numFilasAnt = CShort(txt_NBloques.Text)
        End If
    End Sub
    ''' <summary>
    ''' Tab, Left and Right are ignored, so moving through the box does not rebuild the block
    ''' table. Any other key rebuilds it from the current count.
    ''' </summary>
    Private Sub txt_NBloques_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_NBloques.KeyUp
        If e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Right Then
            If txt_NBloques.Text <> "" And txt_NBloques.Text <> "0" Then
                ' The table is rebuilt from the new count, the old table and the previous count.
                ' The grid style is applied before the new table is bound. The built area is then
                ' summed into txt_AreaConst with four decimals, and the extension spinner's range
                ' becomes 1 to N.
                dtBloques = DATOSII.CrearBloque(CInt(txt_NBloques.Text), dtBloques, numFilasAnt)
                dtg_Bloques.TableStyles.Clear()
                Call DATOSII.Estilo_GrillaBloque(dtg_Bloques, dtBloques)
                dtg_Bloques.DataSource = dtBloques
                txt_AreaConst.Text = VB.Format(DATOSII.AreaConstruccion(dtBloques), "n4")
                dtg_Bloques.Enabled = True
                nup_Ampliacion.Minimum = 1
                nup_Ampliacion.Maximum = CInt(txt_NBloques.Text)

            Else
                ' Empty text or "0" binds an empty CrearBloque(0) table, locks the grid, shows an
                ' area of 0 with four decimals and pins the spinner to 0..0. dtBloques itself is
                ' left unchanged here.
                dtg_Bloques.TableStyles.Clear()
                DATOSII.Estilo_GrillaBloque(dtg_Bloques, dtBloques)
                dtg_Bloques.DataSource = DATOSII.CrearBloque(0)
                dtg_Bloques.Enabled = False
                txt_AreaConst.Text = VB.Format(0, "n4")
                nup_Ampliacion.Minimum = 0
                nup_Ampliacion.Maximum = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' CompareTo returns 1 only when Tipopredio sorts after "RURAL", so "RURAL" itself does not
    ''' pass. With exactly one block, the built area is
    ''' copied to row 0, column 1 of dvTrasDominio.
    ''' </summary>
    Private Sub txt_AreaConst_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaConst.LostFocus
        If Tipopredio.CompareTo("RURAL") = 1 Then
            If txt_NBloques.Text = "1" Then
                Me.dvTrasDominio.Table.Rows(0).Item(1) = txt_AreaConst.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-sums the built area each time the grid cursor moves. j is read before the Try, so the
    ''' count box must hold a number whenever the cell changes. Empty cells in column 1 become 0 so
    ''' AreaConstruccion has values to add.
    ''' </summary>
    Private Sub dtg_Bloques_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.CurrentCellChanged
        Dim I, j As Short
        j = CInt(txt_NBloques.Text)
        Try
            With dtg_Bloques
                dtBloques = .DataSource
                For I = 0 To dtBloques.Rows.Count - 1
                    If DatoNulo(dtBloques.Rows(I).Item(1)) = "" Then dtBloques.Rows(I).Item(1) = 0
                Next
                .DataSource = dtBloques
                txt_AreaConst.Text = VB.Format(DATOSII.AreaConstruccion(dtBloques), "n4")
                ' Rows are numbered from 0, so with 2 blocks, moving to row 2 passes the last
                ' block and sends focus to the north boundary box.
                If .CurrentRowIndex >= j Then
                    txt_LNorte.Focus()
                End If
            End With
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dtg_Bloques_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.Enter
        With dtg_Bloques
            ' Entry always starts at row 0, column 1, the column the other grid handlers fill with
            ' 0 and total.
            .CurrentCell = New DataGridCell(0, 1)
        End With
    End Sub

    Private Sub dtg_Bloques_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.Leave
        Dim dgCol As DataGridColumnStyle
        Dim I As Short
        dgCol = dtg_Bloques.TableStyles(0).GridColumnStyles(1)
        ' EndEdit commits any value still being typed in column 1 of each row, so the empty check
        ' and the area total see what the user entered. Without it, the last edited cell could be
        ' missed.
        For I = 0 To dtBloques.Rows.Count - 1
            dtg_Bloques.EndEdit(dgCol, I, False)
            If DatoNulo(dtBloques.Rows(I).Item(1)) = "" Then dtBloques.Rows(I).Item(1) = 0
        Next
        dtBloques = dtg_Bloques.DataSource
        txt_AreaConst.Text = VB.Format(DATOSII.AreaConstruccion(dtBloques), "n4")
        txt_LNorte.Focus()
    End Sub

    ''' <summary>
    ''' Coordinates and the block count filter keys through Validarnumeros. The area, front, notary
    ''' and property register boxes use ValidarDecimales, which also receives the box's current
    ''' text.
    ''' </summary>
    Private Sub txt_CoordEste_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_CoordEste.KeyPress
        Call Validarnumeros(e)
    End Sub

    Private Sub txt_CoordNorte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_CoordNorte.KeyPress
        Call Validarnumeros(e)
    End Sub

    Private Sub txt_NBloques_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_NBloques.KeyPress
        Call Validarnumeros(e)
    End Sub

    Private Sub txt_AreaTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_AreaTotal.KeyPress
        ValidarDecimales(e, txt_AreaTotal.Text)
    End Sub

    Private Sub txt_AreaConst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_AreaConst.KeyPress
        ValidarDecimales(e, txt_AreaConst.Text)
    End Sub

    Private Sub lst_TrasDominio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_TrasDominio.SelectedIndexChanged
        Try
            ' InStr is 1-based, so Substring keeps the code plus its trailing space: "12 COMPRA"
            ' gives InStr 3 and "12 ". An item with no space gives InStr 0 and an empty string.
            ' With no selection, Rows(-1) throws and the catch clears the box.
            Me.txt_TransDominio.Text = CStr(Me.lst_TrasDominio.SelectedItem).Substring(0, InStr(CStr(Me.lst_TrasDominio.SelectedItem), " "))
            ' The list index selects the matching row of dtTrasDomino, so the list's item order
            ' must follow the table's row order.
            Objgrab.TrasDominio = Me.dtTrasDomino.Rows(Me.lst_TrasDominio.SelectedIndex).Item(0)

        Catch ex As Exception
            Me.txt_TransDominio.Text = ""
        End Try
    End Sub

    Private Sub lst_EscrNO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_EscrNO.SelectedIndexChanged
        Try
            ' The same code-cutting rule as the transfer list. The catch here leaves
            ' txt_EscrituraNo unchanged instead of clearing it.
            Me.txt_EscrituraNo.Text = CStr(Me.lst_EscrNO.SelectedItem).Substring(0, InStr(CStr(Me.lst_EscrNO.SelectedItem), " "))
            Objgrab.Escritura = Me.dtEscritura.Rows(Me.lst_EscrNO.SelectedIndex).Item(0)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The code treats the comma as the decimal separator, which the "0,0000" literal reflects.
    ''' Blanking txt_FondoRelativo also fires its TextChanged, which blanks the factor again.
    ''' </summary>
    Private Sub txt_FrentePrincipal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_FrentePrincipal.KeyUp
        If txt_FrentePrincipal.Text <> "" And txt_AreaTotal.Text <> "" Then
            If txt_FrentePrincipal.Text = "," Then txt_FrentePrincipal.Text = "0,0000"
            If txt_AreaTotal.Text = "," Then txt_AreaTotal.Text = "0,0000"
            If CDbl(txt_FrentePrincipal.Text) = 0 Or CDbl(txt_AreaTotal.Text) = 0 Then
                txt_FondoRelativo.Text = ""
                txt_FactorFf.Text = ""
            Else
                ' Relative depth is area divided by front, to 2 decimals; area 200 and front 10
                ' give 20,00. A lone "," becomes "0,0000", and a zero value in either box blanks
                ' both results instead of dividing.
                txt_FondoRelativo.Text = VB.Format(CDbl(txt_AreaTotal.Text) / CDbl(txt_FrentePrincipal.Text), "n2")
            End If

        Else
            txt_FondoRelativo.Text = ""
            txt_FactorFf.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the front handler, so editing either the total area or the front recomputes relative
    ''' depth, with the same comma and zero rules.
    ''' </summary>
    Private Sub txt_AreaTotal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_AreaTotal.KeyUp
        If txt_FrentePrincipal.Text <> "" And txt_AreaTotal.Text <> "" Then
            If txt_FrentePrincipal.Text = "," Then txt_FrentePrincipal.Text = "0,0000"
            If txt_AreaTotal.Text = "," Then txt_AreaTotal.Text = "0,0000"
            If CDbl(txt_FrentePrincipal.Text) = 0 Or CDbl(txt_AreaTotal.Text) = 0 Then
                txt_FondoRelativo.Text = ""
                txt_FactorFf.Text = ""
            Else
                txt_FondoRelativo.Text = VB.Format(CDbl(txt_AreaTotal.Text) / CDbl(txt_FrentePrincipal.Text), "n2")
            End If
        Else
            txt_FondoRelativo.Text = ""
            txt_FactorFf.Text = ""
        End If
    End Sub

    Private Sub txt_FrentePrincipal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_FrentePrincipal.KeyPress
        ValidarDecimales(e, txt_FrentePrincipal.Text)
    End Sub

    ''' <summary>
    ''' The factor is front divided by relative depth, to 2 decimals: front 10 and depth 20,00 give
    ''' 0,50. The KeyUp handlers set the depth, so this runs after them; a zero or empty value
    ''' blanks the factor.
    ''' </summary>
    Private Sub txt_FondoRelativo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FondoRelativo.TextChanged
        If txt_FondoRelativo.Text <> "" And txt_FrentePrincipal.Text <> "" Then
            If CDbl(txt_FrentePrincipal.Text) <> 0 And CDbl(txt_FondoRelativo.Text) <> 0 Then
                txt_FactorFf.Text = VB.Format(CDbl(txt_FrentePrincipal.Text) / CDbl(txt_FondoRelativo.Text), "n2")
            Else
                txt_FactorFf.Text = ""
            End If
        Else
            txt_FactorFf.Text = ""
        End If
    End Sub

    Private Sub txt_Notaria_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Notaria.KeyPress
        ValidarDecimales(e, txt_Notaria.Text)
    End Sub

    Private Sub txt_RPropiedad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_RPropiedad.KeyPress
        ValidarDecimales(e, txt_RPropiedad.Text)
    End Sub

    Private Sub txt_FrentePrincipal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FrentePrincipal.GotFocus
        txt_FrentePrincipal.SelectAll()
    End Sub
    Private Sub txt_AreaTotal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.GotFocus
        txt_AreaTotal.Focus()
        txt_AreaTotal.SelectAll()
    End Sub

    Private Sub txt_AreaTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.Click
        txt_AreaTotal.SelectAll()
    End Sub

    Private Sub txt_FrentePrincipal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FrentePrincipal.Click
        txt_FrentePrincipal.SelectAll()
    End Sub

    ''' <summary>
    ''' Both LostFocus and Validated of the west boundary move focus to the public-domain option, so
    ''' focus lands there after the boundary boxes.
    ''' </summary>
    Private Sub txt_LOeste_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LOeste.LostFocus
        rbt_Publico.Focus()
    End Sub

    ''' <summary>
    ''' One calendar serves both deed dates. fecha = 1 sends the picked date to the notary date and
    ''' fecha = 2 to the property register date. The calendar is hidden after a pick.
    ''' </summary>
    Private Sub btn_Mas1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Mas1.Click
        cal_Escritura.Visible = True
        fecha = 1
    End Sub

    Private Sub cal_Escritura_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles cal_Escritura.DateSelected
        Try
            If fecha = 1 Then
                ' The date is written as dd/MM/yyyy into the masked box, so 5 March gives
                ' "05/03/2024" in the mask's layout.
                msk_FechaNotaria.CtlText = VB.Format(e.Start, "dd/MM/yyyy")
            ElseIf fecha = 2 Then
                msk_FechaProp.CtlText = VB.Format(e.Start, "dd/MM/yyyy")
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        cal_Escritura.Visible = False
    End Sub

    Private Sub btn_Mas2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Mas2.Click
        cal_Escritura.Visible = True
        fecha = 2
    End Sub

    ''' <summary>
    ''' Choosing SI shows the deed-details frame, empties the no-deed reason and deselects every
    ''' item in lst_EscrNO, so no reason code stays selected with a deed.
    ''' </summary>
    Private Sub rbt_EscrSi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_EscrSi.CheckedChanged
        frmEscSi.Visible = True
        frmEscSi.Enabled = True
        frmEscNo.Visible = False
        txt_EscrituraNo.Text = ""
        Dim I As Short
        For I = 0 To lst_EscrNO.Items.Count - 1
            lst_EscrNO.SetSelected(I, False)
        Next
        txt_Escritura.Text = "SI"
    End Sub
    ''' <summary>
    ''' Choosing NO hides the deed frame and resets both dates to the empty mask "__/__/____" along
    ''' with place, notary and register, so no deed data stays with the NO answer.
    ''' </summary>
    Private Sub rbt_EscrNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_EscrNo.CheckedChanged
        frmEscSi.Visible = False
        frmEscNo.Visible = True
        txt_Escritura.Text = "NO"
        msk_FechaNotaria.CtlText = "__/__/____"
        msk_FechaProp.CtlText = "__/__/____"
        txt_Lugar.Text = ""
        txt_Notaria.Text = ""
        txt_RPropiedad.Text = ""
    End Sub

    ''' <summary>
    ''' Public domain is stored as "1" and private as "2" in txt_Dominio. Its TextChanged handler
    ''' then clears the required-field mark.
    ''' </summary>
    Private Sub rbt_Publico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Publico.CheckedChanged
        If rbt_Publico.Checked = True Then
            txt_Dominio.Text = "1"
        End If
    End Sub

    Private Sub rbt_Privado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Privado.CheckedChanged
        If rbt_Privado.Checked = True Then
            txt_Dominio.Text = "2"
        End If
    End Sub

    Private Sub rbt_Usuf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub rbt_Arrendat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub rbt_Posec_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region

    Private Sub txt_AreaTotal_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.Validated
        ValidarTxtVacio(txt_AreaTotal, ErrorVacio)
    End Sub

    ''' <summary>
    ''' Notary, place and property register are required only when a deed exists. With NO, any
    ''' earlier error mark on them is removed.
    ''' </summary>
    Private Sub txt_Notaria_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Notaria.Validated
        If rbt_EscrSi.Checked = True Then
            ValidarTxtVacio(txt_Notaria, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_Notaria, "")
        End If


    End Sub

    Private Sub txt_Lugar_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Lugar.Validated
        If rbt_EscrSi.Checked = True Then
            ValidarTxtVacio(txt_Lugar, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_Lugar, "")
        End If
    End Sub

    Private Sub txt_RPropiedad_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RPropiedad.Validated
        If rbt_EscrSi.Checked = True Then
            ValidarTxtVacio(txt_RPropiedad, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_RPropiedad, "")
        End If
    End Sub

    Private Sub txt_LEste_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LEste.Validated
        ValidarTxtVacio(txt_LEste, ErrorVacio)
    End Sub

    Private Sub txt_LNorte_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LNorte.Validated
        ValidarTxtVacio(txt_LNorte, ErrorVacio)
    End Sub

    Private Sub txt_LOeste_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LOeste.Validated
        ValidarTxtVacio(txt_LOeste, ErrorVacio)
        rbt_Publico.Focus()
    End Sub

    Private Sub txt_LSur_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LSur.Validated
        ValidarTxtVacio(txt_LSur, ErrorVacio)

    End Sub

    Private Sub txt_FrentePrincipal_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FrentePrincipal.Validated
        ValidarTxtVacio(txt_FrentePrincipal, ErrorVacio)
    End Sub

    ''' <summary>
    ''' The deed dates are checked for an empty mask only while SI is selected.
    ''' </summary>
    Private Sub msk_FechaNotaria_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk_FechaNotaria.Validated
        If rbt_EscrSi.Checked = True Then
            ValidarMskVacio(msk_FechaNotaria, ErrorVacio)
        End If
    End Sub

    Private Sub msk_FechaProp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk_FechaProp.Validated
        If rbt_EscrSi.Checked = True Then
            ValidarMskVacio(msk_FechaProp, ErrorVacio)
        End If
    End Sub

    Private Sub txt_Dominio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Dominio.TextChanged
        ValidarTxtVacio(txt_Dominio, ErrorVacio)

    End Sub

    ''' <summary>
    ''' The no-deed reason is required only while NO is checked.
    ''' </summary>
    Private Sub txt_EscrituraNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_EscrituraNo.TextChanged
        If rbt_EscrNo.Checked = True Then
            ValidarTxtVacio(txt_EscrituraNo, ErrorVacio)
        End If
    End Sub

    Private Sub txt_TransDominio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_TransDominio.TextChanged
        ValidarTxtVacio(txt_TransDominio, ErrorVacio)

    End Sub

    Private Sub txt_Escritura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Escritura.TextChanged
        ValidarTxtVacio(txt_Escritura, ErrorVacio)
    End Sub

    Private Sub txt_AreaTotal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.LostFocus
        LlenarDecimales(txt_AreaTotal)
    End Sub

    Private Sub txt_FrentePrincipal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FrentePrincipal.LostFocus
        LlenarDecimales(txt_FrentePrincipal)
    End Sub
    Private Sub lst_Ocupacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Ocupacion.SelectedIndexChanged
        Try
            ' Objlistas.SelectIndexChanged returns a two-element array for the chosen occupation.
            ' Element 0 goes to Objgrab.Tocupacion and to column 1 of DtValTerr row 0; element 1
            ' goes to column 2. If the call throws, none of the later steps run.
            a = Objlistas.SelectIndexChanged(txt_ocupacion, lst_Ocupacion, dt1, txt_NBloques.Text)

            ' Occupation indexes 1 and 2 enable the under-construction frame. The block count
            ' handler selects 2 when blocks exist, so having blocks turns the frame on.
            If lst_Ocupacion.SelectedIndex = 1 Or lst_Ocupacion.SelectedIndex = 2 Then
                frm_EnConstruccion.Enabled = True
            Else
                frm_EnConstruccion.Enabled = False
            End If
            Objgrab.Tocupacion = CStr(a.GetValue(0))
            Me.DtValTerr.Rows(0).Item(1) = a.GetValue(0)
            Me.DtValTerr.Rows(0).Item(2) = a.GetValue(1)
        Catch ex As Exception

        End Try
    End Sub
End Class
