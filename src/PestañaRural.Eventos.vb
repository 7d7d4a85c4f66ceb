Imports System.Drawing.Printing

Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form

#Region "Carga de la ficha"
    ''' <summary>
    ''' Crea las clases de la ficha, carga las listas (loadRural) y, al modificar o consultar, el
    ''' predio ClaveCatastralModi (loadRuralModif). En consulta todas las páginas quedan sin
    ''' edición y sólo se imprime.
    ''' </summary>
    Private Sub PestañaRural_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' La acción se copia al abrir la ficha: los cambios posteriores de AcciónPredialFicha no
        ' la afectan.
        Local_AcciónPredialFicha = AcciónPredialFicha
        ' Both copies take the same value. Every later test in this file reads
        ' Local_AcciónPredialFicha, so grabar can switch it to "Modi" after an insert without
        ' touching the shared AcciónPredialFicha.
        AcciónPredialFicha_local = AcciónPredialFicha
        tipoPredio = "Rural"
        ' The helper objects are created again on every load, before loadRural runs, so the
        ' handlers and the later steps find them set. con is the connection that every save and
        ' delete in this file uses.
        con = New ManipulaDatos.ado
        SP = New Bdd_DatosPrincipalesI
        Objlistas = New Clas_UrbanoRural
        ObjModi = New Clas_ModificacionUrbano
        MODIFICAR = New Clas_ModificacionRural
        ObjEd = New Clas_Edificacion
        ObjLLenarGrillaresumen = New Clas_Edificacion
        AUDITORIA = New Clas_Auditoria
        ' ArrOriginal starts empty. On a modification, grabar compares it with ArrCambios and then
        ' replaces it. ArrTipoconstr has 21 slots, indices 0 to 20, and GrabarRural indexes it by
        ' block number, so block numbers must stay in that range.
        ArrOriginal = New ArrayList
        ArrTipoconstr = New String(20) {}
        flagbloque = True
        indexTempBloque = 1
        ' The print button is hidden by default and is shown again only in the consultation branch
        ' below.
        Uc_Cabecera1.btn_imprimir.Visible = False

        ' loadRural runs for every action and always first. loadRuralModif is called after it, and
        ' only for "Modi" and "Cons".
        loadRural(sender, e)
        If Local_AcciónPredialFicha = "Ing" Then
            ' Only a new record makes the owner's identification box editable here.
            txt_ProRuc.Enabled = True
        ElseIf Local_AcciónPredialFicha = "Modi" Or Local_AcciónPredialFicha = "Cons" Then
            loadRuralModif(sender, e)
            If Local_AcciónPredialFicha = "Modi" Then
                ' Users with the "Consultas" profile see neither the delete button nor the
                ' key-change button, even when modifying.
                Uc_Cabecera1.btn_eliminar.Visible = perfil <> "Consultas"
                btn_ModificarClave.Visible = perfil <> "Consultas"
            Else
                ' In consultation every data page and grouping is disabled, and the new, save and
                ' delete buttons are hidden, so printing is the only action left.
                pag_DatosI.Enabled = False
                pag_DatosII.Enabled = False
                pag_TerrenoInfra.Enabled = False
                pag_Inversiones.Enabled = False
                TabPage2.Enabled = False
                TabPage3.Enabled = False
                grp_Instalaciones.Enabled = False
                gpb_TipoConst.Enabled = False
                pag_OtrasInver.Enabled = False
                Uc_Cabecera1.btn_nuevo.Visible = False
                Uc_Cabecera1.btn_grabar.Visible = False
                Uc_Cabecera1.btn_eliminar.Visible = False
                Uc_Cabecera1.btn_imprimir.Visible = True
            End If
            ' validarTodos runs only after a stored record was loaded (modify or consult). On
            ' insert the fields start empty and are not marked at load time.
            validarTodos(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Arma la clave con la parroquia y los cinco códigos. Al ingresar un predio, una clave
    ''' completa (18 dígitos) que ya existe se borra para volver a ingresarla; con completa una
    ''' clave incompleta tampoco vale.
    ''' </summary>
    Private Function Valida_Clave(Optional ByVal completa As Boolean = False) As Boolean
        ' The auto-advance handlers move on after 2, 2, 2, 3 and 3 characters. A full 18-character
        ' key therefore leaves 6 characters for the parish part.
        CodigoPredial = Div_Politica1.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text
        ' The visible label is refreshed on every call, even when the action is not an insert.
        lbl_claveCatastralVisible.Text = CodigoPredial
        ' Outside an insert no duplicate check is made, and any key, complete or not, is accepted.
        If Local_AcciónPredialFicha <> "Ing" Then Return True
        ' A short key passes while it is still being typed, because completa defaults to False.
        ' For example, 15 characters with completa False returns True. ValidarFicha passes True,
        ' so the same key returns False there.
        If CodigoPredial.Length < 18 Then Return Not completa
        ' Any key of 18 or more characters is checked against the stored keys. A hit is treated as
        ' a duplicate.
        If New Clas_SeleccionDatos1().confirmar_codigo(CodigoPredial) Then
            MsgBox(" Error: Clave Duplicada, Ingrese una nueva clave ", MsgBoxStyle.Critical)
            ' Only the five boxes of this form are cleared, and the parish is kept. Focus returns
            ' to the zone box so the key can be typed again.
            txt_zona.Text = ""
            txt_sector.Text = ""
            txt_manzana.Text = ""
            txt_predio.Text = ""
            txt_PHorz.Text = ""
            txt_zona.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub Valida_todo(ByVal txt As TextBox, ByVal tañ As Short)
        ' And, not AndAlso, is used, so both validators always run and each marks its own error.
        ' On success Valida_Clave runs as well and refreshes the label. grp_ph is only touched for
        ' a new, complete, non-duplicate key: for example, a key ending "001" shows it and "000"
        ' hides it. After a duplicate the boxes are cleared, and the group keeps its previous
        ' state.
        If ValidarTxtVacioClave(txt, ErrorVacio) And ValidarTxttañ(txt, tañ) Then
            ' Como la ficha urbana: una clave nueva completa de una unidad (distinta de "000") pide
            ' el tipo de propiedad horizontal.
            If Valida_Clave() And CodigoPredial.Length = 18 And Local_AcciónPredialFicha = "Ing" Then grp_ph.Visible = txt_PHorz.Text <> "000"
        End If
    End Sub
#End Region

