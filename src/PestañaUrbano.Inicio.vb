' Sets up the property record form for an urban or rural parcel and, depending on the shared
' action code, leaves it open for a new entry, loads an existing record for editing, or loads it
' read-only. The Load handler always runs Load_Urbano first, which fills the combos and lists and
' creates empty tables. It then runs Load_modificacionUrbano for "Modi" and "Cons", which fills
' those same controls and tables from the record named by ClaveCatastralModi, and finally runs
' validarTodos to mark empty required fields. The loaders and the validation share form-level
' state such as TipoPH, PropHorizontal, DtSuelo and dtBloques. ProcessCmdKey makes Enter move
' focus like Tab.
Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

#Region "EVENTOS"
    Public Sub PestañaUrbano_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Div_Politica1.txt_parrq.Focus()
        ' Print is hidden for every mode here, and only the "Cons" branch below shows it again.
        Uc_Cabecera1.btn_imprimir.Visible = False

        ' The branches below compare against this copy of the shared action code. Any value other
        ' than "Ing", "Modi" or "Cons" skips all three branches, so the form stays as Load_Urbano
        ' left it.
        AcciónPredialFicha_local = AcciónPredialFicha
        ' Load_modificacionUrbano works on the lists, combos and tables that Load_Urbano
        ' populates, so this call has to come before it.
        Load_Urbano(sender, e)

        '*********Bloquear Representente Legal
        grp_representanteL.Enabled = False
        '********************************************************
        If AcciónPredialFicha_local = "Ing" Then
            ' A new record has no stored owner ID yet, so the ID box is typed into directly and
            ' the button for changing an existing ID stays off.
            txt_ProRuc.Enabled = True
            btn_ModiCedula.Enabled = False
        ElseIf AcciónPredialFicha_local = "Modi" Then
            ' In modify mode the parish and the key parts (zone, sector, block, lot, horizontal
            ' division) are locked, because Fnc_ClaveCatastral fills them from the stored key. The
            ' key can only be changed through btn_ModificarClave, which is shown below.
            Div_Politica1.Enabled = False
            txt_zona.Enabled = False
            txt_sector.Enabled = False
            txt_manzana.Enabled = False
            txt_predio.Enabled = False
            txt_PHorz.Enabled = False
            txt_ProApellidos.Focus()
            Uc_Cabecera1.btn_eliminar.Visible = True
            btn_ModificarClave.Visible = True
            Load_modificacionUrbano(sender, e)

            ' The "Consultas" profile turns modify mode into a read-only view: every data tab is
            ' disabled and new, save, delete and print are all hidden, which undoes the delete
            ' button shown just above.
            If perfil = "Consultas" Then
                Pag_DatosI.Enabled = False
                pag_DatosII.Enabled = False
                TabPage2.Enabled = False
                TabPage3.Enabled = False
                grp_edInstalaciones.Enabled = False
                pag_OtrasInver.Enabled = False
                Pag_TerrenoInfra.Enabled = False
                Pag_usoSuelos.Enabled = False
                Uc_Cabecera1.btn_nuevo.Visible = False
                Uc_Cabecera1.btn_grabar.Visible = False
                Uc_Cabecera1.btn_eliminar.Visible = False
                Uc_Cabecera1.btn_imprimir.Visible = False

            End If
            '*************Hidden
            grp_trasladodominio.Visible = True
            '****************************
            grp_prop.BackColor = Color.LightSteelBlue
        ElseIf AcciónPredialFicha_local = "Cons" Then
            ' "Cons" locks the key fields and the data tabs the same way as the "Consultas"
            ' profile does. Unlike that case, it leaves print visible, does not show delete or the
            ' change-key button, and does not reveal grp_trasladodominio.
            Div_Politica1.Enabled = False
            txt_zona.Enabled = False
            txt_sector.Enabled = False
            txt_manzana.Enabled = False
            txt_predio.Enabled = False
            txt_PHorz.Enabled = False
            txt_ProApellidos.Focus()
            Load_modificacionUrbano(sender, e)
            Pag_DatosI.Enabled = False
            pag_DatosII.Enabled = False
            TabPage2.Enabled = False
            TabPage3.Enabled = False
            grp_edInstalaciones.Enabled = False
            pag_OtrasInver.Enabled = False
            Pag_TerrenoInfra.Enabled = False
            Pag_usoSuelos.Enabled = False
            Uc_Cabecera1.btn_nuevo.Visible = False
            Uc_Cabecera1.btn_grabar.Visible = False
            Uc_Cabecera1.btn_imprimir.Visible = True
        End If
        Div_Politica1.txt_parrq.Focus()
        ' Validation runs after the record is loaded, so the error marks reflect the loaded
        ' values. In "Ing" mode they flag the blank required fields of the new form.
        validarTodos(sender, e)
        Div_Politica1.txt_parrq.Focus()
    End Sub
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            ' Only key-down messages are handled here. For Enter, a Tab keystroke is sent and True
            ' marks the key as handled, so Enter moves focus to the next control in tab order and
            ' never reaches the focused control.
            If msg.Msg = WM_KEYDOWN Then
                If keyData = Keys.Enter Then
                    Windows.Forms.SendKeys.Send("{TAB}")
                    Return True
                End If
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)

        Catch ex As Exception
        End Try

    End Function
