' Sets up the property-record form, either blank for a new entry or filled from a stored record,
' and checks the cadastral-code fields as the user leaves them. loadRural creates the helper
' objects, resets fields and changes labels by tipoPredio. It then fills the combos, lists and
' grids from those helpers and ends with validarTodos and AsignarEventos. loadRuralModif uses the
' key in ClaveCatastralModi to load every tab through ObjModi and MODIFICAR, and it copies each
' loaded DataTable so that later edits can be compared with the stored data. The other handlers
' send keystrokes to Validarnumeros and check the code fields; the allowed zone range depends on
' tipoPredio.
Imports System.Windows.Forms.Form
Imports System.Windows.Forms

Imports LybraVb

Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Prepares the form for a new entry. The helper objects are created before the Try block. Any
    ''' exception inside it shows its message and skips every step after the failing one, so the
    ''' form is left only partly set up.
    ''' </summary>
    Sub loadRural(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each call replaces all seven helper objects, so nothing is carried over from earlier
        ' instances.
        DATOSII = New Clas_DatosII
        LISTAS = New Clas_UrbanoRural
        TERRENOS = New Clas_SeleccionRural1
        INVERSIONES = New Clas_InversionesPermanentes
        OTRASINVER = New Clas_OtrasInversiones
        VAL_RURAL = New Clas_ValoracionRural
        SAVE_RURAL = New Clas_IngresoU_R
        Try


            ' Default values for a new record; in modify mode loadRuralModif overwrites them with
            ' the stored data.
            rbt_Privado.Checked = True
            txt_Dominio.Text = 2
            grp_RepLegal.Enabled = False
            btn_ModiCedula.Enabled = False
            btn_Mod_CedRL.Enabled = False

            Temp_Cedula = ""
            Temp_RUC = ""

            txt_MCTotalSup.Text = 0
            txt_RTotalSup.Text = 0
            txt_Nombre_Calle.Text = "" : txt_sitio.Text = ""
            ' A maximum length of 10 is the same value rbt_org1_CheckedChanged sets for a person;
            ' choosing an organisation raises it to 13.
            txt_ProRuc.MaxLength = 10
            txt_Escritura.Text = ""
            rbt_org2.Checked = True

            indicePag = -1


            ' Only "Urbano" and "Rural" are handled. Any other value leaves these labels and
            ' txt_zona as the designer set them. The defaults "01" and "51" fall inside the ranges
            ' txt_zona_Validated enforces: 50 or less for urban, above 50 for rural.
            If tipoPredio = "Urbano" Then
                lbl_SitioUrbano.Visible = True
                lbl_calleU.Visible = True
                lbl_numerU.Visible = True
                txt_numeroU.Visible = True
                txt_zona.Text = "01"
                gpb_TipoConst.Visible = False

            ElseIf tipoPredio = "Rural" Then
                lbl_SitioRural.Visible = True
                lbl_nombreR.Visible = True
                txt_zona.Text = "51"
                lbl_PHoriz.Text = "División"
                lbl_ManzPolig.Text = "Polígono"
                gpb_TipoConst.Visible = True
                pan_Resumen.Visible = False
            End If
            ' The "D" format gives the long date pattern of the current culture.
            lbl_fecha.Text = Format((Date.Now), "D")

            'para deshabilitar las Fichas de provincia,canton y parroquia
            Div_Politica1.txt_prov.Enabled = False
            Div_Politica1.txt_canton.Enabled = False
            Div_Politica1.cmb_prov.Enabled = False
            Div_Politica1.cmb_canton.Enabled = False

            ' The parish is read once here, so later edits to txt_parrq do not change this value.
            parroquia = Div_Politica1.txt_parrq.Text
            '''validaciones para recibir los codigos del combos y bdd
            con.TipoBDD = Nombrebdd
            ' The database type and server must be set before the first EjecutaDataViewR call
            ' below.
            con.DataSource = servidor

            'se llena combo tipo de organización
            dv_TipoOrg = con.EjecutaDataViewR(SP.sp_TipoOrg())
            ' Binding to the view's Table binds the whole underlying table, so any row filter on
            ' the view is not applied to the combo.
            cmb_tipoOrg.DataSource = dv_TipoOrg.Table
            cmb_tipoOrg.DisplayMember = "TipOr_Descripcion"
            cmb_tipoOrg.ValueMember = "TipOr_Codigo"

            ' A second urban/rural split for the area fields. Urban shows the front and
            ' depth-factor fields and measures land in m2. Rural hides them, shows ground-floor
            ' occupancy and measures land in hectares.
            If tipoPredio.CompareTo("Urbano") = 0 Then 'determina el ingreso de un predio uraban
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
                lbl_OcupacionPB.Visible = False
                lbl_UnidadPB.Visible = False
                txt_OcupacionPB.Visible = False

            ElseIf tipoPredio.CompareTo("Rural") = 0 Then
                lbl_FrenteConst.Text = "Area de Construcción"
                lbl_UConstruc.Text = "m2"
                lbl_UTerreno.Text = "Ha"
                lbl_UFrenteP.Visible = False
                lbl_FrentePrincipal.Visible = False
                txt_FrentePrincipal.Visible = False
                ' Gives the hidden front field a numeric value instead of leaving it empty.
                txt_FrentePrincipal.Text = 0
                lbl_FactoFF.Visible = False
                lbl_FondoRelat.Visible = False
                lbl_UFondoR.Visible = False
                txt_FactorFf.Visible = False
                txt_FondoRelativo.Visible = False
                lbl_OcupacionPB.Visible = True
                lbl_UnidadPB.Visible = True
                txt_OcupacionPB.Visible = True
            End If


            'Se limpian las grillas
            dtg_Bloques.TableStyles.Clear()
            ' The grid styles are cleared so that the Estilo calls further down start from an
            ' empty collection each time the form loads.
            dtg_OtrasInver.TableStyles.Clear()
            dtg_RTerreno.TableStyles.Clear()
            dtg_ObrasInternas.TableStyles.Clear()
            dtg_Cultivos.TableStyles.Clear()

            'Datos de A.Construcción
            dtg_Bloques.AllowSorting = False
            dtBloques = New DataTable
            numFilasAnt = 0
            dtBloquesAux = New DataTable
            dtg_Bloques.Enabled = False ' Se deshabilita la grilla
            txt_NBloques.Text = "0"
            ' The block count starts at "0", so CrearBloque receives 0 and the block grid stays
            ' disabled until blocks are entered.
            dtBloques = DATOSII.CrearBloque(CShort(txt_NBloques.Text))


            lst_TrasDominio.Items.Clear()
            ' The same method fills two lists: "T" selects the transfer-of-ownership list and "E"
            ' the no-deed list. Each returned table is kept in its own field.
            dtTrasDomino = DATOSII.ListaTrasDominio(lst_TrasDominio, "T")

            lst_EscrNO.Items.Clear()
            dtEscritura = DATOSII.ListaTrasDominio(lst_EscrNO, "E")

            ' By default the deed panel is shown but disabled, and the no-deed panel is hidden.
            frmEscSi.Enabled = False : frmEscSi.Visible = True
            frmEscNo.Visible = False

            cmb_ZonaHomo.Items.Clear() : cmb_CSuelo.Items.Clear()
            ' The zone combo is filled from the canton text in Div_Politica1, so that control must
            ' already hold the canton when this line runs.
            RdvZonaHomo = TERRENOS.llenarCmb_ZonaHomogenea(Div_Politica1.txt_canton.Text, cmb_ZonaHomo)


            'Grilla RURAL
            RdtTerreno = New DataTable("R_TERRENOS")
            RdtTerreno = TERRENOS.GrillaTerrenos
            ' gridIni is reset for the empty terrain grid, and the caption tells the user that
            ' clicking a row deletes it.
            gridIni = 0 : dtg_RTerreno.CaptionText = "Para borrar dar clic sobre la fila"

            Rdt1 = New DataTable : Rdt2 = New DataTable : Rdt3 = New DataTable
            Rdt4 = New DataTable : RdtUSuelo = New DataTable

            lst_RTopografía.Items.Clear() : lst_RTipoRiesgos.Items.Clear() : lst_RFormaPredio.Items.Clear()
            lst_RErosion.Items.Clear() : lst_RDrenaje.Items.Clear() : cmb_RUsoSuelo.Items.Clear()

            'se llenan las listas de GB TERRENO RURAL
            Rdt1 = LISTAS.llenarlistas(lst_RTopografía, "06", "R", "T", "00", "")
            ' The terrain lists pass "T" as the fourth argument, and the infrastructure lists
            ' below pass "I". The same second-argument codes ("06", "07", "08", "11") appear in
            ' both groups, so that letter is what tells them apart.
            Rdt2 = LISTAS.llenarlistas(lst_RTipoRiesgos, "07", "R", "T", "00", "")
            Rdt3 = LISTAS.llenarlistas(lst_RFormaPredio, "08", "R", "T", "00", "")
            Rdt4 = LISTAS.llenarlistas(lst_RErosion, "11", "R", "T", "00", "")
            Rdt5 = LISTAS.llenarlistas(lst_RDrenaje, "12", "R", "T", "00", "")
            ' The land-use combo uses the three-argument form of llenarlistas with code "SR".
            RdtUSuelo = LISTAS.llenarlistas(cmb_RUsoSuelo, "SR", "R")

            Rdt6 = New DataTable : Rdt7 = New DataTable : Rdt8 = New DataTable
            Rdt9 = New DataTable
            lst_RPoblaciones.Items.Clear() : lst_RVias.Items.Clear()
            lst_RRiego.Items.Clear() : ckl_ServBasicos.Items.Clear()
            'se llenan las listas de GB INFRAESTRUCTURA RURAL
            Rdt6 = LISTAS.llenarlistas(lst_RPoblaciones, "11", "R", "I", "00", "")
            Rdt7 = LISTAS.llenarlistas(lst_RVias, "07", "R", "I", "00", "")
            Rdt8 = LISTAS.llenarlistas(lst_RRiego, "06", "R", "I", "00", "")

            ' The checked list of basic services is filled the same way as the plain lists.
            Rdt9 = LISTAS.llenarlistas(ckl_ServBasicos, "08", "R", "I", "00", "")

            'EDIFICACION
            Pag_edificacion.Enabled = False

            'INVERSIONES CULTIVOS PERMANENTES Y TEMPORALES
            RdtCultivos = New DataTable : RdtGrupo = New DataTable : cmb_MCDenominacion.Items.Clear()
            RdtCultivos = INVERSIONES.GrillaCultivos 'llena los campos del datagrid CULTIVOS
            RdtGrupo = INVERSIONES.LlenarGrupo() 'LLena el combo cmb_CTGrupo
            RdtClasif = INVERSIONES.LlenarClasificacion() 'llena el combo CMB_MCClasif
            RdtDenomin = INVERSIONES.LlenarCultivos(cmb_MCDenominacion)

            ' Setting index 0 expects LlenarCultivos to have added at least one item. On an empty
            ' combo this assignment throws, and the outer Catch skips the rest of the setup. The
            ' same holds at the other SelectedIndex = 0 lines.
            cmb_MCDenominacion.SelectedIndex = 0
            gridInMC = 0

            'INVERSIONES RURAL OBRAS INTERNAS
            RdtObrasInt = New DataTable : RdtConcepto = New DataTable : cmb_OIConcepto.Items.Clear()
            RdtObrasInt = INVERSIONES.GrillaObrasInt 'Llena los campos del datagrid OBRAS INTERNAS
            RdtConcepto = INVERSIONES.TipoObraInt("", cmb_OIConcepto, "O") 'LLena el combo cmb_OIConcepto
            cmb_OIConcepto.SelectedIndex = 0
            gridInOI = 0
            ' The conservation list is filled separately from the concept combo above.
            INVERSIONES.llenaCmbOIConserv(lst_OIConservacion)


            'OTRAS INVERSIONES
            'datatable y combo de Otras Verificaciones
            RdtOInver = New DataTable : RdtOtrasInver = New DataTable : cmb_OtrasInv.Items.Clear()
            ' llenarCmb_OtrasInver returns a view; only its underlying table is kept.
            RdtOInver = OTRASINVER.llenarCmb_OtrasInver("05", cmb_OtrasInv).Table
            RdtOtrasInver = OTRASINVER.GrillaOtrasInver

            'Ingreso al Datagrid
            dtg_Bloques.DataSource = Nothing
            ' Every grid is unbound before the Estilo calls below pair each grid with the table
            ' built for it above. Those calls must therefore come after all the table assignments.
            dtg_OtrasInver.DataSource = Nothing
            dtg_ObrasInternas.DataSource = Nothing
            dtg_Cultivos.DataSource = Nothing
            dtg_RTerreno.DataSource = Nothing

            DATOSII.Estilo_GrillaBloque(dtg_Bloques, dtBloques)
            OTRASINVER.EstiloGrillaOtrasInver(dtg_OtrasInver, RdtOtrasInver)
            TERRENOS.EstiloGrillaTerrenos(dtg_RTerreno, RdtTerreno)
            INVERSIONES.EstiloGrillaObrasInternas(dtg_ObrasInternas, RdtObrasInt)
            INVERSIONES.EstiloGrillaCultivos(dtg_Cultivos, RdtCultivos)
            dtg_OtrasInver.Enabled = True

            cmb_Alicuotas.SelectedIndex = 0

            ' Numbers the tab pages 1 to 6 for keyboard tab order.
            pag_DatosI.TabIndex = 1
            pag_DatosII.TabIndex = 2
            pag_TerrenoInfra.TabIndex = 3
            pag_Inversiones.TabIndex = 4
            Pag_edificacion.TabIndex = 5
            pag_OtrasInver.TabIndex = 6

            ' These two calls run last, after every control holds its starting content;
            ' AsignarEventos receives the whole form.
            validarTodos(sender, e)
            AsignarEventos(Me)

        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a stored record for editing or viewing. The outer Try covers the whole load and shows
    ''' a generic message on any failure. The edification section has its own Try, so a failure
    ''' there does not stop the other-investments step or the profile check that follow.
    ''' </summary>
    Sub loadRuralModif(ByVal sender As Object, ByVal e As System.EventArgs)
        Div_Politica1.Enabled = False 'para deshabilitar la Fichas de provincia,canton y parroquia
        ' The key fields are locked because they identify the record being edited.
        txt_zona.Enabled = False : txt_sector.Enabled = False
        txt_manzana.Enabled = False : txt_predio.Enabled = False : txt_PHorz.Enabled = False
        txt_ProApellidos.Focus()

        ' The same key is given to the label, CodigoPredial, ObjModi and MODIFICAR before any
        ' query runs.
        lbl_claveCatastralVisible.Text = ClaveCatastralModi 'muestra la clave Catastral en la parte superior de la pantalla
        CodigoPredial = ClaveCatastralModi
        ObjModi.ClaveCatastralModi = ClaveCatastralModi
        MODIFICAR.ClaveCatastral = ClaveCatastralModi

        'carga de datos generales
        grp_trasladodominio.Visible = True : grp_prop.BackColor = Color.LightSteelBlue

        Try
            ' Fnc_ClaveCatastral fills the key text boxes and returns a horizontal-property code,
            ' which is trimmed before the checks below.
            TipoPH = ObjModi.Fnc_ClaveCatastral(Div_Politica1.txt_parrq, txt_zona, txt_sector, txt_manzana, txt_predio, txt_PHorz)
            TipoPH = TipoPH.Trim
            ' The block runs for any code except "0". "1" loads the shares through Alicuotas. "2"
            ' sets PropHorizontal to True without loading shares. Any other code, for example "3",
            ' loads the shares and then overwrites the result with True. For "0", PropHorizontal
            ' keeps whatever value it already had.
            If TipoPH <> "0" Or TipoPH Is Nothing Or TipoPH = "" Then
                If TipoPH = "1" Then
                    PropHorizontal = MODIFICAR.Alicuotas(txt_ALTerrPrivado, txt_ALTerrCompar, txt_ALEdifPrivado, txt_ALEdifCompar, cmb_Alicuotas)
                ElseIf TipoPH = "2" Then
                    PropHorizontal = True
                Else
                    PropHorizontal = MODIFICAR.Alicuotas(txt_ALTerrPrivado, txt_ALTerrCompar, txt_ALEdifPrivado, txt_ALEdifCompar, cmb_Alicuotas)
                    PropHorizontal = True
                End If
            End If
            rbt_ALDecimal.Checked = True
            PH_Changed(TipoPH)

            ObjModi.Fnc_ClaveCatastral(Div_Politica1.txt_parrq, txt_zona, txt_sector, txt_manzana, txt_predio, txt_PHorz)
            ObjModi.Fnc_ubicacion(txt_sitio, txt_Nombre_Calle, txt_Auxsitio, txt_auxCalle)
            Dim TipoPropietario As String
            ' When the owner type is "Org" and rbt_org1 was unchecked, checking it raises
            ' rbt_org1_CheckedChanged. That handler enables txt_ProRuc and disables
            ' btn_ModiCedula, and the ID check below runs afterwards and sets both controls again
            ' for the loaded ID.
            TipoPropietario = ObjModi.Fnc_propietario(cmb_tipoOrg, txt_ProApellidos, txt_proNombres, txt_ProRuc, txt_ProTelf, txt_ProMail, txt_ProCiudad, txt_ProDireccion, txt_auxPro)
            If TipoPropietario = "Org" Then
                Temp_RUC = ""
                Temp_Cedula = ""
                rbt_org1.Checked = True
            Else
                Temp_RUC = ""
                Temp_Cedula = ""
            End If

            ' An all-zero ID of 10 or 13 digits counts as no ID. It is cleared and left editable,
            ' and the edit button stays off. Any other ID is locked and can be changed only
            ' through btn_ModiCedula.
            If (txt_ProRuc.Text = "0000000000") Or (txt_ProRuc.Text = "0000000000000") Then
                txt_ProRuc.Text = ""
                txt_ProRuc.Enabled = True
                btn_ModiCedula.Enabled = False
            Else
                txt_ProRuc.Enabled = False
                btn_ModiCedula.Enabled = True
            End If

            ' Fnc_RepresentanteLegal returns whether a legal representative was found. The same
            ' all-zero rule applies, but only to a 10-digit ID. When none is found, the ID box is
            ' left open for entry.
            If ObjModi.Fnc_RepresentanteLegal(txt_RlApellidos, txt_Rlnombres, txt_RlRuc, txt_RlDireccion) Then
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

            ObjModi.Fnc_DatosPrinc(txt_CodAnterior, txt_numeroU, txt_ProANombres)

            ' This check runs after the all-zero clearing, so a stored "0000000000" shows
            ' "Propietario desconocido". Any other ID starting with "00" shows "Cédula
            ' incorrecta".
            If txt_ProRuc.Text <> "" Then
                If txt_ProRuc.Text.StartsWith("00") Then
                    lbl_alertaCiudadano.Text = "Cédula incorrecta"
                    lbl_alertaCiudadano.Visible = True
                Else
                    lbl_alertaCiudadano.Visible = False
                End If
            Else
                lbl_alertaCiudadano.Text = "Propietario desconocido"
                lbl_alertaCiudadano.Visible = True
            End If

            '************** DATOS II ******** '
            'carga Ubicación
            MODIFICAR.ClaveCatastral = ClaveCatastralModi
            ' The key is set again on MODIFICAR just before the Datos II queries.
            MODIFICAR.Cons_Localizacion(txt_CTopografica, txt_FotoAerea, txt_Otros, txt_CoordEste, txt_CoordNorte _
                                        , txt_LNorte, txt_LSur, txt_LEste, txt_LOeste)

            'carga Areas
            MODIFICAR.Cons_Areas(txt_AreaTotal, txt_AreaConst, txt_OcupacionPB, txt_FondoRelativo, txt_FactorFf)

            'carga Dominio
            MODIFICAR.Cons_Dominio(rbt_Publico, rbt_Privado, rbt_EscrSi, rbt_EscrNo, txt_Notaria, msk_FechaNotaria _
                                   , txt_Lugar, txt_RPropiedad, msk_FechaProp, lst_EscrNO)

            'carga Observaciones
            MODIFICAR.Cons_Observ(txt_Observaciones, rbt_supEscritura, rbt_SupPropietario, Nothing)

            'carga Trasladados de Dominio
            MODIFICAR.TrasDominio(lst_TrasDominio)

            'carga Datos Bloques
            dtBloquesAux = MODIFICAR.Cons_bloques(dtg_Bloques, txt_NBloques)
            ' dtBloques and dtBloquesAux refer to the same table returned by Cons_bloques.
            dtBloques = dtBloquesAux

            '***** terreno rural *****'
            'llena la grilla y total
            Dim objcopiarDT As New Clas_RepGeneralurbano

            ' Fills the terrain grid and its total. The copy made next keeps the rows as loaded,
            ' before the user edits them.
            RdtTerreno = MODIFICAR.Terrenos(dtg_RTerreno, gridIni, txt_RTotalSup)
            'Copia el Datable
            dtTerrOrig = objcopiarDT.CopiarDataTable("TerrRuralOriginal", RdtTerreno)

            'capturar los almacenados para luego modificarlos y guardarlos
            MODIFICAR.DescripcionTerreno(lst_RTopografía, lst_RErosion, lst_RTipoRiesgos, lst_RFormaPredio, lst_RDrenaje)
            ' Selects the stored description and infrastructure entries in lists that loadRural
            ' already filled.
            MODIFICAR.InfraServ(lst_RPoblaciones, lst_RVias, lst_RRiego, ckl_ServBasicos)

            '*************** Inversiones  **************
            'Cultivos
            RdtCultivos = MODIFICAR.Cultivos(dtg_Cultivos, gridInMC, txt_MCTotalSup)
            'Copia el Datable
            dtCultivOrig = objcopiarDT.CopiarDataTable("CultivosOriginal", RdtCultivos)

            'obras internas y conservacion
            RdtObrasInt = MODIFICAR.ObrasInternas(dtg_ObrasInternas, gridInOI)
            'Copia Datable
            dtObIntOrig = objcopiarDT.CopiarDataTable("ObrasInterOriginal", RdtObrasInt)

            '************** Edificación **************
            'lleno el arreglo inicial del datatable para detectar si se hizo un cambio al momento de guardar
            datatablemodis(ArrOriginal)
            ' Errors while loading the edification are caught here, so the steps after this block
            ' still run.
            Try
                ' The text is compared with 0 by numeric conversion. Empty or non-numeric text
                ' throws and is caught by the Catch just below.
                If txt_NBloques.Text > 0 Then
                    Carga_Edificaciones()
                    Dim dtEdaddeEdifRural As DataTable
                    Dim i As Int16
                    ' Each row of the age table holds the block number in column 0, then years,
                    ' repair age, floors, construction type (column 4) and repair percentage
                    ' (column 5).
                    DtEdificacion = ObjModi.Fnc_Edificacion("R")

                    dtEdaddeEdifRural = ObjModi.Fnc_EdadEdificacion

                    For i = 0 To dtEdaddeEdifRural.Rows.Count - 1

                        'carga Datos de Edificación por bloque
                        txt_EAños.Text = dtEdaddeEdifRural.Rows(i).Item(1)
                        txt_EdReparacion.Text = dtEdaddeEdifRural.Rows(i).Item(2)
                        txt_Npisos.Text = dtEdaddeEdifRural.Rows(i).Item(3)
                        txt_porcAReparar.Text = dtEdaddeEdifRural.Rows(i).Item(5)
                        ' ArrTipoconstr is indexed by block number, so a block number past the end
                        ' of the array throws and ends the loop through the inner Catch.
                        ArrTipoconstr.SetValue(dtEdaddeEdifRural.Rows(i).Item(4), CInt(dtEdaddeEdifRural.Rows(i).Item(0)))
                        cmb_RTipoConst.Text = ArrTipoconstr.GetValue(CInt(dtEdaddeEdifRural.Rows(i).Item(0)))

                        ' The same text boxes are reused for each row; these calls pass each value
                        ' with its block number. After the loop the boxes show the last row.
                        Fnc_txt_Eaños(txt_EAños, dtEdaddeEdifRural.Rows(i).Item(0))
                        Fnc_txt_EdReaparacion(txt_EdReparacion, dtEdaddeEdifRural.Rows(i).Item(0))
                        Fnc_txt_Npisos(txt_Npisos, dtEdaddeEdifRural.Rows(i).Item(0), False)
                        Fnc_txt_PorcentajeReparacion(txt_porcAReparar, dtEdaddeEdifRural.Rows(i).Item(0))

                        flagModiNpisos = "paso"

                    Next
                    ' Calling the selection handler directly refreshes the edification page for
                    ' the block currently selected.
                    cmb_Edbloques_SelectedIndexChanged(sender, e)
                    'Copia el Datable
                    dtbloqOrig = objcopiarDT.CopiarDataTable("bloques", dtBloques)
                    dtEdifOrig = objcopiarDT.CopiarDataTable("EdifOriginal", DtEdificacion)
                Else
                    Pag_edificacion.Enabled = False
                End If

            Catch ex1 As Exception
                MsgBox("Error en la Aplicación al mostrar los datos, Consulte con el Administrador", MsgBoxStyle.Exclamation)
            End Try

            '*** OTRAS INVERSIONES ***
            RdtOtrasInver = MODIFICAR.OtrasInversiones(dtg_OtrasInver, gridInOInv)
            'Copia el Datable
            dtOInvOrig = objcopiarDT.CopiarDataTable("OinvOriginal", RdtOtrasInver)

            ' New and Print are hidden in modify mode. The "Consultas" profile then shows Print
            ' again and hides Save.
            Uc_Cabecera1.btn_nuevo.Visible = False
            Uc_Cabecera1.btn_imprimir.Visible = False

            ' The read-only profile disables every data page and group so that nothing can be
            ' edited.
            If perfil = "Consultas" Then
                'deshabilitar paginas
                pag_DatosI.Enabled = False 'datos I
                pag_DatosII.Enabled = False 'datos II
                gpb_TipoConst.Enabled = False
                TabPage2.Enabled = False
                TabPage3.Enabled = False
                grp_Instalaciones.Enabled = False
                pag_Inversiones.Enabled = False 'inversiones2
                pag_OtrasInver.Enabled = False
                pag_TerrenoInfra.Enabled = False 'terreno infraestructura

                Uc_Cabecera1.btn_imprimir.Visible = True
                Uc_Cabecera1.btn_grabar.Visible = False
                Uc_Cabecera1.btn_nuevo.Visible = False

                Uc_Cabecera1.btn_salir.Visible = True

            End If

        Catch ex As Exception
            MsgBox("Error en la Aplicación al mostrar los datos, Consulte con el Administrador", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on both checking and unchecking. Names and ID are cleared only when the action is
    ''' "Ing". Choosing an organisation allows a 13-character ID and enables the
    ''' legal-representative group. Choosing a person allows 10 characters and forces private
    ''' ownership. MaxLength limits only typing, so a longer ID already in the box is not cut. The
    ''' handler always ends with the ID box enabled and btn_ModiCedula disabled.
    ''' </summary>
    Private Sub rbt_org1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_org1.CheckedChanged
        If Not (Local_AcciónPredialFicha = "Ing") = True Then
        Else
            txt_ProApellidos.Text = ""
            txt_proNombres.Text = ""
            txt_ProRuc.Text = ""
        End If
        If rbt_org1.Checked = True Then
            cmb_tipoOrg.Visible = True
            lbl_tipoOrg.Visible = True
            txt_ProRuc.MaxLength = 13
            TipoOrg = "institucion"
            grp_RepLegal.Enabled = True
        Else
            cmb_tipoOrg.Visible = False
            lbl_tipoOrg.Visible = False
            txt_ProRuc.MaxLength = 10
            TipoOrg = "persona"
            grp_RepLegal.Enabled = False
            rbt_Privado.Checked = True
        End If
        txt_ProRuc.Enabled = True
        btn_ModiCedula.Enabled = False
    End Sub