#Region "Edificación"
    ''' <summary>
    ''' Carga los bloques en el combo y las listas de la edificación rural; DtEdificacion empieza
    ''' vacía.
    ''' </summary>
    Private Sub Carga_Edificaciones()
        ' listas and codigos are parallel arrays of 18 entries each. The list at position i is
        ' filled with the code at position i, so adding a list also needs a code at the same
        ' position.
        Dim listas() As CheckedListBox = {ckl_estruc2, ckl_estruc3, ckl_estruc4, ckl_estruc5, ckl_estruc6, _
            ckl_acab1, ckl_acab2, ckl_acab3, ckl_acab4, ckl_acab5, ckl_acab6, ckl_acab7, ckl_acab8, ckl_acab9, ckl_acab10, _
            ckl_inst1, ckl_inst2, ckl_inst3}
        Dim codigos() As String = {"0202", "0203", "0204", "0205", "0206", _
            "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0308", "0309", "0310", _
            "0401", "0402", "0403"}
        Dim i As Integer
        ' An empty count becomes 0 so that CDbl below does not fail on an empty string.
        If txt_NBloques.Text = "" Then txt_NBloques.Text = 0
        If CDbl(txt_NBloques.Text) > 0 Then
            Pag_edificacion.Enabled = True
            cmb_Edbloques.Items.Clear()
            ' The combo takes column 0 of the first N rows of dtBloques. dtBloques must therefore
            ' already hold at least as many rows as the count typed, which txt_NBloques_KeyUp
            ' provides through CrearBloque.
            For i = 0 To CInt(txt_NBloques.Text) - 1
                cmb_Edbloques.Items.Add(dtBloques.Rows(i).Item(0))
            Next
            ' The type letter is set on Objlistas before every llenarlistas call below.
            Objlistas.TIPOPredial = "R"
            ckl_EEstructura.Items.Clear()
            ckl_EEstConserv.Items.Clear()
            ' The two calls that receive a CheckedListBox fill it and also return its table. The
            ' three after them receive no control and only return tables.
            EddtEstructura = Objlistas.llenarlistas(ckl_EEstructura, "0101", "Ed", "Ed", "00", "")
            EddtEstconserv = Objlistas.llenarlistas(ckl_EEstConserv, "0103", "Ed", "Ed", "00", "")
            EddtEdadConst = Objlistas.llenarlistas("0102", "Ed", "Ed")
            EddtReparacion = Objlistas.llenarlistas("0104", "Ed", "Ed")
            EddtNumPisos = Objlistas.llenarlistas("0105", "Ed", "Ed")

            ' Eddtotros starts with five empty columns. Each of the 18 list tables is then merged
            ' into it through TableMerge, along with the block currently shown in the combo.
            Eddtotros = New DataTable()
            Eddtotros.Columns.Add("codigo")
            Eddtotros.Columns.Add("CodigoFicha")
            Eddtotros.Columns.Add("Descripcion")
            Eddtotros.Columns.Add("coeficiente")
            Eddtotros.Columns.Add("codPadre")
            ' Las columnas (0201) dependen del tipo de estructura: las carga DespliegaColumnas.
            ckl_estruc1.Items.Clear()
            ' Each list is emptied, filled again from its code, and its table is merged into
            ' Eddtotros, in array order.
            For i = 0 To listas.Length - 1
                listas(i).Items.Clear()
                dtTemp = Objlistas.llenarlistas(listas(i), codigos(i), "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, cmb_Edbloques.Text)
            Next

            ' DtEdificacion is recreated empty with five columns. Any edification rows held before
            ' are discarded every time this method runs.
            DtEdificacion = New DataTable()
            DtEdificacion.Columns.Add("codigo")
            DtEdificacion.Columns.Add("nombre")
            DtEdificacion.Columns.Add("coeficiente")
            DtEdificacion.Columns.Add("bloque")
            DtEdificacion.Columns.Add("nombreLista")

            ' The first block and the first construction type are preselected. Both combos must
            ' already have items at this point.
            cmb_Edbloques.Text = dtBloques.Rows(0).Item(0)
            cmb_RTipoConst.SelectedIndex = 0
        Else
            ' With zero blocks only the page is disabled. The lists and tables are left as they
            ' were.
            Pag_edificacion.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Deja sin marcar las listas del bloque; las cajas de edad, pisos y reparación se limpian,
    ''' salvo una vez después de cargarlas (flagModiNpisos).
    ''' </summary>
    Private Sub EnceraCombos_edificacion()
        ' Any non-empty flagModiNpisos skips the clearing exactly once and resets the flag, so the
        ' next call clears the boxes again.
        If flagModiNpisos = "" Then
            txt_EAños.Text = ""
            txt_Npisos.Text = ""
            txt_EdReparacion.Text = ""
            txt_porcAReparar.Text = ""
        Else
            flagModiNpisos = ""
        End If
        ' ckl_estruc1 has its items removed rather than unchecked, because its content depends on
        ' the structure type.
        ckl_estruc1.Items.Clear()
        For Each ckl As CheckedListBox In New CheckedListBox() {ckl_EEstructura, ckl_EEstConserv, _
            ckl_estruc2, ckl_estruc3, ckl_estruc4, ckl_estruc5, ckl_estruc6, _
            ckl_acab1, ckl_acab2, ckl_acab3, ckl_acab4, ckl_acab5, ckl_acab6, ckl_acab7, ckl_acab8, ckl_acab9, ckl_acab10, _
            ckl_inst1, ckl_inst2, ckl_inst3}
            ' LimpiaListas runs on each of the 20 lists: the two main ones, the five structure
            ' lists, the ten finish lists and the three installation lists.
            LimpiaListas(ckl)
        Next
    End Sub

    Private Sub txt_NBloques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NBloques.Click
        ' Selecting all on click means the next digit typed replaces the count instead of being
        ' appended to it.
        txt_NBloques.SelectAll()
    End Sub

    Private Sub txt_NBloques_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NBloques.GotFocus
        txt_NBloques.SelectAll()
        ' numFilasAnt keeps the count from before editing. KeyUp passes it to CrearBloque, and
        ' LostFocus treats 0 as meaning the edification lists were never loaded.
        If txt_NBloques.Text <> "" Then numFilasAnt = CShort(txt_NBloques.Text)
    End Sub

    Private Sub txt_NBloques_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_NBloques.KeyPress
        ' Only keys accepted by Validarnumeros reach the box.
        Validarnumeros(e)
    End Sub

    ''' <summary>
    ''' Rehace la tabla de bloques con el número escrito; el área de construcción es la suma de
    ''' las áreas de los bloques.
    ''' </summary>
    Private Sub txt_NBloques_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_NBloques.KeyUp
        ' Tab and the left and right arrows only move within or out of the box, so they do not
        ' rebuild the table.
        If e.KeyCode <> Keys.Tab And e.KeyCode <> Keys.Left And e.KeyCode <> Keys.Right Then
            ' The styles are cleared first because Estilo_GrillaBloque applies them again below.
            dtg_Bloques.TableStyles.Clear()
            If txt_NBloques.Text <> "" And txt_NBloques.Text <> "0" Then
                ' CrearBloque receives the new count together with the current table and the
                ' previous count, and its result replaces dtBloques.
                dtBloques = DATOSII.CrearBloque(CInt(txt_NBloques.Text), dtBloques, numFilasAnt)
                DATOSII.Estilo_GrillaBloque(dtg_Bloques, dtBloques)
                dtg_Bloques.DataSource = dtBloques
                ' The construction area is formatted with four decimals. For example, blocks of
                ' 70.5 and 50 give "120.5000", with the culture's separators.
                txt_AreaConst.Text = Format(DATOSII.AreaConstruccion(dtBloques), "n4")
                dtg_Bloques.Enabled = True
                ' The extension selector is limited to 1 through N, so only an existing block
                ' number can be chosen.
                nup_Ampliacion.Minimum = 1
                nup_Ampliacion.Maximum = CInt(txt_NBloques.Text)
            Else
                DATOSII.Estilo_GrillaBloque(dtg_Bloques, dtBloques)
                ' With 0 or an empty count, the grid shows the empty table from CrearBloque(0).
                ' dtBloques itself is not replaced here.
                dtg_Bloques.DataSource = DATOSII.CrearBloque(0)
                dtg_Bloques.Enabled = False
                txt_AreaConst.Text = Format(0, "n4")
                ' With no blocks the extension selector can only hold 0.
                nup_Ampliacion.Minimum = 0
                nup_Ampliacion.Maximum = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Con bloques, habilita la página de edificación (la primera vez carga sus listas); sin
    ''' bloques, la deshabilita y borra la edificación.
    ''' </summary>
    Private Sub txt_NBloques_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_NBloques.LostFocus
        ' An empty box becomes 0, as in Carga_Edificaciones, before CDbl reads it.
        If txt_NBloques.Text = "" Then txt_NBloques.Text = 0
        If CDbl(txt_NBloques.Text) > 0 Then
            bloques = txt_NBloques.Text
            ' A previous count of 0 means the edification page had no data, so its lists are
            ' loaded on this first use. Later changes only refill the block combo.
            If numFilasAnt = 0 Then Carga_Edificaciones()
            cmb_Edbloques.Items.Clear()
            For i As Integer = 0 To CInt(txt_NBloques.Text) - 1
                cmb_Edbloques.Items.Add(dtBloques.Rows(i).Item(0))
            Next
            ' The first block is shown. This requires dtBloques to have at least one row.
            cmb_Edbloques.Text = dtBloques.Rows(0).Item(0)
            Pag_edificacion.Enabled = True
        Else
            ' With no blocks, the lists are cleared and DtEdificacion becomes Nothing. GrabarRural
            ' writes blocks only when the count is above 0, so this Nothing is not passed on from
            ' there.
            cmb_Edbloques.Items.Clear()
            EnceraCombos_edificacion()
            DtEdificacion = Nothing
            Pag_edificacion.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Any error, such as a non-numeric block count, is swallowed, and the area keeps its last
    ''' value.
    ''' </summary>
    Private Sub dtg_Bloques_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.CurrentCellChanged
        Try
            ' The table is read back from the grid, and blank area cells (column 1) become 0 so
            ' that AreaConstruccion sums only numbers. For example, areas 50, blank and 30 give
            ' "80.0000".
            dtBloques = dtg_Bloques.DataSource
            For Each fila As DataRow In dtBloques.Rows
                If DatoNulo(fila.Item(1)) = "" Then fila.Item(1) = 0
            Next
            txt_AreaConst.Text = Format(DATOSII.AreaConstruccion(dtBloques), "n4")
            ' Moving onto a row past the last block, such as the grid's empty new-row line, sends
            ' focus to the north boundary box.
            If dtg_Bloques.CurrentRowIndex >= CInt(txt_NBloques.Text) Then txt_LNorte.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dtg_Bloques_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.Enter
        ' DataGridCell takes row then column, so editing starts on the area column (1) of the
        ' first block.
        dtg_Bloques.CurrentCell = New DataGridCell(0, 1)
    End Sub

    Private Sub dtg_Bloques_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Bloques.Leave
        ' Column 1 uses the first table style, so the grid must already be styled. EndEdit with
        ' shouldAbort False commits a pending edit in each row before the blank areas are set to 0
        ' and summed.
        Dim dgCol As DataGridColumnStyle = dtg_Bloques.TableStyles(0).GridColumnStyles(1)
        For i As Integer = 0 To dtBloques.Rows.Count - 1
            dtg_Bloques.EndEdit(dgCol, i, False)
            If DatoNulo(dtBloques.Rows(i).Item(1)) = "" Then dtBloques.Rows(i).Item(1) = 0
        Next
        dtBloques = dtg_Bloques.DataSource
        txt_AreaConst.Text = Format(DATOSII.AreaConstruccion(dtBloques), "n4")
        txt_LNorte.Focus()
    End Sub

    ''' <summary>
    ''' The four edification boxes for age, floors, repair and repair percentage accept only the
    ''' keys that Validarnumeros allows.
    ''' </summary>
    Private Sub txt_EAños_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_EAños.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_Npisos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Npisos.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_EdReparacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_EdReparacion.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_porcAReparar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_porcAReparar.KeyPress
        Validarnumeros(e)
    End Sub
#End Region

#Region "Datos I: clave y propietario"
    Private Sub txt_zona_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zona.KeyUp
        ' KeyUp fires after the character is in the box, so the second zone character moves focus
        ' to the sector box. The next three handlers do the same for sector (2) and block (2).
        If txt_zona.Text.Length = 2 Then txt_sector.Focus()
    End Sub

    Private Sub txt_sector_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sector.KeyUp
        If txt_sector.Text.Length = 2 Then txt_manzana.Focus()
    End Sub

    Private Sub txt_manzana_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_manzana.KeyUp
        If txt_manzana.Text.Length = 2 Then txt_predio.Focus()
    End Sub

    Private Sub txt_predio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_predio.KeyUp
        ' The predio and horizontal-property parts are three characters long, and the last one
        ' hands focus to the previous-code box.
        If txt_predio.Text.Length = 3 Then txt_PHorz.Focus()
    End Sub

    Private Sub txt_PHorz_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_PHorz.KeyUp
        If txt_PHorz.Text.Length = 3 Then txt_CodAnterior.Focus()
    End Sub

    Private Sub cmb_tipoOrg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_tipoOrg.SelectedIndexChanged
        ' A new organization type invalidates the chosen owner. The code in txt_auxPro is cleared
        ' together with the visible fields, so no earlier pick is saved under the new type.
        txt_auxPro.Text = ""
        txt_proNombres.Text = ""
        txt_ProApellidos.Text = ""
        txt_ProCiudad.Text = ""
        txt_ProDireccion.Text = ""
        txt_ProMail.Text = ""
        txt_ProRuc.Text = ""
        txt_ProTelf.Text = ""
    End Sub

    Private Sub txt_Nombre_Calle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Nombre_Calle.GotFocus
        ' Entering the next field hides the suggestion list of the field before it. The same
        ' pattern follows for the street, owner surname, representative surname and owner name
        ' lists.
        lst_Sitio.Visible = False
    End Sub

    Private Sub txt_Nombre_Calle_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Nombre_Calle.Validated
        ' The street-name box is required, and it is marked only after validation, not while
        ' typing.
        ValidarTxtVacio(txt_Nombre_Calle, ErrorVacio)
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
    ''' Sugiere representantes legales (ciudadanos) por apellido; flecha abajo entra a la lista.
    ''' </summary>
    Private Sub txt_RlApellidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_RlApellidos.KeyUp
        ' Clearing the surname also drops the representative's address, names and code. It unlocks
        ' the identification box and disables its modify button, so a different representative can
        ' be entered from scratch.
        If txt_RlApellidos.Text = "" Then
            txt_RlDireccion.Text = ""
            txt_Rlnombres.Text = ""
            txt_RlRuc.Text = ""
            btn_Mod_CedRL.Enabled = False
            txt_RlRuc.Enabled = True
            txt_auxReL.Text = ""
        End If
        ' The list is refilled on every key, Down included. The resulting view is kept in
        ' dv_RLApellido for lst_RlapellidosSeleccion.
        dv_RLApellido = New Clas_SeleccionDatos1().llenarlistaProCiudadano(txt_RlApellidos.Text, lst_Rlapellidos, txt_RlApellidos)
        ' The Down arrow moves focus into the list and preselects the first suggestion, if there
        ' is one.
        If e.KeyCode = Keys.Down Then
            lst_Rlapellidos.Focus()
            If lst_Rlapellidos.Items.Count > 0 Then lst_Rlapellidos.SelectedIndex = 0
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' El elemento es "apellidos - nombres": la fila de esos apellidos llena el representante.
    ''' </summary>
    Private Sub lst_RlapellidosSeleccion()
        Dim apellidos As String
        Try
            ' The surname is the text before " - ". For example, "PEREZ LOPEZ - JUAN" has "-" at
            ' index 12, and Substring(0, 11) gives "PEREZ LOPEZ". Text without "-", or no selected
            ' item, throws, and the catch leaves everything as it was.
            apellidos = lst_Rlapellidos.GetItemText(lst_Rlapellidos.SelectedItem)
            apellidos = apellidos.Substring(0, apellidos.IndexOf("-") - 1)
            ' The search runs over every row of the view's table and stops at the first row whose
            ' column 1 equals the surname, so two people with identical surnames resolve to the
            ' first one. Columns 0, 1, 2 and 4 hold the id, surnames, names and address.
            For Each fila As DataRow In dv_RLApellido.Table.Rows
                If fila.Item(1) = apellidos Then
                    txt_RlRuc.Text = fila.Item(0)
                    txt_RlApellidos.Text = fila.Item(1)
                    txt_Rlnombres.Text = fila.Item(2)
                    txt_RlDireccion.Text = DatoNulo(fila.Item(4))
                    Exit For
                End If
            Next
            ' After the loop the list is hidden, the id is locked and Temp_Cedularl is cleared,
            ' even when no row matched.
            lst_Rlapellidos.Visible = False
            txt_RlRuc.Enabled = False
            btn_Mod_CedRL.Enabled = True
            Temp_Cedularl = ""
            txt_ProANombres.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub lst_Rlapellidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Rlapellidos.Click
        lst_RlapellidosSeleccion()
    End Sub

    Private Sub lst_Rlapellidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_Rlapellidos.KeyUp
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then lst_RlapellidosSeleccion()
    End Sub

    Private Sub lst_Rlapellidos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_Rlapellidos.LostFocus
        ' A click, Enter or Tab, or simply leaving the list all pick the highlighted
        ' representative.
        lst_RlapellidosSeleccion()
    End Sub

    Private Sub txt_Rlnombres_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Rlnombres.KeyUp
        ' Emptying the names unlocks the id and forgets the chosen representative, as emptying the
        ' surname does.
        If txt_Rlnombres.Text = "" Then
            txt_RlRuc.Enabled = True
            btn_Mod_CedRL.Enabled = False
            txt_RlRuc.Text = ""
            Temp_Cedularl = ""
            txt_auxReL.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sitio y nombre del predio: ofrecen los que empiezan por lo escrito (flecha abajo entra a la
    ''' lista), como en la ficha urbana.
    ''' </summary>
    Private Sub txt_sitio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sitio.KeyUp
        ' The Down arrow only enters the list and does not search again.
        If e.KeyCode = Keys.Down Then
            Bajar(lst_Sitio)
        Else
            txt_Auxsitio.Text = ""
            ' The site code is cleared first, so it can only come back from a list pick.
            ' Suggestions are filtered by the parish, and the view kept in dv_ubicacion is what
            ' Seleccion indexes.
            dv_ubicacion = Sugerencias(SP.sp_BuscaUbicacion(txt_sitio.Text, "", "4"), Div_Politica1.txt_parrq.Text, lst_Sitio, txt_sitio, 0)
        End If
    End Sub

    Private Sub txt_Nombre_Calle_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Nombre_Calle.KeyUp
        If e.KeyCode = Keys.Down Then
            Bajar(lst_calle)
        Else
            txt_auxCalle.Text = ""
            ' The street search passes the chosen site code along with the text. The street code
            ' is cleared until a street is picked from the list.
            dv_calle = Sugerencias(SP.sp_BuscaUbicacion(txt_Nombre_Calle.Text, txt_Auxsitio.Text, "8"), Div_Politica1.txt_parrq.Text, lst_calle, txt_Nombre_Calle, 0)
        End If
    End Sub

    ''' <summary>
    ''' Apellidos del propietario (persona) o tipo de institución (persona jurídica); vaciarlo
    ''' libera la cédula o el RUC.
    ''' </summary>
    Private Sub txt_ProApellidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ProApellidos.KeyUp
        ' Exit Sub keeps the Down arrow from clearing the organization code below.
        If e.KeyCode = Keys.Down Then
            Bajar(lst_ProApellidos)
            Exit Sub
        End If
        ' Any other key invalidates the chosen code, so a value edited by hand must be picked from
        ' the list again.
        txt_auxPro.Text = ""
        If txt_ProApellidos.Text = "" Then
            txt_ProRuc.Text = ""
            txt_ProRuc.Enabled = True
            btn_ModiCedula.Enabled = False
        End If
        ' For a legal entity this box searches organization types, filtered by the type chosen in
        ' cmb_tipoOrg. For a person it searches citizens.
        If rbt_org1.Checked Then
            dv_ProApellido = Sugerencias(SP.sp_BuscaTipoOrganizacion(txt_ProApellidos.Text), CStr(cmb_tipoOrg.SelectedValue), lst_ProApellidos, txt_ProApellidos, 0)
        Else
            dv_ProApellido = New Clas_SeleccionDatos1().llenarlistaProCiudadano(txt_ProApellidos.Text, lst_ProApellidos, txt_ProApellidos)
        End If
    End Sub

    ''' <summary>
    ''' Nombre de la institución del tipo elegido.
    ''' </summary>
    Private Sub txt_proNombres_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_proNombres.KeyUp
        ' Persons' names are typed freely. Only institutions get suggestions.
        If Not rbt_org1.Checked Then Exit Sub
        If e.KeyCode = Keys.Down Then
            Bajar(lst_ProNombre)
        Else
            ' Institutions are filtered by the organization code that the surname box stored in
            ' txt_auxPro.
            dv_ProNombre = Sugerencias(SP.sp_BuscaInstitucion(txt_proNombres.Text), txt_auxPro.Text, lst_ProNombre, txt_proNombres, 1)
        End If
    End Sub

    Private Sub lst_Sugerencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_ProApellidos.Click, lst_ProApellidos.LostFocus, _
            lst_ProNombre.Click, lst_ProNombre.LostFocus, lst_Sitio.Click, lst_Sitio.LostFocus, lst_calle.Click, lst_calle.LostFocus
        ' One handler serves both click and lost focus. After a pick the list is already hidden,
        ' so the LostFocus that follows stops at the guard in Seleccion.
        Seleccion(CType(sender, ListBox))
    End Sub

    Private Sub lst_Sugerencias_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_ProApellidos.KeyUp, _
            lst_ProNombre.KeyUp, lst_Sitio.KeyUp, lst_calle.KeyUp
        ' Enter and Tab pick the highlighted suggestion, like a click.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then Seleccion(CType(sender, ListBox))
    End Sub

    ''' <summary>
    ''' Pasa a las cajas la fila elegida en una lista de sugerencias y la oculta.
    ''' </summary>
    Private Sub Seleccion(ByVal lst As ListBox)
        ' A hidden list or an empty selection returns at once, which makes the repeated Click and
        ' LostFocus events harmless.
        If Not lst.Visible Or lst.SelectedIndex < 0 Then Exit Sub
        ' The list is hidden before the focus changes below, so its LostFocus finds it hidden and
        ' does nothing.
        lst.Visible = False
        ' The list index is used on the view from the same search, so list order and view order
        ' must match.
        Dim i As Integer = lst.SelectedIndex
        Select Case lst.Name
            Case "lst_Sitio"
                ' Column 0 of a site row is its name and column 1 its code. The code is later
                ' passed to the street search.
                txt_sitio.Text = CStr(dv_ubicacion(i)(0))
                txt_Auxsitio.Text = CStr(dv_ubicacion(i)(1))
                txt_Nombre_Calle.Focus()
            Case "lst_calle"
                txt_Nombre_Calle.Text = CStr(dv_calle(i)(0))
                ' The street code comes from a separate query. Its parameters share the name "@p",
                ' so OleDb binds them by position: street name, parish, site code, then 8. If no
                ' row is found, txt_auxCalle stays empty as KeyUp left it.
                con.LimpiarParametro()
                For Each valor As String In New String() {txt_Nombre_Calle.Text, Div_Politica1.txt_parrq.Text, txt_Auxsitio.Text}
                    con.agregaParametro("@p", OleDb.OleDbType.VarChar, valor)
                Next
                con.agregaParametro("@p", OleDb.OleDbType.Integer, 8)
                Dim dt As DataTable = con.EjecutaDataTable(New Bdd_IngresoUrbano().sp_IUSelectSitio())
                If dt.Rows.Count > 0 Then txt_auxCalle.Text = CStr(dt.Rows(0)(0))
                txt_CodAnterior.Focus()
            Case "lst_ProApellidos"
                ' For a legal entity the surname box holds the organization type: its name from
                ' column 0 and its code from column 1.
                If rbt_org1.Checked Then
                    txt_ProApellidos.Text = CStr(dv_ProApellido(i)(0))
                    txt_auxPro.Text = CStr(dv_ProApellido(i)(1))
                    txt_proNombres.Focus()
                Else
                    ' For a person, columns 1 to 6 go to surnames, names, city, address, phone and
                    ' mail. Temp_Cedula is cleared.
                    Propietario(dv_ProApellido(i), New TextBox() {txt_ProApellidos, txt_proNombres, txt_ProCiudad, txt_ProDireccion, txt_ProTelf, txt_ProMail})
                    Temp_Cedula = ""
                End If
            Case "lst_ProNombre"
                ' For an institution, columns 1 to 5 fill names, city, address, phone and mail.
                ' Temp_RUC is cleared.
                Propietario(dv_ProNombre(i), New TextBox() {txt_proNombres, txt_ProCiudad, txt_ProDireccion, txt_ProTelf, txt_ProMail})
                Temp_RUC = ""
        End Select
    End Sub

    ''' <summary>
    ''' La fila (cédula o RUC primero) va a las cajas dadas, en su orden; la clave queda fija.
    ''' </summary>
    Private Sub Propietario(ByVal fila As DataRowView, ByVal cajas() As TextBox)
        ' Box c receives column c + 1, so a list of 6 boxes needs a row of at least 7 columns.
        ' Null values become empty text through DatoNulo.
        txt_ProRuc.Text = CStr(fila(0))
        For c As Integer = 0 To cajas.Length - 1
            cajas(c).Text = DatoNulo(fila(c + 1))
        Next
        txt_ProRuc.Enabled = False
        btn_ModiCedula.Enabled = True
        txt_ProTelf.Focus()
    End Sub