#End Region

#Region "ING.Urbano"

#Region "CARGAR FORMULARIO"
    ''' <summary>
    ''' Resets the temporary ID values, adjusts labels and units for the parcel type, and loads
    ''' every lookup list, combo and grid with empty or initial data. Any exception stops the
    ''' remaining steps and shows its message.
    ''' </summary>
    Private Sub Load_Urbano(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ''*************Temporal******* Cedula
        Temp_Cedula = ""
        ''**********RUC
        Temp_RUC = ""
        '******************************
        btn_ModiCedula.Enabled = False
        btn_Mod_CedRL.Enabled = False
        '****************************************************************
        If Tipopredio = "Urbano" Then
            lbl_SitioUrbano.Visible = True
            lbl_calleU.Visible = True
            lbl_numerU.Visible = True
            txt_numeroU.Visible = True
            ' The zone is prefilled with "01" for urban parcels and "51" for rural ones. The rural
            ' branch also relabels the division and block captions.
            txt_zona.Text = "01"
            Div_Politica1.txt_parrq.Focus()

            gpb_TipoConst.Visible = False


        ElseIf Tipopredio = "Rural" Then
            txt_zona.Text = "51"
            lbl_PHoriz.Text = "División"
            lbl_ManzPolig.Text = "Polígono"

            gpb_TipoConst.Visible = True
        End If
        ' VB's Format with "D" gives the current date in the culture's long date pattern.
        lbl_fecha.Text = Format(Date.Now, "D")


        'Caragar combos

        Div_Politica1.txt_prov.Enabled = False
        ' Province and canton are locked, so only the parish box of Div_Politica1 stays editable.
        Div_Politica1.txt_canton.Enabled = False
        Div_Politica1.cmb_prov.Enabled = False
        Div_Politica1.cmb_canton.Enabled = False
        Dim ua As System.DateTime

        Try
            parroquia = Me.Div_Politica1.txt_parrq.Text
            With con
                .TipoBDD = Nombrebdd
                .DataSource = servidor

                ' The organization-type combo is bound to the table behind the returned DataView,
                ' showing TipOr_Descripcion and keeping TipOr_Codigo as the value. Fnc_propietario
                ' later receives this combo when a record is loaded.
                dv_TipoOrg = .EjecutaDataViewR(SP.sp_TipoOrg)
                cmb_tipoOrg.DataSource = dv_TipoOrg.Table
                cmb_tipoOrg.DisplayMember = "TipOr_Descripcion"
                cmb_tipoOrg.ValueMember = "TipOr_Codigo"
            End With
            AsignarEventos(Me)
            ' indicePag starts at -1, a value that no tab index takes.
            indicePag = -1
            ''''''vacia controles 
            'Nueva
            '*******************************************nueva****************************************************************
            If Tipopredio.CompareTo("Urbano") = 0 Then
                lbl_FrenteConst.Text = "Área Total de Construcción"
                lbl_UConstruc.Text = "m2"
                lbl_UTerreno.Text = "m2"
                lbl_UFrenteP.Visible = True
                lbl_FrentePrincipal.Visible = True
                txt_FrentePrincipal.Visible = True
                lbl_FactoFF.Visible = True
                lbl_FondoRelat.Visible = True
                lbl_UFondoR.Visible = True
                txt_FactorFf.Visible = True
                txt_FondoRelativo.Visible = True
                txt_AreaTotal.Focus()

            ElseIf Tipopredio.CompareTo("Rural") = 0 Then
                lbl_FrenteConst.Text = "Area de Construcción"
                lbl_UConstruc.Text = "m2"
                lbl_UTerreno.Text = "ha"
                lbl_UFrenteP.Visible = False
                lbl_FrentePrincipal.Visible = False
                txt_FrentePrincipal.Visible = False
                lbl_FactoFF.Visible = False
                lbl_FondoRelat.Visible = False
                lbl_UFondoR.Visible = False
                txt_FactorFf.Visible = False
                txt_FondoRelativo.Visible = False
            End If

            dtg_Bloques.AllowSorting = False
            numFilasAnt = 0

            dtBloquesAux = New DataTable
            dtg_Bloques.TableStyles.Clear()
            dtg_Bloques.DataSource = Nothing
            dtg_Bloques.Enabled = False
            ' CInt throws if txt_NBloques holds empty or non-integer text. The Catch below then
            ' shows the error, and no list, combo or grid after this point is filled.
            dtBloques = DATOSII.CrearBloque(CInt(txt_NBloques.Text))
            DATOSII.Estilo_GrillaBloque(dtg_Bloques, dtBloques)

            ' Each list is cleared before it is filled, so loading again does not duplicate
            ' entries. "T" and "E" select the transfer-of-ownership list and the deed list.
            lst_TrasDominio.Items.Clear()
            'get lista de trans de dominio
            dtTrasDomino = DATOSII.ListaTrasDominio(lst_TrasDominio, "T")
            lst_EscrNO.Items.Clear()

            'get lista de escritura
            dtEscritura = DATOSII.ListaTrasDominio(lst_EscrNO, "E")

            dt1 = New DataTable
            dt2 = New DataTable
            dt3 = New DataTable
            dt4 = New DataTable
            dt5 = New DataTable

            lst_Ocupacion.Items.Clear()
            lst_CaracSuelo.Items.Clear()
            lst_topografia.Items.Clear()
            lst_localizacion.Items.Clear()
            lst_forma.Items.Clear()
            ' The five terrain lists are filled by group codes "01" to "05" with the same "U",
            ' "T", "00" arguments. The tables returned are kept in dt1 to dt5.
            dt1 = Objlistas.llenarlistas(lst_Ocupacion, "01", "U", "T", "00", "")
            dt2 = Objlistas.llenarlistas(lst_CaracSuelo, "02", "U", "T", "00", "")
            dt3 = Objlistas.llenarlistas(lst_topografia, "03", "U", "T", "00", "")
            dt4 = Objlistas.llenarlistas(lst_localizacion, "04", "U", "T", "00", "")
            dt5 = Objlistas.llenarlistas(lst_forma, "05", "U", "T", "00", "")

            ' The valuation table starts with only the Orden, Codigo and Factor columns before
            ' Objval receives it. DtValIS below uses the same three columns.
            DtValTerr = New DataTable
            DtValTerr.Columns.Add("Orden")
            DtValTerr.Columns.Add("Codigo")
            DtValTerr.Columns.Add("Factor")

            Objval.Ed_llenar_grillaInicial_TerrenoIS(DtValTerr)

            '************infraestructusa y servicios*********
            ISdt1 = New DataTable
            ISdt2 = New DataTable
            ISdt3 = New DataTable
            ISdt4 = New DataTable
            ISdt5 = New DataTable
            ISdt6 = New DataTable

            lst_viasUso.Items.Clear()
            lst_ViasMaterial.Items.Clear()
            ckl_EElectrica.Items.Clear()
            Ckl_Aguas.Items.Clear()
            lst_alcantarillado.Items.Clear()
            Ckl_Otros.Items.Clear()
            ' Infrastructure lists use category "I" instead of "T". The two road lists take
            ' four-character codes, while the others take two-character codes.
            ISdt1 = Objlistas.llenarlistas(lst_viasUso, "0101", "U", "I", "00", "")
            ISdt2 = Objlistas.llenarlistas(lst_ViasMaterial, "0102", "U", "I", "00", "")
            ISdt3 = Objlistas.llenarlistas(ckl_EElectrica, "02", "U", "I", "00", "")
            ISdt4 = Objlistas.llenarlistas(Ckl_Aguas, "03", "U", "I", "00", "")
            ISdt5 = Objlistas.llenarlistas(lst_alcantarillado, "04", "U", "I", "00", "")
            ISdt6 = Objlistas.llenarlistas(Ckl_Otros, "05", "U", "I", "00", "")


            'para la grilla de infra
            DtValIS = New DataTable
            DtValIS.Columns.Add("Orden")
            DtValIS.Columns.Add("Codigo")
            DtValIS.Columns.Add("Factor")
            Objval.Ed_llenar_grillaInicial_TerrenoIS(DtValIS)

            cmb_USproduccion.Items.Clear()
            cmb_USconsumo.Items.Clear()
            cmb_USintercambio.Items.Clear()
            cmb_USgestion.Items.Clear()

            Objlistas.llenarlistas(cmb_USproduccion, "US", "1")
            Objlistas.llenarlistas(cmb_USconsumo, "US", "2")
            Objlistas.llenarlistas(cmb_USintercambio, "US", "3")
            Objlistas.llenarlistas(cmb_USgestion, "US", "4")
            ' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException if a combo came back
            ' empty, which jumps to the Catch.
            cmb_USproduccion.SelectedIndex = 0
            cmb_USconsumo.SelectedIndex = 0
            cmb_USintercambio.SelectedIndex = 0
            cmb_USgestion.SelectedIndex = 0

            ' Load_modificacionUrbano rebuilds this same four-column schema when no land-use data
            ' is returned, so the two definitions have to match.
            DtSuelo = New DataTable
            DtSuelo.Columns.Add("CodigoPadre")
            DtSuelo.Columns.Add("codigo")
            DtSuelo.Columns.Add("nombre")
            DtSuelo.Columns.Add("coeficiente")

            'inhabilita edificaciones
            Pag_edificacion.Enabled = False



            dtg_OtrasInver.TableStyles.Clear()
            dtg_OtrasInver.DataSource = Nothing

            ' The other-investments combo is filled with code "05". The grid's table is created
            ' and styled separately.
            RdtOInver = OTRASINVER.llenarCmb_OtrasInver("05", cmb_OtrasInv).Table
            RdtOtrasInver = OTRASINVER.GrillaOtrasInver
            OTRASINVER.EstiloGrillaOtrasInver(dtg_OtrasInver, RdtOtrasInver)

        Catch ex As Exception
            ' The error is only reported, and the Load handler goes on to the mode branches and
            ' validation with whatever was filled before the failure.
            MsgBox("Error: " & ex.Message)
        End Try
    End Sub
#End Region

#Region "Modificacion"
    ''' <summary>
    ''' Fills every section of the form from the record keyed by ClaveCatastralModi, using ObjModi
    ''' and a new Clas_ModificacionRural. It ends by storing the CopiarDataTable results for
    ''' edifications, blocks and other investments in dtEdifOrig, dtbloqOrig and dtOInvOrig.
    ''' </summary>
    Private Sub Load_modificacionUrbano(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Objclassmodi As New Clas_ModificacionRural
        lbl_claveCatastralVisible.Text = ClaveCatastralModi
        ObjModi.ClaveCatastralModi = ClaveCatastralModi
        ':::::::::::clave catastral
        Uc_Cabecera1.btn_nuevo.Visible = False

        Try
            '*******Clave catastral***************************************************************
            Objclassmodi.ClaveCatastral = ClaveCatastralModi
            '*******Modificacion de clave catastral*******************************
            TipoPH = ObjModi.Fnc_ClaveCatastral(Div_Politica1.txt_parrq, txt_zona, _
                                                txt_sector, txt_manzana, txt_predio, txt_PHorz)
            ' If Fnc_ClaveCatastral returns Nothing, Trim throws and the outer Catch ends the
            ' whole load with the generic message.
            TipoPH = TipoPH.Trim
            '**************Analasis de Alicuotas*****************************************
            '*******Interpretacion de case tipoph******************************************     
            If TipoPH <> "0" And TipoPH IsNot Nothing And _
            TipoPH <> "" And TipoPH <> "M" Then

                ' "0", "" and "M" skip this block and leave PropHorizontal as it was. "1" fills
                ' the share boxes and takes PropHorizontal from Alicuotas. "2" sets it True
                ' without filling them. Any other code fills them and forces True; for example,
                ' "3" ends with the share boxes filled and PropHorizontal True.
                If TipoPH = "1" Then
                    PropHorizontal = Objclassmodi.Alicuotas(txt_ALTerrPrivado, txt_ALTerrCompar, txt_ALEdifPrivado, txt_ALEdifCompar, cmb_Alicuotas)

                ElseIf TipoPH = "2" Then
                    PropHorizontal = True
                Else
                    PropHorizontal = Objclassmodi.Alicuotas(txt_ALTerrPrivado, txt_ALTerrCompar, txt_ALEdifPrivado, txt_ALEdifCompar, cmb_Alicuotas)
                    PropHorizontal = True
                End If
            End If

            rbt_ALDecimal.Checked = True

            ' Receives the trimmed code, including the values that skipped the share block.
            Call PH_Changed(TipoPH)

            '*********************************************************************************************
            'Procedimientois para actualizacion catastral Hasta aqui*********************************
            Call ObjModi.Fnc_ubicacion(txt_sitio, txt_Nombre_Calle, txt_Auxsitio, txt_auxCalle)
            '_____Propietario:::::::::::::::::::::::::::::::'''''''
            Dim resultTipoOrg As String = ObjModi.Fnc_propietario(cmb_tipoOrg, txt_ProApellidos, _
                                                                    txt_proNombres, txt_ProRuc, txt_ProTelf, _
                                                                    txt_ProMail, txt_ProCiudad, txt_ProDireccion, txt_auxPro)
            'verifica si es organizacion
            If resultTipoOrg = "Org" Then
                Temp_RUC = ""
                Temp_Cedula = ""
                ' Both branches clear the temporary ID values. Only an organization owner also
                ' checks rbt_org1.
                rbt_org1.Checked = True

            Else
                Temp_RUC = ""
                Temp_Cedula = ""
            End If

            'validacion2
            If txt_ProRuc.Text = "0000000000" Or txt_ProRuc.Text = "0000000000000" Then
                txt_ProRuc.Text = ""
                txt_ProRuc.Enabled = True
                btn_ModiCedula.Enabled = False

            Else
                txt_ProRuc.Enabled = False
                btn_ModiCedula.Enabled = True
            End If

            'control representante legal  
            Dim r As Boolean = ObjModi.Fnc_RepresentanteLegal(txt_RlApellidos, _
                                                            txt_Rlnombres, txt_RlRuc, txt_RlDireccion)

            ' The representative's ID is cleared only for the ten-zero form. If
            ' Fnc_RepresentanteLegal returns False, the box stays editable whatever it holds.
            If r = True Then ''si el proceso es valido
                'Validacion1
                If txt_RlRuc.Text = "0000000000" Then
                    txt_RlRuc.Text = ""
                    txt_RlRuc.Enabled = True
                    btn_Mod_CedRL.Enabled = False
                Else
                    txt_RlRuc.Enabled = False
                    btn_Mod_CedRL.Enabled = True
                End If
            Else
                txt_RlRuc.Enabled = True
                btn_Mod_CedRL.Enabled = False
            End If

            'valida si el propiertio es desconoido
            Call ObjModi.Fnc_DatosPrinc(txt_CodAnterior, txt_numeroU, txt_ProANombres)

            ' An empty ID shows "Propietario desconocido", and an ID starting with "00" shows
            ' "Cédula incorrecta".
            If txt_ProRuc.Text <> "" Then
                If txt_ProRuc.Text.StartsWith("00") Then
                    lbl_alertaCiudadano.Text = "Cédula incorrecta"
                    lbl_alertaCiudadano.Visible = True
                Else
                    lbl_alertaCiudadano.Visible = False
                End If
            Else
                ' All-zero owner IDs also reach this branch, because they were blanked above; for
                ' example, "0000000000" ends as an unknown owner, not as an incorrect ID.
                lbl_alertaCiudadano.Text = "Propietario desconocido"
                lbl_alertaCiudadano.Visible = True
            End If

            'rellenar datos del terreno

            Call Objclassmodi.Cons_Localizacion(txt_CTopografica, txt_FotoAerea, txt_Otros,
                                                     txt_CoordEste, txt_CoordNorte, txt_LNorte,
                                                     txt_LSur, txt_LEste, txt_LOeste)

            ' Areas, frontage, relative depth and form factor go into the same boxes that
            ' Load_Urbano shows or hides by parcel type.
            Call Objclassmodi.Cons_Areas(txt_AreaTotal, txt_AreaConst, txt_FrentePrincipal, txt_FondoRelativo, txt_FactorFf)



            Call Objclassmodi.Cons_Dominio(rbt_Publico, rbt_Privado, rbt_EscrSi, rbt_EscrNo,
                                            txt_Notaria, msk_FechaNotaria, txt_Lugar, txt_RPropiedad, msk_FechaProp, lst_EscrNO)
            Call Objclassmodi.TrasDominio(lst_TrasDominio)

            ' dtBloques now refers to the same table the blocks query returned.
            dtBloquesAux = Objclassmodi.Cons_bloques(dtg_Bloques, txt_NBloques)
            dtBloques = dtBloquesAux

            Call ObjModi.Fnc_tERRENOS(lst_Ocupacion, lst_CaracSuelo, lst_topografia, lst_localizacion, lst_forma)
            Call ObjModi.Fnc_InfraServ(lst_viasUso, lst_ViasMaterial, ckl_EElectrica, Ckl_Aguas, lst_alcantarillado, _
                                        Ckl_Otros, txt_EEmedidor, txt_Amedidor, lbl_med1, lbl_med2)

            '*************Uso de Suelos******************************

            DtSuelo = ObjModi.Fnc_UsoSuelos
            ' When no land-use data is returned, an empty table with Load_Urbano's schema is used,
            ' so the handlers below always get a table.
            If DtSuelo Is Nothing Then
                ''''''''''''''''''Uso de Suelos'''''''''''''''''''''''''''

                DtSuelo = New DataTable
                DtSuelo.Columns.Add("CodigoPadre")
                DtSuelo.Columns.Add("codigo")
                DtSuelo.Columns.Add("nombre")
                DtSuelo.Columns.Add("coeficiente")

            End If
            ' The four land-use handlers are called directly, so they run for the current
            ' selections even though no selection actually changed.
            cmb_USconsumo_SelectedIndexChanged(sender, e)
            cmb_USgestion_SelectedIndexChanged(sender, e)
            cmb_USintercambio_SelectedIndexChanged(sender, e)
            cmb_USproduccion_SelectedIndexChanged(sender, e)
            '*************************************************************************************************
            Dim Clasdtmodi As New Clas_RepGeneralurbano
            Call datatablemodis(ArrOriginal)
            'inmueble
            Try

                ' Edifications are loaded only for a positive block count taken from the loaded
                ' record. For zero the edification tab stays disabled, and non-numeric text throws
                ' into the inner Catch.
                If CDbl(txt_NBloques.Text) > 0 Then
                    Call Carga_Edificaciones()
                    '************************Control de cons******************************************************************
                    DtEdificacion = ObjModi.Fnc_Edificacion("U")
                    '********************************************************************************************************
                    '********Datatable auxiliar para carar los datos de los comboBox del bloque 
                    Dim dtAux_Edadedf As DataTable = ObjModi.Fnc_EdadEdificacion

                    'se cargar los datos de los controles datepackage
                    For f As Short = 0 To dtAux_Edadedf.Rows.Count - 1
                        ' Columns 1, 2, 3 and 5 of each row go into the boxes, and column 0 is
                        ' passed to each field handler. Each pass overwrites the boxes, so after
                        ' the loop they hold the last row's values.
                        txt_EAños.Text = dtAux_Edadedf.Rows(f).Item(1)
                        txt_EdReparacion.Text = dtAux_Edadedf.Rows(f).Item(2)
                        txt_Npisos.Text = dtAux_Edadedf.Rows(f).Item(3)
                        txt_porcAReparar.Text = dtAux_Edadedf.Rows(f).Item(5)


                        Fnc_txt_Eaños(txt_EAños, dtAux_Edadedf.Rows(f).Item(0))
                        Fnc_txt_EdReaparacion(txt_EdReparacion, dtAux_Edadedf.Rows(f).Item(0))
                        Fnc_txt_Npisos(txt_Npisos, dtAux_Edadedf.Rows(f).Item(0), False)
                        Fnc_txt_PorcentajeReparacion(txt_porcAReparar, dtAux_Edadedf.Rows(f).Item(0))

                        flagModiNpisos = "paso"

                    Next
                    ' The block combo is refreshed once, after every edification row has been
                    ' processed.
                    Call cmb_Edbloques_SelectedIndexChanged(sender, e)
                    ' The saved tables are taken after all edification data is loaded, under the
                    ' names "EdifOriginal" and "bloques".
                    dtEdifOrig = Clasdtmodi.CopiarDataTable("EdifOriginal", DtEdificacion)
                    dtbloqOrig = Clasdtmodi.CopiarDataTable("bloques", dtBloques)
                Else
                    Pag_edificacion.Enabled = False
                End If

            Catch ex As Exception
                ' This inner Catch keeps an edification failure local, so observations and other
                ' investments still load.
                MsgBox("Error en la Aplicación al mostrar los datos, Consulte con el Administrador", MsgBoxStyle.Exclamation)
            End Try
            '***********************************' analisis de datos------->Observaciones
            ObjModi.Fnc_Observaciones(txt_Observaciones, chk_Dimensiones, chk_Desconoce, chk_OtraFuente,
            chk_LindSi, chk_LindNo, txt_NuevoBloque, chk_NuevoBloque, nup_Ampliacion, chk_Ampliacion,
            frm_EnConstruccion, txt_NBloques.Text, rbt_supEscritura, rbt_SupPropietario, rbt_SupCart)

            'acá cargar  otras Inversiones
            RdtOtrasInver = Objclassmodi.OtrasInversiones(dtg_OtrasInver, gridInOInv)
            ' The other-investments table is saved under "OinvOriginal" right after it is loaded.
            dtOInvOrig = Clasdtmodi.CopiarDataTable("OinvOriginal", RdtOtrasInver)


        Catch ex As Exception
            ' Any failure outside the edification block ends the load here, leaving the later
            ' sections unfilled.
            MsgBox("Error en la Aplicación al mostrar los datos, Consulte con el Administrador", MsgBoxStyle.Exclamation)
        End Try

    End Sub
#End Region

#Region "Validaciones de todos  los campos"

    ''' <summary>
    ''' Runs ValidarTxtVacio on the required boxes through the ErrorVacio provider. It then calls
    ''' each field's Validated or TextChanged handler directly, so their checks apply to the loaded
    ''' or empty values without the user editing anything.
    ''' </summary>
    Private Sub validarTodos(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '___________error vacios:::::::::::::::::::
        Call ValidarTxtVacio(txt_zona, ErrorVacio)
        Call ValidarTxtVacio(txt_sector, ErrorVacio)
        Call ValidarTxtVacio(txt_manzana, ErrorVacio)
        Call ValidarTxtVacio(txt_predio, ErrorVacio)
        Call ValidarTxtVacio(txt_PHorz, ErrorVacio)
        ' Site and street are exempt only when PropHorizontal is True and TipoPH is "1" or "3";
        ' for example, TipoPH "2" still requires both. In "Ing" mode nothing in this load sets
        ' TipoPH or PropHorizontal, so the branch depends on whatever values they already hold.
        If PropHorizontal = True And (TipoPH = "1" Or TipoPH = "3") Then
            ErrorVacio.SetError(txt_sitio, "")
            ErrorVacio.SetError(txt_Nombre_Calle, "")
        Else
            Call ValidarTxtVacio(txt_sitio, ErrorVacio)
            Call ValidarTxtVacio(txt_Nombre_Calle, ErrorVacio)
        End If

        ' These boxes are checked as text, not as list selections, so they are expected to reflect
        ' the matching terrain and infrastructure lists.
        Call ValidarTxtVacio(txt_ocupacion, ErrorVacio)
        Call ValidarTxtVacio(txt_topografia, ErrorVacio)
        Call ValidarTxtVacio(txt_localizacion, ErrorVacio)
        Call ValidarTxtVacio(txt_forma, ErrorVacio)
        Call ValidarTxtVacio(txt_víasUso, ErrorVacio)
        Call ValidarTxtVacio(txt_Viasmaterial, ErrorVacio)

        Call ValidarTxtVacio(txt_alcantarillado, ErrorVacio)
        Call ValidarTxtVacio(txt_CaracSuelo, ErrorVacio)

        Call ValidarTxtVacio(txt_ocupacion, ErrorVacio)

        '           ***********DatosI Urbanos ************************************************************************************************************************


        '___________frente principal______________________________________
        Call txt_FrentePrincipal_Validated(sender, e)
        '___________Layers::::::::::::::::::::::::::::::::::::::
        Call txt_LEste_Validated(sender, e)
        ' The four boundary handlers run in the order east, north, south, west.
        Call txt_LNorte_Validated(sender, e)
        Call txt_LSur_Validated(sender, e)
        Call txt_LOeste_Validated(sender, e)

        '________Dominios ubicados EN forma Horizontal::::::::::::::::::::::
        Call txt_Dominio_TextChanged(sender, e)
        ' The ownership and transfer handlers are TextChanged handlers called directly, while the
        ' notary and registry fields below use Validated handlers.
        Call txt_TransDominio_TextChanged(sender, e)
        '_________Dominios ubicados EN forma vertical:::::::::::::::::::::::
        Call txt_Notaria_Validated(sender, e)
        ' Notary, registry, place and both masked dates are validated in that order.
        Call txt_RPropiedad_Validated(sender, e)
        Call txt_Lugar_Validated(sender, e)
        Call msk_FechaNotaria_Validated(sender, e)
        Call msk_FechaProp_Validated(sender, e)
        '___________Escrituras::::::::::::::::::::::::::::::::
        Call txt_EscrituraNo_TextChanged(sender, e)
        ' The deed handlers run before the total area check, which is the last step.
        Call txt_Escritura_TextChanged(sender, e)
        '    ********************************área total*****::::::::::::::::::::::::::::::::
        Call txt_AreaTotal_Validated(sender, e)
    End Sub
#End Region

#End Region

End Class
