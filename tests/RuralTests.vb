' Ficha catastral rural (PestañaRural) abierta como la abren los menús de padre: Ingreso con
' AcciónPredialFicha "Ing" y New PestañaRural(Nothing); Modificación y Consultas con "Modi" /
' "Cons" y tipoPredial "Rural" desde Cat_Consulta.
Public Class RuralTests
    Inherits Prueba

    ' Clave propia de estas pruebas: parroquia 170151, zona rural 59, sector 97.
    Private Const Clave As String = "170151599701001000"

    Public Sub New()
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
        Borrar()
    End Sub

    Private Shared Sub Borrar()
        For Each tabla In {"PREDIO", "LOCALIZACION_PREDIO", "TRAS_DOMINIO_PREDIO", "DESC_TERRENO_PREDIO", "INFRA_SERV_PREDIO",
                           "TERRENO_RURAL_PREDIO", "CULTIVOS_INVER_PREDIO", "OBRAS_INT_INVER_PREDIO", "DESC_INVERSIONES_PREDIO",
                           "BLOQUES_PREDIO", "DESC_EDIF_BLOQUE", "ALICUOTA_PREDIO"}
            Consulta("delete from " & tabla & " where Pre_CodigoCatastral = ?", Clave)
        Next
        Consulta("delete from PROPIETARIO where Ciu_Cedula = '1799999997'")
        Consulta("delete from CIUDADANO where Ciu_Cedula = '1799999997'")
        Consulta("delete from UBICACION where DivPo_Codigo = '170151' and Ubi_Descripcion in ('RECINTO EL VALLE', 'LA ESPERANZA')")
        Consulta("delete from PISTA_AUDITORIA where PisAu_Desc like ? or PisAu_Desc2 like ?", Clave & "%", Clave & "%")
    End Sub

    ' Ingreso abre la ficha vacía; Modificación y Consultas la abren desde Cat_Consulta con su
    ' "Visualizar ficha" sobre la fila del predio.
    Private Shared Function Abrir(ByVal accion As String) As PestañaRural
        Modulo.AcciónPredialFicha = accion
        If accion = "Ing" Then
            Dim frm As New PestañaRural(Nothing)
            frm.Show()
            Return frm
        End If
        Modulo.tipoPredial = "Rural"
        Dim busqueda As New Cat_Consulta
        busqueda.Show()
        Teclear(busqueda, "txt_Clave", Clave.Substring(4))
        Dim grilla = CType(Ctl(busqueda, "dtg_Predios"), DataGrid)
        Dim filas = CType(grilla.DataSource, DataTable)
        grilla.CurrentCell = New DataGridCell(filas.Rows.IndexOf(filas.Select(filas.Columns(1).ColumnName & " = '" & Clave & "'")(0)), 1)
        CType(GetType(Cat_Consulta).GetProperty("MenuItem1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(busqueda), MenuItem).PerformClick()
        Return Abierto(Of PestañaRural)()
    End Function

    Private Shared Sub Elegir(ByVal frm As Form, ByVal nombre As String, Optional ByVal texto As String = Nothing)
        Dim lista As Object = Ctl(frm, nombre)
        lista.SelectedIndex = If(texto Is Nothing, 0, lista.FindString(texto))
    End Sub

    ' Llena la ficha como el digitador: clave, ubicación, propietario, superficie (sin bloques, la
    ' ocupación en planta baja queda vacía), linderos, dominio sin escritura, descripción del
    ' terreno e infraestructura, un lote y un cultivo.
    Private Shared Sub Llenar(ByVal frm As PestañaRural)
        Ctl(frm, "txt_parrq").Text = "170151"
        For Each campo In {"txt_zona=59", "txt_sector=97", "txt_manzana=01", "txt_predio=001", "txt_PHorz=000", "txt_sitio=RECINTO EL VALLE",
                           "txt_Nombre_Calle=LA ESPERANZA", "txt_ProApellidos=PEREZ", "txt_proNombres=JUAN", "txt_ProRuc=1799999997", "txt_AreaTotal=10",
                           "txt_LNorte=RIO", "txt_LSur=CAMINO", "txt_LEste=LOTE 2", "txt_LOeste=LOTE 4"}
            Ctl(frm, campo.Split("="c)(0)).Text = campo.Split("="c)(1)
        Next
        CType(Ctl(frm, "rbt_EscrNo"), RadioButton).Checked = True
        For Each lista In {"lst_EscrNO", "lst_TrasDominio", "lst_RTopografía", "lst_RTipoRiesgos", "lst_RFormaPredio", "lst_RErosion",
                           "lst_RDrenaje", "lst_RPoblaciones", "lst_RVias", "lst_RRiego"}
            Elegir(frm, lista)
        Next
        CType(Ctl(frm, "ckl_ServBasicos"), CheckedListBox).SetItemChecked(0, True)
        Elegir(frm, "cmb_ZonaHomo", "ZONA CANTONAL")
        Elegir(frm, "cmb_CSuelo", "CLASE I CANTONAL")
        Ctl(frm, "txt_RSuperficie").Text = "6"
        Elegir(frm, "cmb_RUsoSuelo", "01")
        Pulsar(frm, "btn_AgrTerreno")
        Elegir(frm, "cmb_MCDenominacion", "AGUACATE")
        Elegir(frm, "lst_MCConservacion", "Crecimiento")
        Ctl(frm, "txt_MCSuperficie").Text = "2"
        Ctl(frm, "txt_MCPlantasHa").Text = "100"
        Ctl(frm, "txt_MCEdad").Text = "3"
        Pulsar(frm, "btn_MCAgregar")
    End Sub

    Private Shared Sub Grabar(ByVal frm As PestañaRural)
        Assert.Equal({"Ficha catastral grabada: " & Clave}, Responder(Sub() Pulsar(frm, "btn_grabar"), DialogResult.OK).ToArray)
    End Sub

    ' Graba la ficha llenada, con un bloque por edad si las hay; la ficha vacía que abre "nuevo"
    ' después se cierra.
    Private Shared Sub Ingresar(ByVal ParamArray edades() As String)
        Dim frm = Abrir("Ing")
        Try
            Llenar(frm)
            If edades.Length > 0 Then
                LlenarBloques(frm, edades)
                Ctl(frm, "txt_OcupacionPB").Text = "50"
            End If
            Grabar(frm)
        Finally
            CerrarVentanas()
        End Try
    End Sub

    ' La ficha nueva sin edificación se graba con el primer Grabar.
    <Fact>
    Public Sub Ingreso_GrabaElPredioConSuLoteYSuCultivo()
        Ingresar()
        Assert.Equal(1, Consulta("select * from PREDIO where Pre_CodigoCatastral = ?", Clave).Rows.Count)
        Dim lote = Consulta("select ClaTi_Codigo, UsoSuR_Codigo, TerRuP_Superficie from TERRENO_RURAL_PREDIO where Pre_CodigoCatastral = ?", Clave)
        Assert.Equal(1, lote.Rows.Count)
        Assert.Equal("C1", lote.Rows(0)(0))
        Assert.Equal("01", lote.Rows(0)(1))
        Assert.Equal(6D, CDec(lote.Rows(0)(2)))
        Dim cultivo = Consulta("select TipCu_Codigo, ConCu_Tipo, CulInP_Superficie, CulInP_PlantasxHa, CulInP_Edad from CULTIVOS_INVER_PREDIO where Pre_CodigoCatastral = ?", Clave)
        Assert.Equal(1, cultivo.Rows.Count)
        Assert.Equal("03FR01", cultivo.Rows(0)(0))
        Assert.Equal("Crecimiento", cultivo.Rows(0)(1))
        Assert.Equal(100D, CDec(cultivo.Rows(0)(3)))
        Assert.Equal(1, Consulta("select * from LOCALIZACION_PREDIO where Pre_CodigoCatastral = ? and LocPr_ColindNorte = 'RIO'", Clave).Rows.Count)
        Borrar()
    End Sub

    ' La ficha nueva de un predio entero (unidad "000") se graba sin elegir propiedad horizontal:
    ' el selector no aparece y la barra y las páginas quedan habilitadas; una unidad lo pide, y con
    ' porcentaje de edificación los datos de la segunda página valen sin escritura ni terreno.
    <Fact>
    Public Sub Ingreso_PredioEnteroNoPidePropiedadHorizontal()
        Dim frm = Abrir("Ing")
        Try
            Llenar(frm)
            Evento(Ctl(frm, "txt_PHorz"), "OnValidated", EventArgs.Empty)
            Assert.False(Ctl(frm, "grp_ph").Visible)
            Assert.True(Ctl(frm, "btn_grabar").Enabled)
            Assert.True(Ctl(frm, "pag_TerrenoInfra").Enabled And Ctl(frm, "pag_Inversiones").Enabled)
            Ctl(frm, "txt_PHorz").Text = "001"
            Evento(Ctl(frm, "txt_PHorz"), "OnValidated", EventArgs.Empty)
            Assert.True(Ctl(frm, "grp_ph").Visible)
            Ctl(Of RadioButton)(frm, "rbt_porcEdif").Checked = True
            Assert.True(frm.validarDatosII())
        Finally
            frm.Close()
        End Try
    End Sub

    ' Un predio con un bloque graba la descripción de su edificación: se abre otra vez sin aviso y
    ' con la edificación llena, se graba sin cambios sin anotar cambios de bloques ni cambiar su
    ' descripción (sin reparación no hay rubro de reparación); al pasarlo a dos pisos pierde las
    ' tres filas que fuerza un piso, y al eliminarlo se borra.
    <Fact>
    Public Sub Edificacion_GrabaElBloqueYLoVuelveAMostrar()
        Ingresar("12")
        Assert.Equal(23, Consulta("select * from DESC_EDIF_BLOQUE where Pre_CodigoCatastral = ?", Clave).Rows.Count)
        Dim frm As PestañaRural = Nothing
        Try
            Assert.Empty(ConMensajes(Sub() frm = Abrir("Modi")))
            Assert.Equal("12", Ctl(frm, "txt_EAños").Text)
            Assert.Equal("1", Ctl(frm, "txt_Npisos").Text)
            Grabar(frm)
            Assert.Empty(Consulta("select * from PISTA_AUDITORIA where PisAu_Desc like ?", Clave & " Bloques%").Rows)
            Assert.Equal(23, Consulta("select * from DESC_EDIF_BLOQUE where Pre_CodigoCatastral = ?", Clave).Rows.Count)
            Teclear(frm, "txt_Npisos", "2")
            Grabar(frm)
            Assert.Empty(Consulta("select * from DESC_EDIF_BLOQUE where Pre_CodigoCatastral = ? and DesEd_Codigo in ('020301', '020501', '030401')", Clave).Rows)
            Responder(Sub() Pulsar(frm, "btn_eliminar"), DialogResult.Yes, DialogResult.OK)
        Finally
            CerrarVentanas()
        End Try
        Assert.Empty(Consulta("select * from DESC_EDIF_BLOQUE where Pre_CodigoCatastral = ?", Clave).Rows)
        Borrar()
    End Sub

    <Fact>
    Public Sub Modificacion_CargaElPredioGrabaElCambioYLoAudita()
        Ingresar()
        Dim frm = Abrir("Modi")
        Try
            Assert.Equal("RIO", Ctl(frm, "txt_LNorte").Text)
            Assert.Equal(1, CType(CType(Ctl(frm, "dtg_RTerreno"), DataGrid).DataSource, DataTable).Rows.Count)
            Assert.Equal("2", Ctl(frm, "txt_MCTotalSup").Text)
            Ctl(frm, "txt_LNorte").Text = "QUEBRADA"
            Ctl(frm, "txt_ProCiudad").Text = "QUITO"
            Grabar(frm)
        Finally
            CerrarVentanas()
        End Try
        Assert.Equal(1, Consulta("select * from LOCALIZACION_PREDIO where Pre_CodigoCatastral = ? and LocPr_ColindNorte = 'QUEBRADA'", Clave).Rows.Count)
        Assert.Equal(1, Consulta("select * from PISTA_AUDITORIA where PisAu_Acciones = 'MODIFICACION FICHA RURAL' and PisAu_Desc2 = ?", Clave & " Ciudad Dom. Prop: QUITO").Rows.Count)
        Dim pista = Consulta("select PisAu_Desc from PISTA_AUDITORIA where PisAu_Acciones = 'MODIFICACION FICHA RURAL' and PisAu_Desc2 = ?", Clave & " Colin N: QUEBRADA")
        Assert.Equal(Clave & " Colin N: RIO", pista.Rows(pista.Rows.Count - 1)(0))
        Borrar()
    End Sub

    <Fact>
    Public Sub Consulta_AbreLaFichaSinEdicionYConImprimir()
        Ingresar()
        Dim frm = Abrir("Cons")
        Try
            Assert.Equal("RIO", Ctl(frm, "txt_LNorte").Text)
            For Each pagina In {"pag_DatosI", "pag_DatosII", "pag_TerrenoInfra", "pag_Inversiones", "pag_OtrasInver"}
                Assert.False(Ctl(frm, pagina).Enabled, pagina)
            Next
            Assert.False(Ctl(frm, "btn_grabar").Visible)
            Assert.False(Ctl(frm, "btn_nuevo").Visible)
            Assert.True(Ctl(frm, "btn_imprimir").Visible)
        Finally
            CerrarVentanas()
            Borrar()
        End Try
    End Sub

    ' Con los valores sembrados: la hectárea de la clase C1 en el rango de 10 ha, por el uso 01, por
    ' las 6 ha del lote y por los coeficientes de la descripción del terreno y la infraestructura
    ' grabadas; el aguacate en crecimiento vale por planta lo de CONSERV_CULTIVOS, por 100 plantas
    ' y 2 ha; el bloque vale por los factores rurales y su grilla lo muestra.
    <Fact>
    Public Sub Valoracion_DaElValorQueDanLasTablas()
        Ingresar("12")
        Try
            Dim rango = Consulta("select SupRu_Codigo from SUPERFICIE_RURAL where 10 > SupRu_ValorIni and 10 <= SupRu_ValorFin").Rows(0)(0)
            Dim coeficiente As Double = 1
            For Each fila As DataRow In Consulta("select DesTe_Coeficiente from DESC_TERRENO D, DESC_TERRENO_PREDIO P where D.DesTe_Codigo = P.DesTe_Codigo and Pre_CodigoCatastral = ? " &
                                                 "union all select InfSe_Coeficiente from INFRA_SERV I, INFRA_SERV_PREDIO P where I.InfSe_Codigo = P.InfSe_Codigo and Pre_CodigoCatastral = ?", Clave, Clave).Rows
                coeficiente *= CDbl(fila(0))
            Next
            Dim terreno = CDbl(Consulta("select ValApR_ValorTerreno from VALOR_APLIC_RURAL where ClaTi_Codigo = 'C1' and SupRu_Codigo = ?", rango).Rows(0)(0)) *
                CDbl(Consulta("select UsoSuR_Coeficiente from USO_SUELO_RURAL where UsoSuR_Codigo = '01'").Rows(0)(0)) * 6 * coeficiente
            Dim cultivo = CDbl(Consulta("select ConCu_Valor from CONSERV_CULTIVOS where TipCu_Codigo = '03FR01' and ConCu_Tipo = 'Crecimiento'").Rows(0)(0)) * 100 * 2
            Dim leidos As New Dictionary(Of String, String)
            Dim bloques As DataTable = Nothing
            Dim frm = Abrir("Modi")
            Responder(Sub() Pulsar(frm, "btn_Valoracion"),
                      New Action(Of Form)(Sub(v)
                                              For Each etiqueta In {"lbl_VTA", "lbl_VCult", "lbl_Edificacion"}
                                                  leidos(etiqueta) = Ctl(v, etiqueta).Text
                                              Next
                                              bloques = CType(Ctl(Of DataGrid)(v, "dtg_Bloques").DataSource, DataTable)
                                              v.Close()
                                          End Sub))
            Assert.Equal(Format(terreno, "n2"), leidos("lbl_VTA"))
            Assert.Equal(Format(cultivo, "n2"), leidos("lbl_VCult"))
            Assert.True(CDbl(leidos("lbl_Edificacion")) > 0)
            Assert.Equal(leidos("lbl_Edificacion"), Format(bloques.Rows.Cast(Of DataRow).Single()("ValorComercialbloque"), "n2"))
        Finally
            CerrarVentanas()
            Borrar()
        End Try
    End Sub

    ' Una cerca y un reservorio muestran la unidad de su concepto al elegirlo y al abrir la ficha.
    <Fact>
    Public Sub ObrasInternas_MuestranLaUnidadDeSuConcepto()
        Dim frm = Abrir("Ing")
        Try
            Llenar(frm)
            For Each obra In {"CERCAS=ml", "RESERVORIOS=m3"}
                Elegir(frm, "cmb_OIConcepto", obra.Split("="c)(0))
                Assert.Equal(obra.Split("="c)(1), Ctl(frm, "lbl_OIUnidad").Text)
                Elegir(frm, "cmb_OIMateriales")
                Elegir(frm, "lst_OIConservacion")
                Ctl(frm, "txt_OICantidad").Text = "10"
                Pulsar(frm, "btn_OIAgregar")
            Next
            Grabar(frm)
            CerrarVentanas()
            Dim obras = CType(Ctl(Of DataGrid)(Abrir("Cons"), "dtg_ObrasInternas").DataSource, DataTable)
            Assert.Equal({"ml", "m3"}, obras.Rows.Cast(Of DataRow).Select(Function(f) CStr(f("Unidad"))).ToArray)
        Finally
            CerrarVentanas()
            Borrar()
        End Try
    End Sub

    <Fact>
    Public Sub Eliminar_BorraElPredioYSuFichaRural()
        Ingresar()
        Dim frm = Abrir("Modi")
        Try
            Responder(Sub() Pulsar(frm, "btn_eliminar"), DialogResult.Yes, DialogResult.OK)
        Finally
            CerrarVentanas()
        End Try
        For Each tabla In {"PREDIO", "TERRENO_RURAL_PREDIO", "CULTIVOS_INVER_PREDIO", "LOCALIZACION_PREDIO", "INFRA_SERV_PREDIO"}
            Assert.Equal(0, Consulta("select * from " & tabla & " where Pre_CodigoCatastral = ?", Clave).Rows.Count)
        Next
        Assert.Equal(1, Consulta("select * from PISTA_AUDITORIA where PisAu_Acciones = 'ELIMINACION FICHA RURAL' and PisAu_Desc = ?", Clave).Rows.Count)
        Borrar()
    End Sub

    ' Los lotes no pueden pasar del área del terreno ni los cultivos tampoco: la página avisa.
    <Fact>
    Public Sub Areas_LotesYCultivosNoPasanDelAreaDelTerreno()
        Dim frm = Abrir("Ing")
        Dim resultados As New List(Of Boolean)
        Try
            Dim avisos = ConMensajes(Sub()
                                         Llenar(frm)
                                         resultados.Add(frm.ValidarFicha())
                                         Ctl(frm, "txt_AreaTotal").Text = "5"
                                         resultados.Add(frm.validarRural1())
                                         Ctl(frm, "txt_AreaTotal").Text = "1"
                                         resultados.Add(frm.validarInvPermanentes())
                                     End Sub, DialogResult.OK)
            Assert.Equal({True, False, False}, resultados.ToArray)
            Assert.Equal(2, avisos.Count)
            Assert.StartsWith("La Superficie de Terreno debe ser igual", avisos(0))
            Assert.StartsWith("  El área de plantaciones y cultivos", avisos(1))
        Finally
            frm.Close()
        End Try
    End Sub

    ' Sin linderos ni servicios básicos, ni ocupación en planta baja con bloques, la ficha no se
    ' graba; una otra inversión sin área no se agrega.
    <Fact>
    Public Sub Obligatorios_SinLinderosNiServiciosNoSeGraba()
        Dim frm = Abrir("Ing")
        Try
            Llenar(frm)
            Ctl(frm, "txt_LSur").Text = ""
            CType(Ctl(frm, "ckl_ServBasicos"), CheckedListBox).SetItemChecked(0, False)
            LlenarBloques(frm, "12")
            Dim avisos = ConMensajes(Sub() Assert.False(frm.ValidarFicha()), DialogResult.OK)
            Assert.Contains(avisos, Function(a) a.Contains("Datos Incompletos"))
            Dim errores = CType(GetType(PestañaRural).GetProperty("ErrorVacio", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(frm), ErrorProvider)
            Assert.NotEqual("", errores.GetError(Ctl(frm, "txt_LSur")))
            Assert.NotEqual("", errores.GetError(Ctl(frm, "ckl_ServBasicos")))
            Ctl(Of ComboBox)(frm, "cmb_OtrasInv").SelectedIndex = 1
            Elegir(frm, "lst_OInvRubros")
            Assert.Equal({"Datos Incompletos"}, ConMensajes(Sub() Pulsar(frm, "btn_OInvAgregar"), DialogResult.OK).ToArray)
        Finally
            frm.Close()
        End Try
        Assert.Equal(0, Consulta("select * from PREDIO where Pre_CodigoCatastral = ?", Clave).Rows.Count)
    End Sub

    ' Las cajas numéricas no aceptan letras.
    <Fact>
    Public Sub Numericos_RechazanLetras()
        Dim frm = Abrir("Ing")
        Try
            For Each caja In {"txt_AreaTotal", "txt_RSuperficie", "txt_MCSuperficie", "txt_MCPlantasHa", "txt_MCEdad", "txt_OICantidad", "txt_CoordEste", "txt_zona"}
                For Each tecla In {"a"c, "5"c}
                    Dim e As New KeyPressEventArgs(tecla)
                    Evento(Ctl(frm, caja), "OnKeyPress", e)
                    Assert.Equal(tecla = "a"c, e.Handled)
                Next
            Next
        Finally
            frm.Close()
        End Try
    End Sub
End Class