#End Region

#Region "Datos II: superficies, linderos, dominio y escritura"
    Private Sub txt_AreaTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.Click
        ' Click and focus both select the whole area, so typing replaces it.
        txt_AreaTotal.SelectAll()
    End Sub

    Private Sub txt_AreaTotal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.GotFocus
        txt_AreaTotal.SelectAll()
    End Sub

    Private Sub txt_AreaTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_AreaTotal.KeyPress
        ' ValidarDecimales receives the current text together with the key.
        ValidarDecimales(e, txt_AreaTotal.Text)
    End Sub

    ''' <summary>
    ''' Fondo relativo = área / frente, como en la ficha urbana; en la rural el frente es 0 y el
    ''' fondo queda vacío.
    ''' </summary>
    Private Sub txt_AreaTotal_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_AreaTotal.KeyUp, txt_FrentePrincipal.KeyUp
        ' Both the area and the front boxes raise this handler. For example, an area of 500 and a
        ' front of 20 give a fondo of "25.00". A zero or non-numeric value blanks both the fondo
        ' and the factor.
        If IsNumeric(txt_FrentePrincipal.Text) And IsNumeric(txt_AreaTotal.Text) AndAlso CDbl(txt_FrentePrincipal.Text) <> 0 And CDbl(txt_AreaTotal.Text) <> 0 Then
            txt_FondoRelativo.Text = Format(CDbl(txt_AreaTotal.Text) / CDbl(txt_FrentePrincipal.Text), "n2")
        Else
            txt_FondoRelativo.Text = ""
            txt_FactorFf.Text = ""
        End If
    End Sub

    Private Sub txt_AreaTotal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.LostFocus
        ' On leaving, LlenarDecimales fills in the decimals of the area.
        LlenarDecimales(txt_AreaTotal)
    End Sub

    Private Sub txt_AreaTotal_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaTotal.Validated
        ' The total area is required.
        ValidarTxtVacio(txt_AreaTotal, ErrorVacio)
    End Sub

    Private Sub txt_FrentePrincipal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FrentePrincipal.Click, txt_FrentePrincipal.GotFocus
        ' Click and focus share one handler that selects the front.
        txt_FrentePrincipal.SelectAll()
    End Sub

    Private Sub txt_FrentePrincipal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_FrentePrincipal.KeyPress
        ValidarDecimales(e, txt_FrentePrincipal.Text)
    End Sub

    Private Sub txt_FrentePrincipal_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FrentePrincipal.Validated
        ValidarTxtVacio(txt_FrentePrincipal, ErrorVacio)
    End Sub

    Private Sub txt_FondoRelativo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_FondoRelativo.TextChanged
        ' The factor is front / fondo, and it is recomputed whenever the fondo changes. Continuing
        ' the example above, 20 / 25.00 gives "0.80".
        If IsNumeric(txt_FondoRelativo.Text) And IsNumeric(txt_FrentePrincipal.Text) AndAlso CDbl(txt_FrentePrincipal.Text) <> 0 Then
            txt_FactorFf.Text = Format(CDbl(txt_FrentePrincipal.Text) / CDbl(txt_FondoRelativo.Text), "n2")
        Else
            txt_FactorFf.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The construction area is also overwritten by the block sums, so typed values last only until
    ''' the blocks change.
    ''' </summary>
    Private Sub txt_AreaConst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_AreaConst.KeyPress
        ValidarDecimales(e, txt_AreaConst.Text)
    End Sub

    Private Sub txt_AreaConst_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_AreaConst.LostFocus
        LlenarDecimales(txt_AreaConst)
    End Sub

    ''' <summary>
    ''' The ground-floor occupation is stored as the frente principal by PasarDatos, and
    ''' ValidarFicha sets it to 0 when there are no blocks.
    ''' </summary>
    Private Sub txt_OcupacionPB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_OcupacionPB.Click, txt_OcupacionPB.GotFocus
        txt_OcupacionPB.SelectAll()
    End Sub

    Private Sub txt_OcupacionPB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_OcupacionPB.KeyPress
        ValidarDecimales(e, txt_OcupacionPB.Text)
    End Sub

    Private Sub txt_OcupacionPB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_OcupacionPB.LostFocus
        LlenarDecimales(txt_OcupacionPB)
    End Sub

    Private Sub txt_OcupacionPB_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_OcupacionPB.Validated
        ValidarTxtVacio(txt_OcupacionPB, ErrorVacio)
    End Sub

    Private Sub txt_CoordEste_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_CoordEste.KeyPress
        ' Coordinates accept only whole digits here. GrabarRural writes an empty coordinate as 0.
        Validarnumeros(e)
    End Sub

    Private Sub txt_CoordNorte_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_CoordNorte.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_LNorte_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LNorte.Validated
        ' Each of the four boundaries is required.
        ValidarTxtVacio(txt_LNorte, ErrorVacio)
    End Sub

    Private Sub txt_LSur_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LSur.Validated
        ValidarTxtVacio(txt_LSur, ErrorVacio)
    End Sub

    Private Sub txt_LEste_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LEste.Validated
        ValidarTxtVacio(txt_LEste, ErrorVacio)
    End Sub

    Private Sub txt_LOeste_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LOeste.Validated
        ValidarTxtVacio(txt_LOeste, ErrorVacio)
    End Sub

    Private Sub txt_LOeste_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LOeste.LostFocus
        ' Leaving the west boundary jumps straight to the domain choice.
        rbt_Publico.Focus()
    End Sub

    Private Sub rbt_Publico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Publico.CheckedChanged
        ' Public stores "1" and private stores "2". Until one is chosen, txt_Dominio stays empty
        ' and is marked as required.
        If rbt_Publico.Checked Then txt_Dominio.Text = "1"
    End Sub

    Private Sub rbt_Privado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Privado.CheckedChanged
        If rbt_Privado.Checked Then txt_Dominio.Text = "2"
    End Sub

    Private Sub txt_Dominio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Dominio.TextChanged
        ValidarTxtVacio(txt_Dominio, ErrorVacio)
    End Sub

    ''' <summary>
    ''' El elemento empieza con el código de la ficha hasta el primer espacio.
    ''' </summary>
    Private Sub lst_TrasDominio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_TrasDominio.SelectedIndexChanged
        Try
            ' InStr gives the 1-based position of the first space, and that position is used as
            ' the length, so the space is kept. For example, "12 ABC" gives InStr 3 and "12 ".
            ' With no selection the row lookup throws and the text is cleared. The code saved
            ' comes from column 0 of dtTrasDomino at the same index.
            txt_TransDominio.Text = CStr(lst_TrasDominio.SelectedItem).Substring(0, InStr(CStr(lst_TrasDominio.SelectedItem), " "))
            SAVE_RURAL.TrasDominio = dtTrasDomino.Rows(lst_TrasDominio.SelectedIndex).Item(0)
        Catch ex As Exception
            txt_TransDominio.Text = ""
        End Try
    End Sub

    Private Sub txt_TransDominio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_TransDominio.TextChanged
        ' The transfer-of-domain code is required.
        ValidarTxtVacio(txt_TransDominio, ErrorVacio)
    End Sub

    Private Sub frm_Escritura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles frm_Escritura.Click
        ' Clicking the disabled deed frame reminds the user to answer SI or NO first.
        If frm_Escritura.Enabled = False Then MsgBox("Seleccione SI o NO en la opción Escritura", , Nothing)
    End Sub

    Private Sub rbt_EscrSi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_EscrSi.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, so only the newly checked option acts.
        ' SI clears the no-deed reason and its selection.
        If Not rbt_EscrSi.Checked Then Exit Sub
        frmEscSi.Visible = True
        frmEscSi.Enabled = True
        frmEscNo.Visible = False
        txt_EscrituraNo.Text = ""
        lst_EscrNO.ClearSelected()
        txt_Escritura.Text = "SI"
    End Sub

    Private Sub rbt_EscrNo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_EscrNo.CheckedChanged
        If Not rbt_EscrNo.Checked Then Exit Sub
        ' NO clears every deed field and resets both date masks to their blank pattern.
        frmEscSi.Visible = False
        frmEscNo.Visible = True
        txt_Escritura.Text = "NO"
        msk_FechaNotaria.CtlText = "__/__/____"
        msk_FechaProp.CtlText = "__/__/____"
        txt_Lugar.Text = ""
        txt_Notaria.Text = ""
        txt_RPropiedad.Text = ""
    End Sub

    Private Sub txt_Escritura_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Escritura.TextChanged
        ' The SI/NO marker is required.
        ValidarTxtVacio(txt_Escritura, ErrorVacio)
    End Sub

    Private Sub lst_EscrNO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_EscrNO.SelectedIndexChanged
        Try
            ' The code is the text up to and including the first space, as in the transfer list.
            ' Errors are ignored, and the previous values are left in place.
            txt_EscrituraNo.Text = CStr(lst_EscrNO.SelectedItem).Substring(0, InStr(CStr(lst_EscrNO.SelectedItem), " "))
            SAVE_RURAL.Escritura = dtEscritura.Rows(lst_EscrNO.SelectedIndex).Item(0)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txt_EscrituraNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_EscrituraNo.TextChanged
        ' The no-deed reason is required only while NO is chosen.
        If rbt_EscrNo.Checked Then ValidarTxtVacio(txt_EscrituraNo, ErrorVacio)
    End Sub

    Private Sub txt_Notaria_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Notaria.KeyPress
        ' The notary and registry numbers go through the decimal filter.
        ValidarDecimales(e, txt_Notaria.Text)
    End Sub

    Private Sub txt_RPropiedad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_RPropiedad.KeyPress
        ValidarDecimales(e, txt_RPropiedad.Text)
    End Sub

    Private Sub txt_Notaria_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Notaria.Validated
        ValidarEscritura(txt_Notaria)
    End Sub

    Private Sub txt_Lugar_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Lugar.Validated
        ValidarEscritura(txt_Lugar)
    End Sub

    Private Sub txt_RPropiedad_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RPropiedad.Validated
        ValidarEscritura(txt_RPropiedad)
    End Sub

    ''' <summary>
    ''' Notaría, lugar y registro son obligatorios sólo con escritura.
    ''' </summary>
    Private Sub ValidarEscritura(ByVal txt As TextBox)
        ' Without a deed the error mark is removed, so marks from an earlier SI choice disappear.
        If rbt_EscrSi.Checked Then
            ValidarTxtVacio(txt, ErrorVacio)
        Else
            ErrorVacio.SetError(txt, "")
        End If
    End Sub

    Private Sub msk_FechaNotaria_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk_FechaNotaria.Validated
        ' Both dates are required only when there is a deed.
        If rbt_EscrSi.Checked Then ValidarMskVacio(msk_FechaNotaria, ErrorVacio)
    End Sub

    Private Sub msk_FechaProp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk_FechaProp.Validated
        If rbt_EscrSi.Checked Then ValidarMskVacio(msk_FechaProp, ErrorVacio)
    End Sub

    ''' <summary>
    ''' Un solo calendario sirve a las dos fechas: fecha 1 es la de inscripción, 2 la de registro.
    ''' </summary>
    Private Sub btn_Mas1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Mas1.Click
        ' The single calendar writes to whichever date the last button chose, through the fecha
        ' field.
        cal_Escritura.Visible = True
        cal_Escritura.BringToFront()
        fecha = 1
    End Sub

    Private Sub btn_Mas2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Mas2.Click
        cal_Escritura.Visible = True
        cal_Escritura.BringToFront()
        fecha = 2
    End Sub

    Private Sub cal_Escritura_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles cal_Escritura.DateSelected
        If fecha = 1 Then
            ' The date is written as two-digit day, two-digit month and four-digit year, with
            ' slashes, to match the mask. Any other fecha only hides the calendar.
            msk_FechaNotaria.CtlText = Format(e.Start, "dd/MM/yyyy")
        ElseIf fecha = 2 Then
            msk_FechaProp.CtlText = Format(e.Start, "dd/MM/yyyy")
        End If
        cal_Escritura.Visible = False
    End Sub
#End Region

#Region "Terreno e infraestructura"
    Private Sub cmb_ZonaHomo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ZonaHomo.SelectedIndexChanged
        ' The soil combo is cleared before the guard, so clearing the zone also empties the soil
        ' classes.
        Dim Bdd As New Bdd_SeleccionDatos1R
        cmb_CSuelo.Items.Clear()
        If cmb_ZonaHomo.SelectedIndex < 0 Then Exit Sub
        con.LimpiarParametro()
        con.agregaParametro("@ZonHo", OleDb.OleDbType.VarChar, RdvZonaHomo(cmb_ZonaHomo.SelectedIndex)("ZonHo_Codigo"))
        ' RdtCaliSuelo keeps its rows in combo order, so btn_AgrTerreno can map the combo index
        ' back to a code in column 0.
        RdtCaliSuelo = con.EjecutaDataTable(Bdd.sp_Combo_CalidadSuelo)
        For Each fila As DataRow In RdtCaliSuelo.Rows
            cmb_CSuelo.Items.Add(fila("ClaTi_Descripcion"))
        Next
    End Sub

    Private Sub txt_RSuperficie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_RSuperficie.KeyPress
        ' The lot surface uses the decimal filter, and its decimals are filled in on leaving.
        ValidarDecimales(e, txt_RSuperficie.Text)
    End Sub

    Private Sub txt_RSuperficie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RSuperficie.LostFocus
        LlenarDecimales(txt_RSuperficie)
    End Sub

    ''' <summary>
    ''' Agrega un lote (sector homogéneo, clase de tierra, superficie y uso); una clase y un uso
    ''' ya ingresados juntos se rechazan. El primer lote vacía la grilla.
    ''' </summary>
    Private Sub btn_AgrTerreno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_AgrTerreno.Click
        Dim clase, uso As String
        ' A lot needs a class, a use and a non-zero numeric surface. OrElse skips CDbl when the
        ' surface is not numeric.
        If cmb_CSuelo.SelectedIndex < 0 Or cmb_RUsoSuelo.SelectedIndex < 0 Or Not IsNumeric(txt_RSuperficie.Text) OrElse CDbl(txt_RSuperficie.Text) = 0 Then
            MsgBox("Datos Incompletos")
            Exit Sub
        End If
        ' The codes are read from column 0 of each table at the combo's index.
        clase = RdtCaliSuelo.Rows(cmb_CSuelo.SelectedIndex)(0)
        uso = RdtUSuelo.Rows(cmb_RUsoSuelo.SelectedIndex)(0)
        ' gridIni is a form field, so the clearing happens only on the first addition while this
        ' form is open.
        If gridIni = 0 Then
            RdtTerreno.Rows.Clear()
            gridIni = 1
        End If
        ' Single quotes are doubled so the filter expression stays valid. A duplicate is the same
        ' class and use; the zone is not compared, so the same pair in another zone is rejected
        ' too.
        If RdtTerreno.Select("CS_cod = '" & Replace(clase, "'", "''") & "' and US_cod = '" & Replace(uso, "'", "''") & "'").Length > 0 Then
            MsgBox("No se pueden ingresar datos repetidos")
            Exit Sub
        End If
        ' Rows.Add is positional: zone text, class code, class text, surface, use code, use text.
        ' GrabarRural reads CS_cod, US_cod and Superficie from these rows.
        RdtTerreno.Rows.Add(cmb_ZonaHomo.Text, clase, cmb_CSuelo.Text, CDbl(txt_RSuperficie.Text), uso, cmb_RUsoSuelo.Text)
        dtg_RTerreno.DataSource = RdtTerreno
        ' The total is recomputed from the whole table. Only the surface is cleared, so several
        ' lots of the same zone can be added quickly.
        txt_RTotalSup.Text = Clas_ModificacionRural.Superficie(RdtTerreno)
        txt_RSuperficie.Text = ""
    End Sub

    Private Sub dtg_RTerreno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_RTerreno.Click
        ' A click deletes only after a row is marked and the deletion is confirmed. The total is
        ' then recomputed.
        If BorrarFila(dtg_RTerreno, RdtTerreno) Then txt_RTotalSup.Text = Clas_ModificacionRural.Superficie(RdtTerreno)
    End Sub

    Private Sub dtg_RTerreno_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_RTerreno.CurrentCellChanged
        ' Moving onto the grid's new-row line tabs out, so rows can only be added through the add
        ' button.
        If dtg_RTerreno.CurrentRowIndex >= RdtTerreno.Rows.Count Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Si hay filas marcadas en la grilla y el usuario lo confirma, borra la fila actual.
    ''' </summary>
    Private Function BorrarFila(ByVal dtg As DataGrid, ByVal dt As DataTable) As Boolean
        ' Any marked row enables deletion, but the row removed is the current row.
        Dim marcada As Boolean = False
        For i As Integer = 0 To dt.Rows.Count - 1
            If dtg.IsSelected(i) Then marcada = True
        Next
        If Not marcada OrElse dtg.CurrentRowIndex >= dt.Rows.Count Then Return False
        If MsgBox("¿Está seguro que desea eliminar la fila?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return False
        ' The marks are cleared before the removal, so they do not stay on the rows that shift up.
        For i As Integer = 0 To dt.Rows.Count - 1
            dtg.UnSelect(i)
        Next
        dt.Rows.RemoveAt(dtg.CurrentRowIndex)
        Return True
    End Function

    Private Sub lst_RTopografía_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RTopografía.SelectedIndexChanged
        ' Each description list is paired with its table, Rdt1 to Rdt8. GrabarRural uses the same
        ' pairs, so a change here needs the same change there.
        LISTAS.SelectIndexChanged(txt_RTopografia, lst_RTopografía, Rdt1)
    End Sub

    Private Sub lst_RTipoRiesgos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RTipoRiesgos.SelectedIndexChanged
        LISTAS.SelectIndexChanged(txt_RTipoRiesgos, lst_RTipoRiesgos, Rdt2)
    End Sub

    Private Sub lst_RFormaPredio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RFormaPredio.SelectedIndexChanged
        LISTAS.SelectIndexChanged(txt_RFormaPredio, lst_RFormaPredio, Rdt3)
    End Sub

    Private Sub lst_RErosion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RErosion.SelectedIndexChanged
        LISTAS.SelectIndexChanged(txt_RErosion, lst_RErosion, Rdt4)
    End Sub

    Private Sub lst_RDrenaje_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RDrenaje.SelectedIndexChanged
        LISTAS.SelectIndexChanged(txt_RDrenaje, lst_RDrenaje, Rdt5)
    End Sub

    Private Sub lst_RPoblaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RPoblaciones.SelectedIndexChanged
        LISTAS.SelectIndexChanged(txt_RPoblaciones, lst_RPoblaciones, Rdt6)
    End Sub

    Private Sub lst_RVias_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RVias.SelectedIndexChanged
        LISTAS.SelectIndexChanged(txt_RVias, lst_RVias, Rdt7)
    End Sub

    Private Sub lst_RRiego_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_RRiego.SelectedIndexChanged
        LISTAS.SelectIndexChanged(txt_RRiego, lst_RRiego, Rdt8)
    End Sub

    ''' <summary>
    ''' Cada descripción del terreno y de la infraestructura es obligatoria.
    ''' </summary>
    Private Sub txt_RTopografia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RTopografia.TextChanged
        ' Each description box is marked as soon as it becomes empty.
        ValidarTxtVacio(txt_RTopografia, ErrorVacio)
    End Sub

    Private Sub txt_RTipoRiesgos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RTipoRiesgos.TextChanged
        ValidarTxtVacio(txt_RTipoRiesgos, ErrorVacio)
    End Sub

    Private Sub txt_RFormaPredio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RFormaPredio.TextChanged
        ValidarTxtVacio(txt_RFormaPredio, ErrorVacio)
    End Sub

    Private Sub txt_RErosion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RErosion.TextChanged
        ValidarTxtVacio(txt_RErosion, ErrorVacio)
    End Sub

    Private Sub txt_RDrenaje_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RDrenaje.TextChanged
        ValidarTxtVacio(txt_RDrenaje, ErrorVacio)
    End Sub

    Private Sub txt_RPoblaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RPoblaciones.TextChanged
        ValidarTxtVacio(txt_RPoblaciones, ErrorVacio)
    End Sub

    Private Sub txt_RVias_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RVias.TextChanged
        ValidarTxtVacio(txt_RVias, ErrorVacio)
    End Sub

    Private Sub txt_RRiego_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RRiego.TextChanged
        ValidarTxtVacio(txt_RRiego, ErrorVacio)
    End Sub

    Private Sub ckl_ServBasicos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_ServBasicos.SelectedIndexChanged
        ' At least one basic service must be checked.
        ValidarChLstVacio(ckl_ServBasicos, ErrorVacio)
    End Sub
#End Region

#Region "Inversiones: cultivos y obras internas"
    ''' <summary>
    ''' El código del cultivo (p. ej. 03FR44) lleva el de su grupo (03) y el de su clasificación
    ''' (03FR).
    ''' </summary>
    Private Sub cmb_MCDenominacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_MCDenominacion.SelectedIndexChanged
        ' The code must have at least four characters for the two Substring calls below.
        Dim codigo As String
        If cmb_MCDenominacion.SelectedIndex < 0 Then Exit Sub
        codigo = RdtDenomin.Rows(cmb_MCDenominacion.SelectedIndex)("TipCu_Codigo")
        txt_MCGrupo.Text = DescripcionCultivo(RdtGrupo, codigo.Substring(0, 2))
        txt_MCClasificacion.Text = DescripcionCultivo(RdtClasif, codigo.Substring(0, 4))
    End Sub

    Private Function DescripcionCultivo(ByVal dt As DataTable, ByVal codigo As String) As String
        ' A missing group or classification leaves the text empty instead of failing.
        Dim filas() As DataRow = dt.Select("TipCu_Codigo = '" & Replace(codigo, "'", "''") & "'")
        If filas.Length = 0 Then Return ""
        Return filas(0)("TipCu_Descripcion")
    End Function

    ''' <summary>
    ''' Click and focus select the text so a new search can be typed.
    ''' </summary>
    Private Sub txt_MCDenominacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_MCDenominacion.Click, txt_MCDenominacion.GotFocus
        txt_MCDenominacion.SelectAll()
    End Sub

    ''' <summary>
    ''' Lo escrito busca el primer cultivo que empieza así.
    ''' </summary>
    Private Sub txt_MCDenominacion_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_MCDenominacion.KeyUp
        ' FindString matches the start of the item text, ignoring case. When nothing matches, the
        ' current selection is kept.
        Dim i As Integer = cmb_MCDenominacion.FindString(txt_MCDenominacion.Text)
        If i >= 0 Then cmb_MCDenominacion.SelectedIndex = i
    End Sub

    Private Sub txt_MCDenominacion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_MCDenominacion.LostFocus
        ' On leaving, the typed prefix is replaced by the full name of the crop found.
        txt_MCDenominacion.Text = cmb_MCDenominacion.Text
    End Sub

    Private Sub txt_MCSuperficie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_MCSuperficie.KeyPress
        ' The surface takes decimals. Plants per hectare and age take whole numbers only.
        ValidarDecimales(e, txt_MCSuperficie.Text)
    End Sub

    Private Sub txt_MCSuperficie_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_MCSuperficie.LostFocus
        LlenarDecimales(txt_MCSuperficie)
    End Sub

    Private Sub txt_MCPlantasHa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_MCPlantasHa.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_MCEdad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_MCEdad.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub lst_MCConservacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_MCConservacion.SelectedIndexChanged
        ' The conservation is stored as the item's text.
        txt_MCConservacion.Text = CStr(lst_MCConservacion.SelectedItem)
    End Sub

    ''' <summary>
    ''' Agrega un cultivo con su superficie, plantas por hectárea, edad y conservación; un cultivo
    ''' con la misma conservación ya ingresado se rechaza. El primero vacía la grilla.
    ''' </summary>
    Private Sub btn_MCAgregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_MCAgregar.Click
        Dim codigo As String
        ' Plants and age are optional and become 0 through DatoACero. The crop, the conservation
        ' and a non-zero surface are required.
        If cmb_MCDenominacion.SelectedIndex < 0 Or txt_MCConservacion.Text = "" Or Not IsNumeric(txt_MCSuperficie.Text) OrElse CDbl(txt_MCSuperficie.Text) = 0 Then
            MsgBox("Datos Incompletos")
            Exit Sub
        End If
        codigo = RdtDenomin.Rows(cmb_MCDenominacion.SelectedIndex)("TipCu_Codigo")
        ' gridInMC plays the same one-time clearing role as gridIni for lots.
        If gridInMC = 0 Then
            RdtCultivos.Rows.Clear()
            gridInMC = 1
        End If
        ' The same crop with a different conservation is allowed as a separate row.
        If RdtCultivos.Select("Codigo = '" & Replace(codigo, "'", "''") & "' and Conservacion_desc = '" & Replace(txt_MCConservacion.Text, "'", "''") & "'").Length > 0 Then
            MsgBox("No se pueden ingresar datos repetidos")
            Exit Sub
        End If
        ' The columns are positional: code, name, surface, plants, age, conservation. GrabarRural
        ' reads them as Codigo, Superficie, NumPlantas, Edad and Conservacion_desc.
        RdtCultivos.Rows.Add(codigo, cmb_MCDenominacion.Text, CDbl(txt_MCSuperficie.Text), CDbl(DatoACero(txt_MCPlantasHa.Text)), _
                             CDbl(DatoACero(txt_MCEdad.Text)), txt_MCConservacion.Text)
        dtg_Cultivos.DataSource = RdtCultivos
        ' After the total is recomputed, the numeric boxes are cleared, and the crop and
        ' conservation stay chosen.
        txt_MCTotalSup.Text = Clas_ModificacionRural.Superficie(RdtCultivos)
        txt_MCSuperficie.Text = ""
        txt_MCPlantasHa.Text = ""
        txt_MCEdad.Text = ""
    End Sub

    Private Sub dtg_Cultivos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Cultivos.Click
        ' Deleting a crop also recomputes the total surface.
        If BorrarFila(dtg_Cultivos, RdtCultivos) Then txt_MCTotalSup.Text = Clas_ModificacionRural.Superficie(RdtCultivos)
    End Sub

    Private Sub dtg_Cultivos_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Cultivos.CurrentCellChanged
        ' As in the lots grid, the new-row line tabs out of the grid.
        If dtg_Cultivos.CurrentRowIndex >= RdtCultivos.Rows.Count Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Un concepto carga sus materiales y su unidad.
    ''' </summary>
    Private Sub cmb_OIConcepto_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_OIConcepto.SelectedIndexChanged
        ' The concept's code, its unit and its materials are loaded together. RdtMaterial keeps
        ' the materials in combo order for the index lookup.
        If cmb_OIConcepto.SelectedIndex < 0 Then Exit Sub
        With RdtConcepto.Rows(cmb_OIConcepto.SelectedIndex)
            txt_OIConcepto.Text = .Item("TipObI_Codigo")
            lbl_OIUnidad.Text = DatoNulo(.Item("TipObI_Unidad"))
            RdtMaterial = INVERSIONES.TipoObraInt(.Item("TipObI_Codigo"), cmb_OIMateriales, "M")
        End With
        ' The material code is cleared, so a material must be chosen again for the new concept.
        txt_OIMateriales.Text = ""
    End Sub

    Private Sub cmb_OIMateriales_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_OIMateriales.SelectedIndexChanged
        ' The material code is taken from RdtMaterial at the combo's index.
        If cmb_OIMateriales.SelectedIndex >= 0 Then txt_OIMateriales.Text = RdtMaterial.Rows(cmb_OIMateriales.SelectedIndex)("TipObI_Codigo")
    End Sub

    Private Sub lst_OIConservacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_OIConservacion.SelectedIndexChanged
        ' The conservation text must contain two spaces between its code and its description,
        ' because btn_OIAgregar splits it there.
        txt_OIConservacion.Text = CStr(lst_OIConservacion.SelectedItem)
    End Sub

    Private Sub txt_OICantidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_OICantidad.LostFocus
        ' On leaving, LlenarDecimales fills in the decimals of the quantity.
        LlenarDecimales(txt_OICantidad)
    End Sub

    ''' <summary>
    ''' Agrega una obra interna (material, cantidad y conservación "código  descripción"); un
    ''' material ya ingresado se rechaza. La primera vacía la grilla.
    ''' </summary>
    Private Sub btn_OIAgregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_OIAgregar.Click
        Dim conservacion As String = txt_OIConservacion.Text
        ' An internal work needs a material, a conservation and a non-zero numeric quantity.
        If txt_OIMateriales.Text = "" Or conservacion = "" Or Not IsNumeric(txt_OICantidad.Text) OrElse CDbl(txt_OICantidad.Text) = 0 Then
            MsgBox("Datos Incompletos")
            Exit Sub
        End If
        ' gridInOI does the same one-time clearing for internal works.
        If gridInOI = 0 Then
            RdtObrasInt.Rows.Clear()
            gridInOI = 1
        End If
        ' Only the material code is compared, so the same material with a different conservation
        ' is still rejected.
        If RdtObrasInt.Select("Codigo = '" & Replace(txt_OIMateriales.Text, "'", "''") & "'").Length > 0 Then
            MsgBox("No se pueden ingresar datos repetidos")
            Exit Sub
        End If
        ' The conservation splits at the first double space. For example, "X1  ABC" gives the code
        ' "X1" and the description "ABC", read from index 4. Text without a double space makes
        ' Substring throw here.
        RdtObrasInt.Rows.Add(txt_OIMateriales.Text, cmb_OIConcepto.Text, cmb_OIMateriales.Text, CDbl(txt_OICantidad.Text), lbl_OIUnidad.Text, _
                             conservacion.Substring(0, conservacion.IndexOf("  ")), conservacion.Substring(conservacion.IndexOf("  ") + 2))
        dtg_ObrasInternas.DataSource = RdtObrasInt
        txt_OICantidad.Text = ""
    End Sub

    Private Sub dtg_ObrasInternas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_ObrasInternas.Click
        ' Internal works have no total, so only the row is removed.
        BorrarFila(dtg_ObrasInternas, RdtObrasInt)
    End Sub

    Private Sub dtg_ObrasInternas_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_ObrasInternas.CurrentCellChanged
        If dtg_ObrasInternas.CurrentRowIndex >= RdtObrasInt.Rows.Count Then SendKeys.Send("{TAB}")
    End Sub
#End Region

#Region "Grabar, eliminar, nuevo e imprimir"
    ''' <summary>
    ''' Páginas que se revisan antes de grabar, como al cambiar de página; una propiedad
    ''' horizontal de tipo "1" sólo revisa el propietario y las alícuotas.
    ''' </summary>
    Public Function ValidarFicha() As Boolean
        ' On insert the key must be complete and not stored yet. A duplicate was already reported
        ' and cleared by Valida_Clave, so the message here covers only a short key.
        If Local_AcciónPredialFicha = "Ing" AndAlso Not Valida_Clave(True) Then
            If CodigoPredial.Length < 18 Then MsgBox(" Datos Incompletos en la Clave Catastral, Ingrese la información completa", MsgBoxStyle.Information)
            Return False
        End If
        ' Sin bloques la planta baja es 0 (validarDatosII la pone así) antes de marcar lo vacío.
        If Val(txt_NBloques.Text) = 0 Then txt_OcupacionPB.Text = 0
        ' validarTodos runs first so every page shows its error marks. The calls below then decide
        ' the result.
        validarTodos(Me, EventArgs.Empty)
        ' For horizontal property of type "1", And runs both checks. Otherwise AndAlso stops at
        ' the first failing page, so a failing Datos II skips the terrain, investment and
        ' edification checks.
        If PropHorizontal And TipoPH = "1" Then
            Return ValidarOtrasInver() And valida_DatosI_Pestaña()
        End If
        Return valida_DatosI_Pestaña() AndAlso validarDatosII() AndAlso validarRural1() AndAlso validarInvPermanentes() _
            AndAlso valida_Edificacion_Pestaña() AndAlso ValidarOtrasInver()
    End Function

    ''' <summary>
    ''' Código (columna 0 de su tabla) del elemento elegido en la lista, o Nothing.
    ''' </summary>
    Private Function CodigoElegido(ByVal lst As ListBox, ByVal dt As DataTable) As Object
        ' Nothing means no selection. GrabarRural skips such codes.
        If lst.SelectedIndex < 0 Then Return Nothing
        Return dt.Rows(lst.SelectedIndex).Item(0)
    End Function

    Private Sub EjecutarRural(ByVal sentencia As String, ByVal ParamArray valores() As Object)
        ' Parametros loads the values onto con in the order given, and the statement runs inside
        ' the transaction that grabar opened. Every delete and insert below goes through this
        ' method.
        Clas_IngresoU_R.Parametros(con, valores)
        con.EjecutaNonQueryTrans(sentencia)
    End Sub

    ''' <summary>
    ''' Borra lo que el predio (por su clave anterior, si cambió) tiene en las tablas de la ficha
    ''' rural (Bdd_Rural) y graba lo que
    ''' muestra la ficha: localización, traslados y motivo sin escritura, descripción del terreno,
    ''' infraestructura, lotes, cultivos, obras internas, otras inversiones, bloques (con su
    ''' edificación, como la ficha urbana, y su tipo de construcción) y alícuotas.
    ''' </summary>
    Private Sub GrabarRural(ByVal claveAnterior As String, ByVal clave As String)
        Dim sp As New Bdd_Rural
        ' The stored blocks are read before the deletes below, so GrabarBloques later receives the
        ' rows as they were before this save.
        Dim grabados As DataTable = SAVE_RURAL.BloquesGrabados(con, If(claveAnterior = "", clave, claveAnterior))
        For Each borrar As String In New String() {sp.sp_BorrarLocalizacion, sp.sp_BorrarTrasDominio, sp.sp_BorrarDescTerreno, _
            sp.sp_BorrarInfraServ, sp.sp_BorrarTerrenos, sp.sp_BorrarCultivos, sp.sp_BorrarObrasInter, sp.sp_BorrarOtrasInver, _
            sp.sp_BorrarBloque, New Bdd_IngresoUrbano().sp_DeleteEdificacionU, sp.sp_BorrarAlicuotas}
            ' Rows are deleted under the old key when one exists. For example, a key changed from
            ' A to B deletes A's rows and inserts everything under B. On insert the new key is
            ' used.
            EjecutarRural(borrar, If(claveAnterior = "", clave, claveAnterior))
        Next
        ' Empty coordinates are written as 0.
        EjecutarRural(sp.sp_Grabar_LocPredio, clave, txt_CTopografica.Text, txt_FotoAerea.Text, txt_Otros.Text, _
                      CDbl(DatoACero(txt_CoordEste.Text)), CDbl(DatoACero(txt_CoordNorte.Text)), txt_LNorte.Text, txt_LSur.Text, txt_LEste.Text, txt_LOeste.Text)
        ' The transfer code is written when selected. The no-deed reason is written only while NO
        ' is chosen, through the same procedure.
        For Each codigo As Object In New Object() {CodigoElegido(lst_TrasDominio, dtTrasDomino), If(rbt_EscrNo.Checked, CodigoElegido(lst_EscrNO, dtEscritura), Nothing)}
            If Not codigo Is Nothing Then EjecutarRural(sp.sp_Grabar_TrasDominio, clave, codigo)
        Next
        ' The five terrain description lists are saved first, then the three infrastructure lists,
        ' one row per list with a selection.
        For Each par As Object() In New Object()() {New Object() {lst_RTopografía, Rdt1}, New Object() {lst_RTipoRiesgos, Rdt2}, _
            New Object() {lst_RFormaPredio, Rdt3}, New Object() {lst_RErosion, Rdt4}, New Object() {lst_RDrenaje, Rdt5}}
            If CType(par(0), ListBox).SelectedIndex >= 0 Then EjecutarRural(sp.sp_Grabar_DescTerreno, clave, CodigoElegido(par(0), par(1)))
        Next
        For Each par As Object() In New Object()() {New Object() {lst_RPoblaciones, Rdt6}, New Object() {lst_RVias, Rdt7}, New Object() {lst_RRiego, Rdt8}}
            If CType(par(0), ListBox).SelectedIndex >= 0 Then EjecutarRural(sp.sp_Grabar_InfraServ, clave, CodigoElegido(par(0), par(1)))
        Next
        ' One infrastructure row is written per checked basic service, with its code read from
        ' Rdt9 at the checked index.
        For Each i As Integer In ckl_ServBasicos.CheckedIndices
            EjecutarRural(sp.sp_Grabar_InfraServ, clave, Rdt9.Rows(i).Item(0))
        Next
        ' The lots, crops and internal works are written row by row from the grid tables. An empty
        ' table writes nothing.
        For Each fila As DataRow In RdtTerreno.Rows
            EjecutarRural(sp.sp_Grabar_Terrenos, clave, fila("CS_cod"), fila("US_cod"), CDbl(DatoACero(fila("Superficie"))))
        Next
        For Each fila As DataRow In RdtCultivos.Rows
            EjecutarRural(sp.sp_Grabar_Cultivos, clave, fila("Codigo"), fila("Conservacion_desc"), CDbl(DatoACero(fila("Superficie"))), _
                          CDbl(DatoACero(fila("NumPlantas"))), CDbl(DatoACero(fila("Edad"))))
        Next
        For Each fila As DataRow In RdtObrasInt.Rows
            EjecutarRural(sp.sp_Grabar_ObrasInter, clave, fila("Conservacion_cod"), fila("Codigo"), CDbl(DatoACero(fila("Cantidad"))))
        Next
        For Each fila As DataRow In RdtOtrasInver.Rows
            ' Only the other-investment rows that have a code in column 3 are saved, with the
            ' value from column 2.
            If DatoNulo(fila(3)) <> "" Then EjecutarRural(sp.sp_Grabar_OtrasInver, clave, fila(3), CDbl(DatoACero(fila(2))))
        Next
        ' Blocks are written only with a positive count. Each block's construction type is then
        ' set from ArrTipoconstr by block number, or "" when that slot is Nothing.
        If CDbl(DatoACero(txt_NBloques.Text)) > 0 Then
            SAVE_RURAL.GrabarBloques(con, dtBloques, Nothing, DtEdificacion, grabados)
            For Each fila As DataRow In dtBloques.Rows
                EjecutarRural(New Bdd_IngresoUrbano().sp_ActualizarEdificacionU("BloPr_RTipoConstr"), If(ArrTipoconstr(CInt(fila(0))), ""), clave, CInt(fila(0)))
            Next
        End If
        ' Shares are written only for horizontal property. The last value repeats the private
        ' terrain share when the third share option is chosen, and is 0 otherwise.
        If PropHorizontal Then
            EjecutarRural(sp.sp_Grabar_Alicuotas, clave, CDbl(DatoACero(txt_ALTerrCompar.Text)), CDbl(DatoACero(txt_ALTerrPrivado.Text)), _
                          CDbl(DatoACero(txt_ALEdifCompar.Text)), CDbl(DatoACero(txt_ALEdifPrivado.Text)), _
                          If(cmb_Alicuotas.SelectedIndex = 2, CDbl(DatoACero(txt_ALTerrPrivado.Text)), 0.0))
        End If
    End Sub

    ''' <summary>
    ''' Pasa los datos de la ficha a SAVE_RURAL, como la ficha urbana a su Objgrab. En la rural la
    ''' calle es el nombre del predio y el frente principal guarda la ocupación en planta baja.
    ''' </summary>
    Private Sub PasarDatos(ByVal clave As String)
        With SAVE_RURAL
            ' The key is the one rebuilt by grabar, not CodigoPredial.
            .CodigoPredial = clave
            .Div_Politica1 = Div_Politica1.txt_parrq.Text
            .txt_CodAnterior = txt_CodAnterior.Text
            .Sitio = txt_sitio.Text : .SitioCodigo = txt_Auxsitio.Text
            .Calle = txt_Nombre_Calle.Text : .txt_auxCalle = txt_auxCalle.Text
            ' A rural property has no street number.
            .txt_numeroU = ""
            .txt_Nombre = txt_Nombre_Calle.Text
            .Apellidos = txt_ProApellidos.Text : .Nombres = txt_proNombres.Text
            ' A legal entity stores the RUC and an empty citizen id, with Temp_RUC as the previous
            ' RUC. A person stores the citizen id, with Temp_Cedula as the previous one.
            If rbt_org1.Checked Then
                .RucInstitucion = txt_ProRuc.Text : .CedCiudadano = "" : .RucAnterior = Temp_RUC
                .TipoOrganizacion = txt_auxPro.Text : .TipoOrgPadre = CStr(cmb_tipoOrg.SelectedValue)
            Else
                .RucInstitucion = "" : .CedCiudadano = txt_ProRuc.Text : .CedulaAnterior = Temp_Cedula
            End If
            .txt_ProTelf = txt_ProTelf.Text : .txt_ProMail = txt_ProMail.Text
            .txt_ProCiudad = txt_ProCiudad.Text : .txt_ProDireccion = txt_ProDireccion.Text
            .txt_ProANombres = txt_ProANombres.Text
            ' The representative's id is kept only for a legal entity.
            .txt_RlRuc = IIf(rbt_org1.Checked, txt_RlRuc.Text, "") : .CedulaRlAnterior = Temp_Cedularl
            .RlApellidos = txt_RlApellidos.Text : .RlNombres = txt_Rlnombres.Text : .RlDireccion = txt_RlDireccion.Text
            .txt_AreaTotal = txt_AreaTotal.Text : .txt_AreaConst = txt_AreaConst.Text
            .txt_FrentePrincipal = txt_OcupacionPB.Text : .txt_FondoRelativo = txt_FondoRelativo.Text : .FrenteFondo = txt_FactorFf.Text
            .Dominio = txt_Dominio.Text
            ' SI sets "SI". NO with an empty reason sets "". NO with a reason keeps the code that
            ' lst_EscrNO's handler stored.
            If rbt_EscrSi.Checked Then .Escritura = "SI"
            If rbt_EscrNo.Checked And txt_EscrituraNo.Text = "" Then .Escritura = ""
            .txt_Notaria = txt_Notaria.Text : .msk_FechaNotaria = msk_FechaNotaria.CtlText : .txt_Lugar = txt_Lugar.Text
            .txt_RPropiedad = txt_RPropiedad.Text : .msk_FechaProp = msk_FechaProp.CtlText
            .txt_Observaciones = txt_Observaciones.Text
            ' The dimension source is "C" for the map, "E" for the deed, "P" for the owner, or ""
            ' when none is chosen.
            .chk_Dimensiones = IIf(rbt_SupCart.Checked, "C", IIf(rbt_supEscritura.Checked, "E", IIf(rbt_SupPropietario.Checked, "P", "")))
            .chk_OtraFuente = IIf(chk_OtraFuente.Checked, "SI", "NO")
            .chk_Desconoce = IIf(chk_Desconoce.Checked, "SI", "NO")
            ' Defined boundaries give "SI", "NO", or "" when neither box is checked.
            .LinderosDef = IIf(chk_LindSi.Checked, "SI", IIf(chk_LindNo.Checked, "NO", ""))
            .txt_NuevoBloque = txt_NuevoBloque.Text
            ' The extension block number is stored only while its box is checked, and "0"
            ' otherwise.
            .nup_Ampliacion = IIf(chk_Ampliacion.Checked, CStr(nup_Ampliacion.Value), "0")
            .Tipopredio = tipoPredio
            ' A missing horizontal-property type is stored as "0".
            .PHorizontal = If(TipoPH, "0")
            .Estado = "A"
        End With
    End Sub

    ''' <summary>
    ''' Botón grabar: revisa la ficha y, en una transacción, graba el predio (ubicación,
    ''' propietario y la fila de PREDIO, con SAVE_RURAL) y sus tablas rurales. Al modificar deja
    ''' en la pista de auditoría cada dato cambiado; al ingresar abre una ficha nueva.
    ''' </summary>
    Public Sub grabar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Nothing is written unless the whole form validates.
        If Not ValidarFicha() Then Exit Sub
        ' The key is built the same way as in Valida_Clave.
        Dim clave As String = Div_Politica1.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text
        ' An empty claveAnterior marks an insert. It decides which key the deletes use and which
        ' audit branch runs.
        Dim claveAnterior As String = IIf(Local_AcciónPredialFicha = "Ing", "", ClaveCatastralModi)
        ' SAVE_RURAL is filled before connecting, so the connection stays open only for the
        ' writes.
        PasarDatos(clave)
        ' The database type and server are set on every save.
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        If Not con.FncConexion() Then
            MsgBox("La ficha no se grabó: no hay conexión con la base de datos", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' One transaction covers both the main data and the rural tables. A failure in either
        ' rolls both back and shows the exception's message, and Finally closes the connection in
        ' every case.
        Dim trans = con.IniciaTrans()
        Try
            ' The main record is saved before its rural tables.
            SAVE_RURAL.GrabarDatosPrincipales(con, claveAnterior)
            GrabarRural(claveAnterior, clave)
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            MsgBox("La ficha no se grabó: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        Finally
            con.FncCierreConexion()
        End Try
        ' Audit entries are written only after a successful commit. An insert logs one entry. A
        ' modification logs a key change when the key differs, then the field-by-field comparison.
        If claveAnterior = "" Then
            AUDITORIA.PistaAuditoria("INGRESO FICHA RURAL", clave, "")
        Else
            If clave <> claveAnterior Then AUDITORIA.PistaAuditoria("MODIFICACION CLAVE CATASTRAL", claveAnterior, clave)
            Dim copia As New Clas_RepGeneralurbano
            Dim cambios As New Clas_ModificacionesValores
            ' ArrCambios is filled by datatablemodis and compared with ArrOriginal. Each table is
            ' compared with its original copy.
            ArrCambios = New ArrayList
            datatablemodis(ArrCambios)
            cambios.ComparacionModificaciones(ArrOriginal, ArrCambios, "MODIFICACION FICHA RURAL", clave, _
                dtEdifOrig, copia.CopiarDataTable("EdifCambios", DtEdificacion), dtOInvOrig, copia.CopiarDataTable("otrasInver", RdtOtrasInver), _
                dtbloqOrig, copia.CopiarDataTable("bloques", dtBloques))
            cambios.PistasComparacionModificacionesRural("MODIFICACION FICHA RURAL", clave, dtTerrOrig, RdtTerreno, _
                dtCultivOrig, RdtCultivos, dtObIntOrig, RdtObrasInt)
            ' The saved values become the new originals, so the next save from this form is
            ' compared with this one instead of with the loaded record.
            ClaveCatastralModi = clave
            lbl_claveCatastralVisible.Text = clave
            ArrOriginal = ArrCambios
            dtEdifOrig = copia.CopiarDataTable("EdifOriginal", DtEdificacion)
            dtOInvOrig = copia.CopiarDataTable("OinvOriginal", RdtOtrasInver)
            dtbloqOrig = copia.CopiarDataTable("bloques", dtBloques)
            dtTerrOrig = copia.CopiarDataTable("TerrRuralOriginal", RdtTerreno)
            dtCultivOrig = copia.CopiarDataTable("CultivosOriginal", RdtCultivos)
            dtObIntOrig = copia.CopiarDataTable("ObrasInterOriginal", RdtObrasInt)
        End If
        MsgBox("Ficha catastral grabada: " & clave, MsgBoxStyle.Information)
        ' After an insert the action is set to "Modi" before nuevo closes this form and opens a
        ' blank one.
        If claveAnterior = "" Then
            Local_AcciónPredialFicha = "Modi"
            nuevo(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Botón eliminar: con confirmación borra el predio y todo lo de su ficha rural.
    ''' </summary>
    Public Sub eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The delete runs only after the user confirms.
        Dim sp As New Bdd_Rural
        If MsgBox("¿Está seguro que desea eliminar el predio " & ClaveCatastralModi & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        If Not con.FncConexion() Then
            MsgBox("El predio no se eliminó: no hay conexión con la base de datos", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Dim trans = con.IniciaTrans()
        Try
            ' These are the same deletes as in GrabarRural, plus the property row last, all in one
            ' transaction keyed by ClaveCatastralModi.
            For Each borrar As String In New String() {sp.sp_BorrarLocalizacion, sp.sp_BorrarTrasDominio, sp.sp_BorrarDescTerreno, _
                sp.sp_BorrarInfraServ, sp.sp_BorrarTerrenos, sp.sp_BorrarCultivos, sp.sp_BorrarObrasInter, sp.sp_BorrarOtrasInver, _
                sp.sp_BorrarBloque, New Bdd_IngresoUrbano().sp_DeleteEdificacionU, sp.sp_BorrarAlicuotas, sp.sp_BorrarPredio}
                EjecutarRural(borrar, ClaveCatastralModi)
            Next
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            MsgBox("El predio no se eliminó: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        Finally
            con.FncCierreConexion()
        End Try
        ' The audit entry and the message follow only a successful commit. salir then closes the
        ' form.
        AUDITORIA.PistaAuditoria("ELIMINACION FICHA RURAL", ClaveCatastralModi, "")
        MsgBox("Predio eliminado: " & ClaveCatastralModi, MsgBoxStyle.Information)
        salir(sender, e)
    End Sub

    ''' <summary>
    ''' Botón nuevo: abre una ficha rural vacía en la misma ventana principal y cierra ésta.
    ''' </summary>
    Public Sub nuevo(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The shared action is set to "Ing" before the form is constructed, so the new form's Load
        ' copies "Ing".
        Modulo.AcciónPredialFicha = "Ing"
        Dim ficha As New PestañaRural(Nothing)
        ' The new form shares this form's MDI parent and is shown before this one closes.
        ficha.MdiParent = Me.MdiParent
        ficha.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Botón salir: al modificar o consultar vuelve a la búsqueda de Cat_Consulta.
    ''' </summary>
    Public Sub salir(ByVal sender As Object, ByVal e As System.EventArgs)
        ' volver is read before Close, while the action value is still available.
        Dim volver As Boolean = Local_AcciónPredialFicha <> "Ing"
        Me.Close()
        ' The search screen is shown again only if it still exists and has not been disposed.
        If volver AndAlso Not PantallaModificar Is Nothing AndAlso Not PantallaModificar.IsDisposed Then PantallaModificar.Show()
    End Sub

    ''' <summary>
    ''' Botón imprimir (consulta): imprime la página visible de la ficha.
    ''' </summary>
    Public Sub imprimir(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Printing happens only when the dialog is accepted.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Only the selected tab page is printed. HasMorePages is not set, so one page comes out.
        Dim pagina As TabPage = TabControl1.SelectedTab
        Using imagen As New Bitmap(pagina.Width, pagina.Height)
            pagina.DrawToBitmap(imagen, New Rectangle(0, 0, pagina.Width, pagina.Height))
            ' The form title and the key are printed 20 units above the top margin.
            e.Graphics.DrawString(Me.Text & "   " & lbl_claveCatastralVisible.Text, Me.Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - 20)
            ' The image fills the margin width and keeps its aspect ratio. For example, an 800x600
            ' page with a 650-wide margin gives 650*600/800 = 487.5, which CInt rounds to 488.
            e.Graphics.DrawImage(imagen, e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, CInt(e.MarginBounds.Width * pagina.Height / pagina.Width))
        End Using
    End Sub
#End Region

End Class
