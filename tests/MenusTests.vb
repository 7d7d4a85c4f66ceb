' Todos los menús desde el inicio: el usuario ingresa, padre se abre como en Frm_Ingreso.Main y
' cada opción visible de su perfil abre su ventana; el proceso de contribuyentes de los títulos.
Public Class MenusTests
    Inherits Prueba

    ' Lo que abre cada opción: "*" un diálogo, "!" un cuadro de mensaje, "-" cierra padre.
    Private Shared ReadOnly Ventanas As String() = {
        "PestañaUrbano: mnu_ingU", "PestañaRural: mnu_IngR",
        "Cat_Consulta: mnu_modU mnu_consU mnu_modR mnu_conR",
        "CatRep_General: mnu_modificaionGeneralUrbano mnu_modificaionGeneralRural mnu_ReporteGeneral",
        "Cat_ParamUsu: mnu_UsuariosSist", "Cat_ParamMunicipio: mnu_FichaReg", "Cat_ParamAdmDivPo: mnu_admiDivPp",
        "Cat_Auditoria: mnu_AuditoriaControl", "Cat_SacarRespaldos: mnu_respaldos",
        "Cat_ParamPrecioBase: Mnu_PrecioBase", "Cat_ParamDesTerU: mnu_Descteu", "Cat_ParamEdificacion: mnu_edifU mnu_edifR",
        "Cat_ParamTerRural: Mnu_DescTerR", "Cat_ParamForestal: mnu_PlantForestal", "Cat_Plantaciones: mnu_PlantaPerennes",
        "Cat_ParamDescTerR: mnu_Descterural", "Cat_ParamOInt: mnu_ObInternas", "Cat_ParamDepreciacion: mnu_deprec",
        "*Cat_ValoracionBloque: Mnu_PUValorGral Mnu_PRValorGral", "Cat_PropiedadHorizontal: mnu_PUPropHorizontal mnu_division",
        "*CatDet_ProcesoLiquidar: mnu_ULiquidIPU mnu_RLiquidIPU", "*CatDet_ProcesoEmitir: mnu_emisionU mnu_emisionR",
        "*CatDet_CierreEmision: mnu_CierreEmisionUrbano mnu_CierreEmisionRural",
        "CatDet_Parametros: mnu_paramGeneral", "CatDet_Exenciones: mnu_ConsultaVal", "CatDet_UrbanoMarginal: mnu_UrbMarginal",
        "CatDet_ValoresAdicionales: mnu_valoresadicionales",
        "*Cat_SelecParroquia: mnu_Digitacion mnu_RepValidacion mnu_RepNotificacion mnu_RegCatastral mnu_valoresRango mnu_excenciones mnu_ImpresionFichas",
        "CatRep_RepTarifas: mnu_PruebaTarifas", "CatRep_ResumenResultados: mnu_cuadroRes", "CatRep_Consulta: mnu_VisualizacionTitulo",
        "*CatTes_SeleccionFechas: mnu_prediosIngresados mnu_prediosEmitidosFcha mnu_cobradosporFechas mnu_titulosdesmarcados mnu_bajasporFechas mnu_TitulosNoCobrados",
        "*CatTes_EstadoTitulos: mnu_estadotitulos mnu_estadotitulosTeso",
        "CatTes_Consulta: mnu_RepTitulo", "CatTes_ConsultaUnica: mnu_UDesmarcar mnu_BajaTitulo mnu_CopiaBaja mnu_UImpresion",
        "*CatTes_IntMora: mnu_interesmora",
        "CatTes_VerReportes: mnu_ResumenContable mnu_DetalleContable mnu_CajaResumenCobro mnu_CajaDetalleCobro",
        "!: mnu_AcercaD", "-: mnu_cambiousuario mnu_salirSistema"}

    ' Ingresa con el usuario sembrado (la clave es el usuario) y muestra padre sin otra ventana.
    Private Function Abrir(ByVal usuario As String) As padre
        ' Unlike PadreTests.Abrir, padre is shown through Responder, the same way the menu clicks
        ' below are run.
        Assert.True(New Frm_Ingreso().Ingresar(usuario, usuario))
        Dim ventana As New padre
        Responder(Sub() ventana.Show())
        Return ventana
    End Function

    ' Las opciones visibles sin submenú.
    Private Shared Sub Hojas(ByVal menus As Menu.MenuItemCollection, ByVal lista As List(Of MenuItem))
        ' Hidden items and "-" separators are skipped together with their whole subtree, and an
        ' item with children is never added itself, only its visible leaves.
        For Each item As MenuItem In menus
            If Not item.Visible OrElse item.Text = "-" Then Continue For
            If item.MenuItems.Count > 0 Then Hojas(item.MenuItems, lista) Else lista.Add(item)
        Next
    End Sub

    <Theory>
    <InlineData("admin")>
    <InlineData("tesoreria")>
    Public Sub Menus_CadaOpcionVisibleDelPerfilAbreSuVentana(ByVal usuario As String)
        ' Each table line splits at ":" into the expected marker and the field names. For example,
        ' "*CatTes_IntMora: mnu_interesmora" maps mnu_interesmora to "*CatTes_IntMora", and "-:
        ' mnu_cambiousuario mnu_salirSistema" maps both names to "-". A name listed twice keeps
        ' its later entry.
        Dim esperada As New Dictionary(Of String, String)
        For Each linea In Ventanas
            For Each nombre In linea.Split(":"c)(1).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                esperada(nombre) = linea.Split(":"c)(0)
            Next
        Next
        ' Con el año de trabajo en curso el inicio no abre el asistente de cambio de año.
        Dim año = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0)(0)
        ' The stored value for code '07' is saved first and then replaced with the current year,
        ' encrypted with the same call. The Finally block writes the saved value back even if a
        ' step throws.
        Consulta("update PARAMETROS_GENERALES set CoeDeE_Descripcion = ? where CoeDeE_Codigo = '07'", New Clas_encriptar().Encriptar(CStr(Now.Year), "0"))
        Dim fallos As New List(Of String)
        Try
            Dim ventana = Abrir(usuario)
            Dim lista As New List(Of MenuItem)
            Hojas(ventana.Menu.MenuItems, lista)
            ' Each leaf is matched to the name of padre's non-public instance property that
            ' returns that same MenuItem by reference. First throws if a visible leaf has no such
            ' property.
            Dim nombres = lista.Select(Function(m) GetType(padre).GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).First(Function(p) p.GetValue(ventana) Is m).Name).ToList()
            For Each nombre In nombres
                ' The change-user and exit options dispose padre, so a new login and window are
                ' made before the next option is tried.
                If ventana.IsDisposed Then ventana = Abrir(usuario)
                ' The item is fetched by name on the current window, because the MenuItem from the
                ' first list may belong to a window that is already disposed.
                Dim item = Opcion(ventana, nombre)
                ' An option missing from the table expects "nada". That matches only if a form of
                ' that type opens, so a visible option left out of the table is normally reported
                ' as a failure.
                Dim abre = If(esperada.ContainsKey(nombre), esperada(nombre), "nada")
                Dim vista As String = ""
                Try
                    If abre.StartsWith("*") Then
                        ' For a "*" entry, the callback records the dialog's type with the star
                        ' prefix and closes it, so the expected value compares directly, for
                        ' example "*CatTes_IntMora".
                        Responder(Sub() item.PerformClick(), CType(Sub(f As Form)
                                                                       vista = "*" & f.GetType.Name
                                                                       f.Close()
                                                                   End Sub, Action(Of Form)))
                    ElseIf abre = "!" Then
                        ' For "!", the message box is answered with OK, and the marker is set
                        ' without checking its text.
                        Responder(Sub() item.PerformClick(), DialogResult.OK)
                        vista = "!"
                    Else
                        ' The forms opened by the click are those in OpenForms afterwards but not
                        ' before. Only visible MDI children of this padre are counted, joined with
                        ' spaces, so two children would give "A B" and fail a one-name entry.
                        Dim antes = Application.OpenForms.Cast(Of Form).ToList()
                        Responder(Sub() item.PerformClick())
                        Dim nuevas = Application.OpenForms.Cast(Of Form).Except(antes).ToList()
                        vista = String.Join(" ", nuevas.Where(Function(f) f.Visible AndAlso f.MdiParent Is ventana).Select(Function(f) f.GetType.Name))
                        ' A disposed padre means the option closed the main window, and the result
                        ' becomes "-" whatever children were recorded.
                        If ventana.IsDisposed Then vista = "-"
                        ' Every new form, visible or not, is disposed so it cannot show up in the
                        ' next option's comparison.
                        For Each f In nuevas
                            f.Dispose()
                        Next
                    End If
                    If vista <> abre Then fallos.Add(nombre & " abre '" & vista & "', no '" & abre & "'")
                Catch ex As Exception
                    fallos.Add(nombre & ": " & ex.Message)
                End Try
            Next
            ' This passes only if the last visible leaf in menu order closes padre.
            Assert.True(ventana.IsDisposed)
        Finally
            Consulta("update PARAMETROS_GENERALES set CoeDeE_Descripcion = ? where CoeDeE_Codigo = '07'", año)
        End Try
        Assert.Empty(fallos)
    End Sub

    ' Sin las columnas del contribuyente en los títulos el inicio abre el proceso que las agrega.
    <Fact>
    Public Sub ProcesoCiudadano_SeAbreAlInicioSiFaltanLasColumnasDelContribuyente()
        ' Dropping this column makes startup open the process that adds it back. The Finally block
        ' uses "if not exists", so restoring works whether or not that process already re-created
        ' it.
        Consulta("alter table TITULOS_PREDIO drop column TitPr_RUC_CI")
        Dim vista As String = ""
        Try
            Assert.True(New Frm_Ingreso().Ingresar("digitador", "digitador"))
            Dim ventana As New padre
            ' Here the callback records the plain type name, without a star, and closes the form.
            Responder(Sub() ventana.Show(), CType(Sub(f As Form)
                                                      vista = f.GetType.Name
                                                      f.Close()
                                                  End Sub, Action(Of Form)))
        Finally
            Consulta("alter table TITULOS_PREDIO add column if not exists TitPr_RUC_CI varchar(13) NULL after TitPr_Valor2")
        End Try
        Assert.Equal("Frm_proceso_ciudadano", vista)
        ' With the column restored, a second startup through Abrir must succeed; the window is
        ' disposed straight away.
        Abrir("digitador").Dispose()
    End Sub

End Class