#Region " KEYPRESS PARA VALIDAR VALORES NUMERICOS "
    ''' <summary>
    ''' Every key field and both ID boxes send their keystrokes to the same Validarnumeros routine.
    ''' </summary>
    Private Sub txt_zona_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_zona.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_sector_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_sector.KeyPress
        Validarnumeros(e)
    End Sub
    Private Sub txt_manzana_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_manzana.KeyPress
        Validarnumeros(e)
    End Sub
    Private Sub txt_predio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_predio.KeyPress
        Validarnumeros(e)
    End Sub
    Private Sub txt_PHorz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_PHorz.KeyPress
        Validarnumeros(e)
    End Sub
    Private Sub txt_ProRuc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ProRuc.KeyPress
        Validarnumeros(e)
    End Sub
    Private Sub txt_RlRuc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_RlRuc.KeyPress
        Validarnumeros(e)
    End Sub
#End Region

#Region " VALIDATED PARA VALIDAR LAS FICHAS DE TEXTO "
    ''' <summary>
    ''' Valida_todo is given length 2, then the range is checked by tipoPredio. An empty field gets
    ''' the default ("01" urban, "51" rural) and the handler stops. In a rural record "12" is
    ''' rejected because 12 ≤ 50. In an urban record "50" passes and "51" is rejected. A rejected
    ''' value is cleared and focus returns, so leaving the empty field again puts in the default.
    ''' </summary>
    Private Sub txt_zona_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zona.Validated



        Valida_todo(txt_zona, 2)
        ValidarTxtValor(txt_zona, 0)
        'Controla el rango del código de zona según el tipo de predio.
        If tipoPredio = "Urbano" Then
            If txt_zona.Text = "" Then
                txt_zona.Text = "01"
                Valida_todo(txt_zona, 2)
                Exit Sub
            End If

            If CInt(txt_zona.Text) > 50 Then
                MsgBox("Código de Zona equivocado, debe ser MENOR o IGUAL a 50", MsgBoxStyle.Exclamation, "Código de Zona")
                txt_zona.Text = ""
                txt_zona.Focus()
            End If
        ElseIf tipoPredio = "Rural" Then
            If txt_zona.Text = "" Then
                txt_zona.Text = "51"
                Valida_todo(txt_zona, 2)
                Exit Sub
            End If
            If CInt(txt_zona.Text) <= 50 Then
                MsgBox("Código de Zona equivocado, debe ser MAYOR a 50", MsgBoxStyle.Exclamation, "Código de Zona")
                txt_zona.Text = ""
                txt_zona.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sector and block take length 2, while lot and horizontal-property take length 3. txt_PHorz
    ''' is not passed to ValidarTxtValor.
    ''' </summary>
    Private Sub txt_sector_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sector.Validated
        Valida_todo(txt_sector, 2)
        ValidarTxtValor(txt_sector, 0)
    End Sub
    Private Sub txt_manzana_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_manzana.Validated
        Valida_todo(txt_manzana, 2)
        ValidarTxtValor(txt_manzana, 0)
    End Sub
    Private Sub txt_predio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_predio.Validated
        Valida_todo(txt_predio, 3)
        ValidarTxtValor(txt_predio, 0)
    End Sub
    Private Sub txt_PHorz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_PHorz.Validated
        Valida_todo(txt_PHorz, 3)
    End Sub
    ''' <summary>
    ''' The empty-field check result goes into contValida. The key is rechecked through Valida_Clave
    ''' only for a new entry ("Ing").
    ''' </summary>
    Private Sub txt_sitio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sitio.Validated
        contValida = ValidarTxtVacioClave(txt_sitio, ErrorVacio)

        If Local_AcciónPredialFicha = "Ing" Then
            Valida_Clave(True)
        End If
    End Sub
#End Region


End Class
