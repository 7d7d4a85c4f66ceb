' Validates the rural property form tab by tab and then runs the rural valuation from the values
' entered. Each validator reads the entry controls and the messages held by ErrorVacio for them.
' On a failure it sets the shared indicePag to -1, switches TabControl1 to the tab with the
' problem (0 to 5), shows a message and returns False. Several checks depend on the shared TipoPH
' and PropHorizontal values. The valuation button copies the current tables, compares them with
' the stored originals, loads VAL_RURAL with the tables and the factor and depreciation data, and
' then opens the valuation dialog modally.
Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each failure below sets indicePag to -1, selects the tab holding the faulty data and shows a
    ''' message. An empty ground-floor occupation counts as 0. Any other empty or non-numeric field
    ''' makes CDbl throw, and the outer Catch passes that on to the caller.
    ''' </summary>
    Public Function validarDatosII() As Boolean
        Dim indicefila As Short = -1
        Dim valido As Boolean
        Try
            ' With zero blocks the ground-floor occupation is forced to 0, so the later non-zero
            ' occupation check only applies when blocks exist.
            If CDbl(Me.txt_NBloques.Text) = 0 Then Me.txt_OcupacionPB.Text = 0
            If CDbl(Me.txt_NBloques.Text) = 0 Then
                'Diseño de Bloques
            Else
                ' The edit is ended on column 1 of the first table style, the same column read
                ' below as the block area, so values still being typed are written to the rows
                ' before they are read.
                Dim columnajpg As DataGridColumnStyle = Me.dtg_Bloques.TableStyles(0).GridColumnStyles(1)

                Dim i As Short
                ' Every row is checked, and indicefila keeps the index of the last row under 6 m2.
                ' With areas 8, 4, 5, only one message is shown, for the set as a whole.
                For i = 0 To Me.dtBloques.Rows.Count - 1
                    Me.dtg_Bloques.EndEdit(columnajpg, i, False)
                    If CDbl(Me.dtBloques.Rows(i)(1)) < 6 Then
                        indicefila = i
                    End If
                Next

                ' The block table is reloaded from the grid and the construction area is
                ' recalculated before the area check. The total is therefore refreshed even when a
                ' block is rejected.
                Me.dtBloques = Me.dtg_Bloques.DataSource
                Me.txt_AreaConst.Text = DATOSII.AreaConstruccion(Me.dtBloques)

                If indicefila >= 0 Then
                    indicePag = -1
                    TabControl1.SelectedIndex = 1
                    MsgBox(" El área de los bloques debe ser mayor a 6m2", MsgBoxStyle.Information)
                    Me.dtg_Bloques.Focus()
                    Return False
                End If
            End If


            ' When TipoPH is "3", the deed and land checks are skipped and the record is
            ' accepted.
            If TipoPH <> "3" Then
                ' The deed and land section is checked only when ErrorVacio holds an empty message
                ' for all ten controls. Otherwise the general incomplete-data message is shown
                ' instead.
                If Me.ErrorVacio.GetError(Me.txt_AreaTotal) = "" And Me.ErrorVacio.GetError(Me.txt_LEste) = "" And Me.ErrorVacio.GetError(Me.txt_LOeste) = "" And Me.ErrorVacio.GetError(Me.txt_LNorte) = "" And Me.ErrorVacio.GetError(Me.txt_LSur) = "" And Me.ErrorVacio.GetError(Me.txt_Dominio) = "" And Me.ErrorVacio.GetError(Me.txt_TransDominio) = "" And Me.ErrorVacio.GetError(Me.txt_FrentePrincipal) = "" And Me.ErrorVacio.GetError(Me.txt_OcupacionPB) = "" And Me.ErrorVacio.GetError(Me.txt_Escritura) = "" Then


                    If CDbl(Me.txt_AreaTotal.Text) = 0 Then
                        indicePag = -1
                        TabControl1.SelectedIndex = 1
                        MsgBox("El área de terreno no puede ser cero", MsgBoxStyle.Information)
                        Return False
                    End If

                    ' Exactly one deed option drives the next checks. If neither option is
                    ' checked, valido keeps its default False and no deed message is shown.
                    If Me.rbt_EscrSi.Checked = True Then
                        If Me.ErrorVacio.GetError(Me.txt_RPropiedad) = "" And Me.ErrorVacio.GetError(Me.txt_Lugar) = "" And Me.ErrorVacio.GetError(Me.msk_FechaNotaria) = "" And Me.ErrorVacio.GetError(Me.msk_FechaProp) = "" And Me.ErrorVacio.GetError(Me.txt_Notaria) = "" Then
                            'validacion de fechas
                            Try
                                ' ClipText holds only the typed characters without mask literals,
                                ' so fewer than 6 means at least one date is not fully entered.
                                If Me.msk_FechaNotaria.ClipText.Length < 6 Or Me.msk_FechaProp.ClipText.Length < 6 Then
                                    valido = False
                                    indicePag = -1
                                    TabControl1.SelectedIndex = 1
                                    MsgBox(" Fechas no válidas", MsgBoxStyle.Information)
                                ElseIf CDate(Me.msk_FechaNotaria.CtlText) > CDate(Me.msk_FechaProp.CtlText) Then
                                    valido = False
                                    indicePag = -1
                                    TabControl1.SelectedIndex = 1
                                    MsgBox(" Fecha de Inscripción debe ser menor a " & "Fecha de Registro", MsgBoxStyle.Information)
                                ElseIf CDate(Me.msk_FechaNotaria.CtlText) > Date.Today Or CDate(Me.msk_FechaProp.CtlText) > Date.Today Then
                                    valido = False
                                    indicePag = -1
                                    TabControl1.SelectedIndex = 1
                                    MsgBox(" No se puede ingresar fechas futuras", MsgBoxStyle.Information)
                                Else
                                    valido = True
                                End If

                            Catch ex As Exception

                                indicePag = -1
                                TabControl1.SelectedIndex = 1
                                valido = False
                                MsgBox("Fechas inválidas", MsgBoxStyle.Information)

                            End Try

                        Else
                            valido = False
                            indicePag = -1
                            TabControl1.SelectedIndex = 1
                            MsgBox(" Datos de Escritura Incompletos, Ingrese la información completa", MsgBoxStyle.Information)
                        End If
                    ElseIf Me.rbt_EscrNo.Checked = True Then
                        If Me.ErrorVacio.GetError(Me.txt_EscrituraNo) = "" Then
                            valido = True
                        Else
                            valido = False
                            indicePag = -1
                            TabControl1.SelectedIndex = 1
                            MsgBox(" Datos Incompletos, Ingrese la información completa", MsgBoxStyle.Information)
                        End If
                    End If
                Else
                    valido = False
                    indicePag = -1
                    TabControl1.SelectedIndex = 1
                    MsgBox(" Datos Incompletos, Ingrese la información completa", MsgBoxStyle.Information)
                End If
                ' This runs after the deed checks whatever they concluded, so it can turn an
                ' earlier True into False. It can also show a second message after one already
                ' shown.
                If CDbl(Me.txt_NBloques.Text) <> 0 And CDbl(DatoACero(Me.txt_OcupacionPB.Text)) = 0 Then
                    valido = False
                    indicePag = -1
                    TabControl1.SelectedIndex = 1
                    MsgBox("Ingrese un valor diferente de cero en Ocupación en Planta Baja", MsgBoxStyle.Information)

                End If
            Else
                valido = True
            End If

            Return valido
        Catch ex As Exception
            ' The exception is rethrown as is, leaving the caller to handle any conversion failure
            ' from the checks above.
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Replaces the shared con with a new connection object configured from Nombrebdd and servidor.
    ''' Any later use of con works on this instance.
    ''' </summary>
    Private Function validarSHomogeneos()
        con = New ManipulaDatos.ado
        Dim dt As New DataTable
        Try
            Dim Sql As String
            con.TipoBDD = Nombrebdd
            con.DataSource = servidor
            Sql = "SELECT * FROM ZONA_HOMOGENEA"
            dt = con.EjecutaDataTable(Sql)
            ' True when ZONA_HOMOGENEA has at least one row. Any error from the query also yields
            ' False.
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function validarRural1() As Boolean
        Dim succes As Boolean = validarSHomogeneos()
        ' An empty area becomes "0", which makes the comparison below skip the surface check
        ' instead of failing in CDbl.
        If Me.txt_AreaTotal.Text = "" Then Me.txt_AreaTotal.Text = 0
        Dim Validar1Rural As Boolean
        ' Every infrastructure and service control must be free of an ErrorVacio message,
        ' including the basic services check list. Otherwise tab 2 is shown.
        If Me.ErrorVacio.GetError(Me.txt_RTopografia) = "" And Me.ErrorVacio.GetError(Me.txt_RTipoRiesgos) = "" And Me.ErrorVacio.GetError(Me.txt_RFormaPredio) = "" And Me.ErrorVacio.GetError(Me.txt_RErosion) = "" And Me.ErrorVacio.GetError(Me.txt_RDrenaje) = "" And Me.ErrorVacio.GetError(Me.txt_RPoblaciones) = "" And Me.ErrorVacio.GetError(Me.txt_RVias) = "" And Me.ErrorVacio.GetError(Me.txt_RRiego) = "" And Me.ErrorVacio.GetError(Me.ckl_ServBasicos) = "" Then

            If Me.txt_AreaTotal.Text <> "0" Then

                ' The entered land area must be at least the rural total surface. For example,
                ' area 10 with total surface 12 fails and tab 2 is shown, while 12 against 12
                ' passes.
                If CDbl(Me.txt_AreaTotal.Text) >= CDbl(Me.txt_RTotalSup.Text) Then
                    Validar1Rural = True
                Else
                    indicePag = -1
                    Validar1Rural = False
                    TabControl1.SelectedIndex = 2
                    MsgBox("La Superficie de Terreno debe ser igual a la Ingresada Anteriormente " & Me.txt_AreaTotal.Text & " HA", MsgBoxStyle.Information)
                End If
            Else
                Validar1Rural = True
            End If
        Else
            indicePag = -1
            TabControl1.SelectedIndex = 2
            Validar1Rural = False
            MsgBox(" Datos Incompletos en Infraestructura y Servicios, Ingrese la información completa", MsgBoxStyle.Information)
        End If
        Return Validar1Rural
    End Function

    Public Function validarInvPermanentes() As Boolean
        ' With no land area entered, or an area of "0", there is nothing to compare against and
        ' the tab passes.
        If Me.txt_AreaTotal.Text <> "" And Me.txt_AreaTotal.Text <> "0" Then

            ' The text is compared to 0 numerically, so a total of 0 or 0.0 skips the check.
            If Me.txt_MCTotalSup.Text <> 0 Then
                ' Plantation and crop area may equal the land area but not exceed it. For example,
                ' 5 ha of land with 6 ha of crops fails on tab 3.
                If CDbl(Me.txt_MCTotalSup.Text) <= CDbl(Me.txt_AreaTotal.Text) Then
                    validarInvPermanentes = True
                Else
                    validarInvPermanentes = False
                    indicePag = -1
                    TabControl1.SelectedIndex = 3
                    MsgBox("  El área de plantaciones y cultivos debe ser menor o igual al área del Terreno: " & Me.txt_AreaTotal.Text, MsgBoxStyle.Information)
                End If
            Else
                validarInvPermanentes = True
            End If
        Else
            validarInvPermanentes = True
        End If
        Return validarInvPermanentes
    End Function

    Private Function ValidarOtrasInver() As Boolean

        ' Aliquot data is required only for horizontal property of type "1" or "3". All other
        ' properties pass.
        If Me.PropHorizontal = True And (TipoPH = "1" Or TipoPH = "3") Then
            ' The selected aliquot mode decides which fields must be filled. An index outside 0 to
            ' 2, such as -1 with nothing selected, leaves the Select without a Return, so the
            ' function gives its default False with no message.
            Select Case Me.cmb_Alicuotas.SelectedIndex
                ' Individual mode needs all five aliquot fields.
                Case 0
                    'Alicuota Individual
                    If Me.txt_ALEdifCompar.Text = "" Or Me.txt_ALEdifPrivado.Text = "" Or _
                    Me.txt_ALTerrCompar.Text = "" Or Me.txt_ALTerrPrivado.Text = "" Or _
                    Me.txt_ALUnidad.Text = "" Then
                        indicePag = -1
                        TabControl1.SelectedIndex = 5
                        MsgBox("Datos Incompletos, Ingrese todos los datos requeridos de Alícuotas", MsgBoxStyle.Information)
                        Return False
                    Else
                        Return True
                    End If
                ' General mode needs only the private land field for type "3", and both the
                ' private building and private land fields otherwise.
                Case 1
                    If TipoPH = "3" Then
                        If Me.txt_ALTerrPrivado.Text = "" Then
                            indicePag = -1
                            TabControl1.SelectedIndex = 5
                            MsgBox(" Datos Incompletos, Ingrese todos los valores de Alícuotas", MsgBoxStyle.Information)
                            Return False
                        Else
                            Return True
                        End If

                    Else
                        'Alicuota General
                        If Me.txt_ALEdifPrivado.Text = "" Or Me.txt_ALTerrPrivado.Text = "" Then
                            indicePag = -1
                            TabControl1.SelectedIndex = 5
                            MsgBox(" Datos Incompletos, Ingrese todos los valores de Alícuotas", MsgBoxStyle.Information)
                            Return False
                        Else
                            Return True
                        End If
                    End If
                ' Individualised areas need the private land field and the unit field.
                Case 2

                    If Me.txt_ALTerrPrivado.Text = "" Or Me.txt_ALUnidad.Text = "" Then
                        'Areas Individualizadas
                        indicePag = -1
                        TabControl1.SelectedIndex = 5
                        MsgBox(" Datos Incompletos, Ingrese todos los datos requeridos de Alícuotas", MsgBoxStyle.Information)
                        Return False
                    Else
                        Return True
                    End If
            End Select
        Else
            Return True
        End If
    End Function

    Private Function valida_Edificacion_Pestaña() As Boolean

        ' When the building tab is disabled it is not checked and passes.
        If pag_edificacion.Enabled = True Then
            'valida Pagina de Edificacion
            If Me.ErrorVacio.GetError(Me.ckl_EEstructura) <> "" Or Me.ErrorVacio.GetError(Me.ckl_EEstConserv) <> "" _
            Or Me.ErrorVacio.GetError(Me.txt_EAños) <> "" Or Me.ErrorVacio.GetError(Me.txt_EdReparacion) <> "" Or Me.ErrorVacio.GetError(Me.txt_Npisos) <> "" _
             Or Me.ErrorVacio.GetError(Me.ckl_estruc1) <> "" Or Me.ErrorVacio.GetError(Me.ckl_estruc2) <> "" Or Me.ErrorVacio.GetError(Me.ckl_estruc3) <> "" _
             Or Me.ErrorVacio.GetError(Me.ckl_estruc4) <> "" Or Me.ErrorVacio.GetError(Me.ckl_estruc5) <> "" Or Me.ErrorVacio.GetError(Me.ckl_estruc6) <> "" _
             Or Me.ErrorVacio.GetError(Me.ckl_acab1) <> "" Or Me.ErrorVacio.GetError(Me.ckl_acab2) <> "" Or Me.ErrorVacio.GetError(Me.ckl_acab3) <> "" _
             Or Me.ErrorVacio.GetError(Me.ckl_acab4) <> "" Or Me.ErrorVacio.GetError(Me.ckl_acab5) <> "" Or Me.ErrorVacio.GetError(Me.ckl_acab6) <> "" _
             Or Me.ErrorVacio.GetError(Me.ckl_acab7) <> "" Or Me.ErrorVacio.GetError(Me.ckl_acab8) <> "" Or Me.ErrorVacio.GetError(Me.ckl_acab9) <> "" _
             Or Me.ErrorVacio.GetError(Me.ckl_acab10) <> "" Or Me.ErrorVacio.GetError(Me.ckl_inst1) <> "" Or Me.ErrorVacio.GetError(Me.ckl_inst2) <> "" _
             Or Me.ErrorVacio.GetError(Me.ckl_inst3) <> "" Then
                indicePag = -1
                TabControl1.SelectedIndex = 4
                MsgBox(" Datos Incompletos en Edificación, Ingrese la información completa", MsgBoxStyle.Information)

                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' The conditions are tested in order and only the first one that matches is reported, so a
    ''' partial owner name is reported before an incomplete cadastral key.
    ''' </summary>
    Private Function valida_DatosI_Pestaña() As Boolean
        'valida campo de pestaña 1
        If Me.txt_ProApellidos.Text <> "" And Me.txt_proNombres.Text = "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Ha ingresado únicamente el campo Apellido del Propietario, Ingrese también el nombre.")
            Return False
        ElseIf Me.rbt_org1.Checked = True And Me.txt_ProRuc.Text.Length < 13 And Me.txt_ProRuc.Text <> "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Se debe ingresar 13 dígitos para el RUC")
            Return False
        ElseIf Me.rbt_org2.Checked = True And Me.txt_ProRuc.Text.Length < 10 And Me.txt_ProRuc.Text <> "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Se debe ingresar 10 dígitos para el RUC")
            Return False
        ElseIf Me.txt_ProApellidos.Text = "" And Me.txt_proNombres.Text <> "" And Me.rbt_org2.Checked = True Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox("Ha ingresado únicamente el campo Nombres del Propietario, Ingrese también el Apellido.")
            Return False
        ElseIf Me.ErrorVacio.GetError(Me.txt_zona) <> "" Or Me.ErrorVacio.GetError(Me.Div_Politica1.txt_parrq) <> "" Or Me.ErrorVacio.GetError(Me.txt_sector) <> "" Or Me.ErrorVacio.GetError(Me.txt_manzana) <> "" Or Me.ErrorVacio.GetError(Me.txt_predio) <> "" Or Me.ErrorVacio.GetError(Me.txt_PHorz) <> "" Then
            indicePag = -1
            TabControl1.SelectedIndex = 0
            MsgBox(" Datos Incompletos en la Clave Catastral, Ingrese la información completa", MsgBoxStyle.Information)
            Return False
        ElseIf Me.ErrorVacio.GetError(Me.txt_sitio) <> "" Or Me.ErrorVacio.GetError(Me.txt_Nombre_Calle) <> "" Then
            If TipoPH <> "3" Then
                indicePag = -1
                TabControl1.SelectedIndex = 0
                MsgBox(" Datos Incompletos en Id. Predial, Ingrese la información completa", MsgBoxStyle.Information)
                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If
    End Function

    Private Sub btn_Valoracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Valoracion.Click
        ' Horizontal property of type "1" or "3" does not run the valuation from this button.
        If Me.PropHorizontal = True And (TipoPH = "1" Or TipoPH = "3") Then
            Exit Sub
        End If

        Dim Modificaciones As New Clas_ModificacionesValores
        Dim EdifFichaResumen As New Cat_resumenEdif(Me)

        EdifFichaResumen.Nbloques = Me.txt_NBloques.Text
        ' A fresh change list is built for each click, so earlier clicks leave nothing behind in
        ' it.
        ArrCambios = New ArrayList
        datatablemodis(ArrCambios)
        Dim objectBDDGeneralUrbano As New Clas_RepGeneralurbano
        ' Current terrain, crop, internal-works and block tables are copied under fixed names, so
        ' the comparison below sees a snapshot.
        dtTerrCambios = objectBDDGeneralUrbano.CopiarDataTable("TerrRuralCambios", Me.RdtTerreno)
        dtCultivCambios = objectBDDGeneralUrbano.CopiarDataTable("CultivosCambios", Me.RdtCultivos)
        dtObIntCambios = objectBDDGeneralUrbano.CopiarDataTable("ObrasInterCambios", Me.RdtObrasInt)
        dtbloqCambios = objectBDDGeneralUrbano.CopiarDataTable("bloques", Me.dtBloques)
        ' The building copy is made only when building data exists. Otherwise dtEdifCambios keeps
        ' whatever value it already had.
        If Not Me.DtEdificacion Is Nothing Then
            dtEdifCambios = objectBDDGeneralUrbano.CopiarDataTable("EdifCambios", Me.DtEdificacion)
        End If

        'llamada para el mensaje que muestra las modificaciones de los campos en tablas de catastro



        Dim indicador As Boolean = Modificaciones.ComparacionModificaciones(Me.ArrOriginal, Me.ArrCambios, "", Me.CodigoPredial, dtEdifOrig, dtEdifCambios, dtOInvOrig, dtOInvCambios, dtbloqOrig, dtbloqCambios)
        ' Both comparison results are passed on to the valuation dialog unchanged.
        Dim indicadorpistasR As Boolean = Modificaciones.PistasComparacionModificacionesRural("", Me.CodigoPredial, dtTerrOrig, dtTerrCambios, dtCultivOrig, dtCultivCambios, dtObIntOrig, dtObIntCambios)

        VAL_RURAL.CodigoCatastral = Me.CodigoPredial
        ' The predio configuration is run right after the cadastral code is set and before the
        ' tables are assigned, and the same order is used for the building object below.
        VAL_RURAL.fnc_ConfigDTvaloresPredio()
        VAL_RURAL.Terrenos = Me.RdtTerreno
        VAL_RURAL.Cultivos = Me.RdtCultivos
        VAL_RURAL.ObrasInternas = Me.RdtObrasInt
        VAL_RURAL.OtrasInver = Me.RdtOtrasInver
        VAL_RURAL.objedif.ClaveCatastral = Me.CodigoPredial
        VAL_RURAL.objedif.fnc_ConfigDTvaloresPredio()
        VAL_RURAL.objedif.NumBloques = Me.txt_NBloques.Text
        VAL_RURAL.objedif.DTvalEdificacion = Me.DtEdificacion
        VAL_RURAL.objedif.DtEdBloque = Me.dtBloques


        Dim Bdd_valUrbano As New Bdd_ValoracionUrb
        con.LimpiarParametro()
        ' The "R" type parameter is added once and is used by both factor-range queries, which
        ' load the same data into the building object and the rural object.
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, "R")
        VAL_RURAL.objedif.Dt_factoresRangos = con.EjecutaDataTable(Bdd_valUrbano.sp_VBfactoresDrangos("R"))
        VAL_RURAL.Dt_factoresRangos = con.EjecutaDataTable(Bdd_valUrbano.sp_VBfactoresDrangos("R"))
        ' Parameters are cleared before the depreciation query, so the "R" parameter is not sent
        ' with it.
        con.LimpiarParametro()
        VAL_RURAL.objedif.DT_DepreciacionT = con.EjecutaDataTable(Bdd_valUrbano.sp_Depreciacion())

        ' The land surface is converted with CDbl, so an empty or non-numeric area throws here.
        VAL_RURAL.superficieTerreno = CDbl(txt_AreaTotal.Text)
        ' Values are computed before the dialog is built, so it opens with the results already in
        ' VAL_RURAL.
        VAL_RURAL.ValorPredioRural()
        'Datos Completos para valoración
        Dim FrmValoracion As CatR_valoracion
        FrmValoracion = New CatR_valoracion(Me, VAL_RURAL, indicadorpistasR, indicador)
        FrmValoracion.WindowState = FormWindowState.Normal
        ' With no control box the dialog cannot be closed from its title bar.
        FrmValoracion.ControlBox = False


        ' ShowDialog blocks until the dialog closes, so Dispose runs only after the user leaves
        ' it.
        FrmValoracion.ShowDialog()
        FrmValoracion.Dispose()

    End Sub

    Private Sub cal_Escritura_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cal_Escritura.LostFocus

        ' The calendar stays visible only while it has focus.
        Me.cal_Escritura.Visible = False

    End Sub

    Private Sub btn_ModiCedula_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ModiCedula.Click
        ' The current value is saved before editing is enabled. Up to 10 characters, including an
        ' empty box, goes to Temp_Cedula, and longer values such as 13 digits go to Temp_RUC.
        Select Case Me.txt_ProRuc.Text.Length
            Case Is <= 10
                Temp_Cedula = Me.txt_ProRuc.Text
            Case Is > 10
                Temp_RUC = Me.txt_ProRuc.Text
        End Select
        Me.txt_ProRuc.Enabled = True
    End Sub

    Private Sub btn_Mod_CedRL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Mod_CedRL.Click
        ' The previous legal representative identifier is saved before the field becomes editable.
        Temp_Cedularl = Me.txt_RlRuc.Text
        Me.txt_RlRuc.Enabled = True

    End Sub

    Private Sub lst_TrasDominio_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles lst_TrasDominio.Validating
        ' Focus moves to the deed "yes" option when the list is left, and validation is not
        ' cancelled.
        Me.rbt_EscrSi.Focus()
    End Sub

    Private Sub txt_OICantidad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_OICantidad.KeyPress
        ' KeyPress fires before the key reaches the box, so ValidarDecimales receives the text as
        ' it was before this key.
        ValidarDecimales(e, Me.txt_OICantidad.Text)

    End Sub

End Class
