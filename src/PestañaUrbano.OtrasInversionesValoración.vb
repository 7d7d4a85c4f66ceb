' Event handlers and checks for the other-investments grid, the aliquot fields, tab navigation and
' valuation of an urban property form. Added rows go into the RdtOtrasInver table, and the grid is
' rebound to whatever table OTRASINVER returns. Moving forward between tabs runs the check for the
' page being left. Each check that fails sets indicePag to -1 and sends the user back to its page.
' The valuation button runs these same checks, snapshots the data and compares it with the
' originals, fills Objval in Valoracion, and only then opens the result dialog.
#Region "Imports"
Imports LybraVb
Imports ManipulaDatos
Imports System.ComponentModel
Imports System.Resources

#End Region

Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one row only when the combo is past index 0 (index 0 counts as no choice) and the
    ''' rubros and area boxes are not empty. The seven strings go in this order: parent code, combo
    ''' text, area, rubros, selected list item, then two blanks.
    ''' </summary>
    Private Sub btn_OInvAgregar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_OInvAgregar.Click
        Dim DatoGenerico As String
        Dim items As Array = Array.CreateInstance(GetType(String), 7)
        DatoGenerico = ""
        If cmb_OtrasInv.SelectedIndex > 0 And txt_OInvRubros.Text <> "" And txt_Area_Num.Text <> "" Then

            'Si es la primera vez que se grilla limpiar los datos
            If gridInOInv = 0 Then
                RdtOtrasInver.Rows.Clear()
                gridInOInv = 1
            End If
            'Agregar datos a los controles
            items.SetValue(txt_OInvCodPadre.Text, 0)
            items.SetValue(cmb_OtrasInv.Text, 1)
            items.SetValue(txt_Area_Num.Text, 2)
            items.SetValue(txt_OInvRubros.Text, 3)
            ' After a successful add the list holds only the placeholder text, so if nothing is
            ' selected this slot stores Nothing.
            items.SetValue(lst_OInvRubros.SelectedItem, 4)
            items.SetValue("", 5)
            items.SetValue("", 6)
            'Añadir los datos en el Raltable
            If OTRASINVER.ValidarOtrasInversiones(RdtOtrasInver, items) = False Then
                'Limpiar los controles y pasar los datos del Raltable a la grilla
                dtg_OtrasInver.DataSource = OTRASINVER.ManejoGrillaOtrasInver(RdtOtrasInver, "A", items, 0)
                dtg_OtrasInver.ReadOnly = False
                txt_OInvCodPadre.Text = ""
                txt_Area_Num.Text = ""
                ' Putting the combo back to index 0 makes the first check fail again until the
                ' user picks a new type.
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

        ' Focus goes back to the type combo whether the row was added, rejected as repeated, or
        ' rejected as incomplete.
        cmb_OtrasInv.Focus()
    End Sub

    ''' <summary>
    ''' Clicking the grid doubles as delete. If any row of RdtOtrasInver reports IsSelected and the
    ''' user confirms, mode "B" removes the row at CurrentRowIndex, which is not necessarily the row
    ''' that was selected.
    ''' </summary>
    Private Sub dtg_OtrasInver_Click(ByVal sender As Object, ByVal e As EventArgs) Handles dtg_OtrasInver.Click
        Dim seleccionado As Boolean = False
        Try
            For Count As Short = 0 To RdtOtrasInver.Rows.Count - 1
                If dtg_OtrasInver.IsSelected(Count) Then seleccionado = True
            Next

            If (seleccionado = True) Then ' Si existe datos seleccionados en el DTG
                If (MsgBox("¿Está seguro que desea eliminar la fila?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
                    ' The current row index is captured before the selections are cleared, and it
                    ' is passed on as the position for mode "B".
                    Dim index As String = dtg_OtrasInver.CurrentRowIndex
                    dtg_OtrasInver.UnSelect(dtg_OtrasInver.CurrentRowIndex)
                    ' Every row is unselected before rebinding so that no selection carries over
                    ' onto the rebuilt rows.
                    For Count As Short = 0 To RdtOtrasInver.Rows.Count - 1
                        dtg_OtrasInver.UnSelect(Count)
                    Next
                    dtg_OtrasInver.DataSource = OTRASINVER.ManejoGrillaOtrasInver(RdtOtrasInver, "B", Nothing, index)
                End If
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txt_Area_Num_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Area_Num.KeyPress
        ' Keystrokes go through ValidarDecimales together with the current text, the same routine
        ' used by the four aliquot boxes.
        ValidarDecimales(e, txt_Area_Num.Text)
    End Sub

    ' PUNTO 5
    Private Sub rbt_Porcentaje_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_ALPorcentaje.CheckedChanged
        ' The unit base follows the mode: 100 when percentage is chosen, 1 when decimal is chosen
        ' (next handler).
        If rbt_ALPorcentaje.Checked = True Then
            txt_ALUnidad.Text = "100"
        End If

    End Sub

    Private Sub rbt_Decimal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_ALDecimal.CheckedChanged
        If rbt_ALDecimal.Checked = True Then
            txt_ALUnidad.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Index 0 shows all four aliquot boxes, index 1 only the two private ones, and index 2 only
    ''' txt_ALTerrPrivado plus lbl_General. These visible sets match what ValidarOtrasInver requires
    ''' for each index.
    ''' </summary>
    Private Sub cmbAlicuotas_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_Alicuotas.SelectedIndexChanged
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

            ' Only in "Ing" mode are all four texts cleared, so a box hidden by the new choice
            ' does not keep an old value. In other modes, loaded values survive switching.
            If AcciónPredialFicha_local = "Ing" Then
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

            If AcciónPredialFicha_local = "Ing" Then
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
            txt_ALTerrPrivado.Visible = True
            lbl_General.Visible = True

            If AcciónPredialFicha_local = "Ing" Then
                txt_ALEdifCompar.Text = ""
                txt_ALEdifPrivado.Text = ""
                txt_ALTerrCompar.Text = ""
                txt_ALTerrPrivado.Text = ""
            End If
        End If
    End Sub

    Private Sub txt_ALTerrPrivado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ALTerrPrivado.KeyPress
        ValidarDecimales(e, txt_ALTerrPrivado.Text)
    End Sub

    Private Sub txt_ALTerrCompar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ALTerrCompar.KeyPress
        ValidarDecimales(e, txt_ALTerrCompar.Text)
    End Sub

    Private Sub txt_ALEdifPrivado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ALEdifPrivado.KeyPress
        ValidarDecimales(e, txt_ALEdifPrivado.Text)
    End Sub

    Private Sub txt_ALEdifCompar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ALEdifCompar.KeyPress
        ValidarDecimales(e, txt_ALEdifCompar.Text)
    End Sub

    Private Sub txt_ALTerrPrivado_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ALTerrPrivado.Validated
        ' While frm_Alicuotas is enabled, an empty box is marked through ErrorVacio. Otherwise any
        ' earlier marker is cleared so a disabled group shows no error. The next three handlers
        ' follow the same rule.
        If frm_Alicuotas.Enabled = True Then
            ValidarTxtVacio(txt_ALTerrPrivado, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALTerrPrivado, "")
        End If
    End Sub


    Private Sub txt_ALTerrCompar_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ALTerrCompar.Validated
        If frm_Alicuotas.Enabled = True Then
            ValidarTxtVacio(txt_ALTerrCompar, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALTerrCompar, "")
        End If
    End Sub

    Private Sub txt_ALEdifPrivado_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ALEdifPrivado.Validated
        If frm_Alicuotas.Enabled = True Then
            ValidarTxtVacio(txt_ALEdifPrivado, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALEdifPrivado, "")
        End If
    End Sub

    Private Sub txt_ALEdifCompar_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ALEdifCompar.Validated

        If frm_Alicuotas.Enabled = True Then
            ValidarTxtVacio(txt_ALEdifCompar, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALEdifCompar, "")
        End If
    End Sub


    Private Sub txt_ALUnidad_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_ALUnidad.TextChanged
        ' This also runs on the text changes made by the two radio handlers, so choosing a mode
        ' clears the empty marker at once.
        If (PropHorizontal = True) Then
            ValidarTxtVacio(txt_ALUnidad, ErrorVacio)
        Else
            ErrorVacio.SetError(txt_ALUnidad, "")
        End If
    End Sub

    Private Sub txt_Area_Num_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_Area_Num.LostFocus
        ' LlenarDecimales works on the area box each time it loses focus, after typing has been
        ' limited by the KeyPress handler.
        LlenarDecimales(txt_Area_Num)
    End Sub


    Private Sub TabControl1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseMove
        ' Updated while the mouse moves over the tabs, so when a click changes the page this still
        ' holds the index of the page being left.
        indicePag = Me.TabControl1.SelectedIndex
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Dim Cont1 As Short
        Dim cmb As ComboBox
        Cont1 = Me.TabControl1.SelectedIndex
        'Comprobar Navegacion 
        If Cont1 >= indicePag Then
            validarTodos(sender, e)

            Select Case indicePag
                Case 0
                    cmb = cmb_tipoOrg
                    ' These organisation types force the public option on.
                    If cmb.Text = "Municipio" Or cmb.Text = "Curia" Or cmb.Text = "Consejo Provincial" Or cmb.Text = "Ministerios" Then
                        rbt_Publico.Checked = True
                    End If

                    If AcciónPredialFicha_local = "Ing" Then
                        If rbt_org2.Checked Then rbt_Privado.Checked = True
                        txt_AreaTotal.Focus()
                    End If
                    valida_DatosI_Pestaña()
                Case 1
                    If AcciónPredialFicha_local = "Ing" Then
                        ' With zero blocks, the first occupation entry is selected, but only in
                        ' "Ing" mode.
                        If CDbl(txt_NBloques.Text) = 0 Then
                            lst_Ocupacion.SelectedIndex = 0
                        End If
                    End If
                    ' The empty Then skips the check. With PropHorizontal True, validarDatosII
                    ' runs only when TipoPH is "3". For example, TipoPH "2" skips it and "3"
                    ' checks it.
                    If Me.PropHorizontal = True And (TipoPH = "1" Or TipoPH <> "3") Then 'Si es propiedad Horizontal Individual siempre que el terreno sea privado
                    Else
                        validarDatosII()
                    End If
                Case 2
                    ' With PropHorizontal True, the terrain check runs only when TipoPH is "2".
                    If Me.PropHorizontal = True And TipoPH <> "2" Then 'Si es propiedad Horizontal Individual siempre que el terreno sea privado
                    Else
                        valida_TerrenosInfraS()
                    End If

                Case 3
                    'Pestaña segura 

                Case 4
                    ' Blocks are checked in every case except PropHorizontal with TipoPH "1".
                    If Me.PropHorizontal = True And TipoPH = "1" Then 'Si es propiedad Horizontal Individual siempre que el terreno sea común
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
    ''' Stops at the first failure. Before showing its message it sets indicePag to -1 and selects
    ''' tab 0, and then returns False.
    ''' </summary>
    Private Function valida_DatosI_Pestaña() As Boolean
        'validación si ha ingresado únicamente el nombre, sin apellido

        If txt_ProApellidos.Text <> "" And txt_proNombres.Text = "" Then 'valida Propietario
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Ha ingresado únicamente el campo Apellido del Propietario, Ingrese también el nombre.")
            Return False
        ElseIf txt_ProApellidos.Text = "" And txt_proNombres.Text <> "" And rbt_org2.Checked Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Ha ingresado únicamente el campo Nombres del Propietario, Ingrese también el Apellido.")
            Return False
        End If

        'Valida Cedula/Ruc ingresada
        If rbt_org1.Checked = True And txt_ProRuc.Text.Length < 13 And txt_ProRuc.Text <> "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Se debe ingresar 13 dígitos para el RUC")
            Return False
        ElseIf rbt_org2.Checked = True And txt_ProRuc.Text.Length < 10 And txt_ProRuc.Text <> "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Se debe ingresar 10 dígitos para el RUC")
            Return False
        End If

        ' Reads only the markers that ValidarTxtVacio or other code already put on ErrorVacio, so
        ' a box that was never validated does not count as incomplete here.
        If ErrorVacio.GetError(txt_zona) <> "" Or ErrorVacio.GetError(Div_Politica1.txt_parrq) <> "" Or ErrorVacio.GetError(txt_sector) <> "" Or ErrorVacio.GetError(txt_manzana) <> "" Or ErrorVacio.GetError(txt_predio) <> "" Or ErrorVacio.GetError(txt_PHorz) <> "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox(" Datos Incompletos en la Clave Catastral, Ingrese la información completa", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Return False
        End If

        ' The site and street markers are ignored when TipoPH is "3".
        If (ErrorVacio.GetError(txt_sitio) <> "" Or ErrorVacio.GetError(txt_Nombre_Calle) <> "") And TipoPH <> "3" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox(" Datos Incompletos en Id. Predial, Ingrese la información completa", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

    Private Function valida_TerrenosInfraS() As Boolean
        ' Same pattern for tab 2: any marker on a terrain or service control sends the user back
        ' to that page.
        If ErrorVacio.GetError(txt_ocupacion) <> "" Or ErrorVacio.GetError(txt_CaracSuelo) <> "" Or ErrorVacio.GetError(txt_topografia) <> "" Or ErrorVacio.GetError(txt_localizacion) <> "" Or _
            ErrorVacio.GetError(txt_forma) <> "" Or ErrorVacio.GetError(txt_víasUso) <> "" Or ErrorVacio.GetError(txt_Viasmaterial) <> "" Or ErrorVacio.GetError(Ckl_Aguas) <> "" Or ErrorVacio.GetError(txt_alcantarillado) <> "" Or _
            ErrorVacio.GetError(ckl_EElectrica) <> "" Or ErrorVacio.GetError(Ckl_Otros) <> "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 2
            MsgBox(" Datos Incompletos en Terrenos/Infra. S., Ingrese la información completa", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            Return False

        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns its result by assigning the function name. Only PropHorizontal with TipoPH "1" or
    ''' "3" is checked, and everything else returns True. If the combo index is outside 0 to 2, for
    ''' example -1, no case matches and the function returns the default False without a message.
    ''' </summary>
    Private Function ValidarOtrasInver() As Boolean
        'validar estado para propiedad Horizontal
        If Me.PropHorizontal = True And (TipoPH = "1" Or TipoPH = "3") Then 'Si esPH individual
            Select Case cmb_Alicuotas.SelectedIndex
                Case 0 'POR ALÍCUOTAS GENERAL( 4 DATOS)
                    If txt_ALEdifCompar.Text = "" Or txt_ALEdifPrivado.Text = "" Or txt_ALTerrCompar.Text = "" Or txt_ALTerrPrivado.Text = "" Then
                        ValidarOtrasInver = False
                        indicePag = -1
                        TabControl1.SelectedIndex = 5
                        MsgBox(" Datos Incompletos, Ingrese todos los valores por Alícuotas", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                    Else
                        ValidarOtrasInver = True
                    End If
                Case 1 'ALICUOTAS PARCIAL ( 2 DATOS)
                    ' For TipoPH "3", partial mode needs only the private terrain value, even
                    ' though the private building box is visible.
                    If TipoPH = "3" Then 'Comer sala Dpto
                        If txt_ALTerrPrivado.Text = "" Then
                            ValidarOtrasInver = False
                            indicePag = -1
                            TabControl1.SelectedIndex = 5
                            MsgBox(" Datos Incompletos, Ingrese todos los valores de Alícuotas", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                        Else
                            ValidarOtrasInver = True
                        End If
                    Else
                        If txt_ALEdifPrivado.Text = "" Or txt_ALTerrPrivado.Text = "" Then
                            ValidarOtrasInver = False
                            indicePag = -1
                            TabControl1.SelectedIndex = 5
                            MsgBox(" Datos Incompletos, Ingrese todos los valores de Alícuotas", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                        Else
                            ValidarOtrasInver = True
                        End If
                    End If

                Case 2 'ALICUOTA GENERAL (1 DATO)
                    If txt_ALTerrPrivado.Text = "" Then
                        ValidarOtrasInver = False
                        indicePag = -1
                        TabControl1.SelectedIndex = 5
                        MsgBox(" Datos Incompletos, Ingrese todos los valores por Alícuotas", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
                    Else
                        ValidarOtrasInver = True
                    End If
            End Select
        Else
            ValidarOtrasInver = True
        End If
    End Function

    ''' <summary>
    ''' For PropHorizontal with TipoPH "1" nothing is calculated and True is returned. Otherwise
    ''' Objval is filled, Valoracion("ind", 2) is called, and any exception shows a message and
    ''' returns False.
    ''' </summary>
    Private Function Valoracion(Optional ByVal PH As Boolean = False) As Boolean
        Dim ObjBDD As Bdd_ValoracionUrb
        Try
            If Me.PropHorizontal = True And TipoPH = "1" Then 'Si esPH individual TERRENO COMUN
            Else
                ' The cadastral key is parish, zone, sector, block, lot and PH joined in that
                ' order, the same order used for lbl_claveCatastralVisible.
                Objval.ClaveCatastral = div_Politica1.txt_parrq.Text & _
                        txt_zona.Text & _
                        txt_sector.Text & _
                        txt_manzana.Text & _
                        txt_predio.Text & _
                        txt_PHorz.Text

                Objval.DtValTerreno = DtValTerr
                Objval.DtvalInfraestServ = DtValIS
                ObjBDD = New Bdd_ValoracionUrb

                Objval.DT_FrenteFondo = con.EjecutaDataSet(ObjBDD.sp_FrenteFondo)
                Objval.SuperficieTerreno = CDbl(DatoACero(txt_AreaTotal.Text))
                Objval.CantFrenteFondo = CDbl(DatoACero(txt_FactorFf.Text))
                ' Runs only after the land area and frente-fondo factor have been assigned.
                Objval.fnc_ConfigDTvaloresPredio()


                ' Building data is passed only when there is at least one block. With zero blocks,
                ' Objval keeps whatever it held for those properties before.
                If CDbl(txt_NBloques.Text) > 0 Then
                    Objval.NumBloques = CShort(txt_NBloques.Text)
                    Objval.DTvalEdificacion = DtEdificacion
                    Objval.DtEdBloque = dtBloques
                End If

                ' The parameter list is cleared before each query so that parameters from the
                ' previous call are not sent with the next one.
                con.LimpiarParametro()
                con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, "U")
                Objval.Dt_factoresRangos = con.EjecutaDataTable(ObjBDD.sp_VBfactoresDrangos("U"))
                con.LimpiarParametro()
                con.agregaParametro("@parroquia", OleDb.OleDbType.VarChar, div_Politica1.txt_parrq.Text)
                Objval.Dt_PrecioBaseTotal = con.EjecutaDataSet(ObjBDD.sp_VBPrecioBase(div_Politica1.txt_parrq.Text))
                con.LimpiarParametro()

                Objval.DTOtrasInver = RdtOtrasInver

                Objval.DT_DepreciacionT = con.EjecutaDataTable(ObjBDD.sp_Depreciacion)

                Objval.Valoracion("ind", 2)
                ' Passing PH as True calculates values without calling Insertar_ValoresPredioA_DT.
                If PH = False Then Objval.Insertar_ValoresPredioA_DT()
            End If
        Catch ex As Exception
            MsgBox("Valores no calculados correctamente, verifique los datos ingresados", MsgBoxStyle.Information)
            Return False
        End Try
        Return True
    End Function

    Private Sub btn_valoracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_valoracion.Click

        ' For PropHorizontal with TipoPH "1" or "3" only the aliquot and first-page checks apply.
        ' Otherwise all five apply. VB's And does not short-circuit, so every check runs even
        ' after one fails, each one may switch tabs and show its message, and the page left
        ' showing is the last failure.
        If Me.PropHorizontal = True And (TipoPH = "1" Or TipoPH = "3") Then 'Si esPH individual

            If (ValidarOtrasInver() = True And valida_DatosI_Pestaña() = True) = False Then
                Return
            End If
        Else
            If (ValidarOtrasInver() = True And ValidaBloques(indicePag, flagbloque) = True And valida_TerrenosInfraS() = True And validarDatosII() = True _
                And valida_DatosI_Pestaña() = True) = False Then
                Return
            End If
        End If
        Dim ObjModi As New Clas_ModificacionesValores
        Dim HayCambios As Boolean
        Dim ObjResumen As New Cat_resumenEdif(Me)


        ObjResumen.Nbloques = CShort(txt_NBloques.Text)
        ArrCambios = New ArrayList
        ' The comparison runs before valuation, so HayCambios reflects the form against
        ' ArrOriginal and the table snapshots whatever the valuation result is.
        datatablemodis(ArrCambios)
        Dim objgeneral As New Clas_RepGeneralurbano
        dtbloqCambios = objgeneral.CopiarDataTable("bloques", dtBloques)
        ' When DtEdificacion is Nothing, dtEdifCambios keeps its previous value for the
        ' comparison.
        If Not DtEdificacion Is Nothing Then dtEdifCambios = objgeneral.CopiarDataTable("EdifCambios", DtEdificacion)
        dtOInvCambios = objgeneral.CopiarDataTable("otrasInver", RdtOtrasInver)
        HayCambios = ObjModi.ComparacionModificaciones(ArrOriginal, ArrCambios, "", CodigoPredial, dtEdifOrig, dtEdifCambios, dtOInvOrig, dtOInvCambios, dtbloqOrig, dtbloqCambios)
        ' The dialog opens only when Valoracion returns True, and it receives the same Objval that
        ' was just filled.
        If Not Valoracion() Then Return

        Dim ObjV As New CatU_valoracion(HayCambios)
        ObjV.VGlobValoracion = Objval

        ObjV.ShowDialog()
        ObjV.Dispose()

    End Sub

    Private Sub lst_TrasDominio_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles lst_TrasDominio.Validating
        ' Whenever the transfer list validates, focus jumps to rbt_EscrSi.
        rbt_EscrSi.Focus()

    End Sub

    Private Sub btn_ModificarClave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ModificarClave.Click
        Dim frm As Cat_ModiClaveCatastral
        ' The dialog gets the key text boxes themselves. After it closes, the visible key is
        ' rebuilt from their current text.
        frm = New Cat_ModiClaveCatastral(txt_zona, txt_sector, txt_manzana, txt_predio, txt_PHorz, lbl_ClaveAnterior, lbl_nombreCA, div_Politica1.txt_parrq)
        'Actualizar Nuevas Cave primera vez en la base de daos
        frm.Tipo = Tipopredio
        frm.Clave_anterior = ClaveCatastralModi
        frm.codigo_parroquia = div_Politica1.txt_parrq.Text
        frm.ShowDialog()
        lbl_claveCatastralVisible.Text = div_Politica1.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text

    End Sub

    Private Sub pag_DatosII_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pag_DatosII.GotFocus
        ' When this page gets focus with rbt_org2 checked, the second transfer entry is selected
        ' before focus moves to the area box.
        If rbt_org2.Checked = True Then
            lst_TrasDominio.SelectedIndex = 1
        End If
        txt_AreaTotal.Focus()
    End Sub

    Private Sub Pag_TerrenoInfra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pag_TerrenoInfra.Click
        ' Same zero-block rule as tab navigation, but applied here without the "Ing" condition.
        If CDbl(txt_NBloques.Text) = 0 Then
            lst_Ocupacion.SelectedIndex = 0
        End If
    End Sub

End Class
