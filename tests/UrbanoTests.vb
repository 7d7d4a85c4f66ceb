' Ficha catastral urbana: ingreso, modificación, consulta, valoración y cambio de clave, como
' los abren los menús de padre (Modulo.AcciónPredialFicha y la pantalla).
Public Class UrbanoTests
    Inherits Prueba

    ''' <summary>
    ''' Key of a predio that the tests expect the database to hold already, with owner PÉREZ LÓPEZ
    ''' and street AV. BOLÍVAR. It splits as IngresarPredio splits keys: parish 170150, zona 01,
    ''' sector 01, manzana 01, predio 001, horizontal property 000.
    ''' </summary>
    Private Const Ejemplo As String = "170150010101001000"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test logs in as catastro and sets the
    ''' shared predial type to Urbano before any form opens.
    ''' </summary>
    Public Sub New()
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
        Modulo.tipoPredial = "Urbano"
    End Sub

    ' Deja la caja como si el usuario saliera de ella: corre su manejador Validated.
    Private Sub Salir(ByVal frm As Form, ByVal caja As String)
        ' Finds the non-public instance handler named caja & "_Validated" and calls it with the
        ' form as sender. A misspelled box name makes GetMethod return Nothing, and the Invoke
        ' then fails.
        frm.GetType.GetMethod(caja & "_Validated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Opens the urban ficha the way the menus do. The action ("Ing" blank for entry, "Modi" loaded
    ''' for editing, "Cons" read-only) and the key go into shared module state first, because the
    ''' form is built and shown afterwards.
    ''' </summary>
    Private Function Ficha(ByVal accion As String, Optional ByVal clave As String = "") As PestañaUrbano
        Modulo.AcciónPredialFicha = accion
        Modulo.ClaveCatastralModi = clave
        Dim f As New PestañaUrbano(Nothing)
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Ctl(Of ListBox) also finds CheckedListBox controls, since they derive from ListBox. Those
    ''' get their item both checked and selected; plain lists only get it selected.
    ''' </summary>
    Private Sub Elegir(ByVal frm As Form, ByVal lista As String, ByVal indice As Integer)
        Dim lst = Ctl(Of ListBox)(frm, lista)
        If TypeOf lst Is CheckedListBox Then CType(lst, CheckedListBox).SetItemChecked(indice, True)
        lst.SetSelected(indice, True)
    End Sub

    ' Llena una ficha nueva de un predio (con un bloque por edad, si las hay) y la graba con el
    ' botón Grabar.
    Private Function IngresarPredio(ByVal clave As String, ByVal ParamArray edades() As String) As List(Of String)
        ' Entry needs a blank ficha, so no key is passed.
        Dim f = Ficha("Ing")
        Ctl(Of TextBox)(f, "txt_parrq").Text = Left(clave, 6)
        ' Mid is 1-based. Positions 13 and 16 take three characters and the rest take two, so
        ' "170150010102005000" gives zona 01, sector 01, manzana 02, predio 005 and horizontal
        ' property 000.
        For Each par In {"txt_zona", "txt_sector", "txt_manzana", "txt_predio", "txt_PHorz"}.Zip({7, 9, 11, 13, 16}, Function(n, i) Tuple.Create(n, i))
            Ctl(Of TextBox)(f, par.Item1).Text = Mid(clave, par.Item2, If(par.Item2 >= 13, 3, 2))
        Next
        Ctl(Of TextBox)(f, "txt_sitio").Text = "CENTRO"
        Ctl(Of TextBox)(f, "txt_Nombre_Calle").Text = "CALLE NUEVA"
        Ctl(Of TextBox)(f, "txt_numeroU").Text = "12"
        Ctl(Of TextBox)(f, "txt_ProApellidos").Text = "GARCÍA"
        Ctl(Of TextBox)(f, "txt_proNombres").Text = "ANA"
        Ctl(Of TextBox)(f, "txt_ProRuc").Text = "1700000099"
        Ctl(Of TextBox)(f, "txt_ProDireccion").Text = "AV. BOLÍVAR 5"
        Ctl(Of TextBox)(f, "txt_AreaTotal").Text = "300"
        Ctl(Of TextBox)(f, "txt_FrentePrincipal").Text = "15"
        Ctl(Of TextBox)(f, "txt_FondoRelativo").Text = "20"
        For Each lindero In {"txt_LNorte", "txt_LSur", "txt_LEste", "txt_LOeste"}
            Ctl(Of TextBox)(f, lindero).Text = "VECINO"
        Next
        ' Private domain and the no-deed option with its first reason are what the entry test
        ' later finds stored as Pre_Dominio "2" and Pre_Escritura "E01".
        Ctl(Of RadioButton)(f, "rbt_Privado").Checked = True
        Elegir(f, "lst_TrasDominio", 0)
        Ctl(Of RadioButton)(f, "rbt_EscrNo").Checked = True
        Elegir(f, "lst_EscrNO", 0)
        ' The first item of each land and infrastructure list is enough to pass the completeness
        ' check. The entry test counts the rows these choices leave behind.
        For Each lista In {"lst_Ocupacion", "lst_CaracSuelo", "lst_topografia", "lst_localizacion", "lst_forma", "lst_viasUso", "lst_ViasMaterial", "ckl_EElectrica", "Ckl_Aguas", "lst_alcantarillado", "Ckl_Otros", "Ckl_USconsumo"}
            Elegir(f, lista, 0)
        Next
        ' The entry test reads this meter number back from INFRA_SERV_PREDIO under service code
        ' 0201.
        Ctl(Of TextBox)(f, "txt_EEmedidor").Text = "555"
        ' With no ages, the ficha is saved without edification blocks.
        If edades.Length > 0 Then LlenarBloques(f, edades)
        ' The returned list holds the message texts raised by the click, each answered with OK.
        ' Callers compare it with the expected save notice.
        Return ConMensajes(Sub() Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_grabar.PerformClick(), DialogResult.OK)
    End Function

    <Fact>
    Public Sub Ingreso_GrabaElPredioNuevoConSuFicha()
        Dim clave = "170150010102005000"
        ' Deleting the key first lets the test run again on the same database. Each test uses its
        ' own key, so tests never share a predio.
        Call New Clas_IngresoU_R().Eliminar(clave)
        Dim pistas = "select * from PISTA_AUDITORIA where PisAu_Acciones = 'INGRESO FICHA URBANA' and PisAu_Desc = ?"
        ' Audit rows from earlier runs remain, so the test checks for exactly one more row instead
        ' of an absolute count.
        Dim antes = Consulta(pistas, clave).Rows.Count
        Dim avisos = IngresarPredio(clave)
        Assert.Equal({"Ficha catastral grabada: " & clave}, avisos.ToArray)
        Dim predio = Consulta("select Pro_RucPropietario, Ciu_Cedula, Pre_AreaTotalTer, Pre_Dominio, Pre_Escritura, Pre_Tipo, Ubi_Codigo from PREDIO where Pre_CodigoCatastral = ?", clave)
        Assert.Equal(1, predio.Rows.Count)
        ' The identity number stored for the predio is the RUC typed into txt_ProRuc, and the
        ' citizen row is keyed by it.
        Assert.Equal("1700000099", predio.Rows(0)("Ciu_Cedula"))
        Assert.Equal(300D, CDec(predio.Rows(0)("Pre_AreaTotalTer")))
        Assert.Equal("2", predio.Rows(0)("Pre_Dominio"))
        Assert.Equal("E01", predio.Rows(0)("Pre_Escritura"))
        Assert.Equal("CALLE NUEVA", Consulta("select Ubi_Descripcion from UBICACION where Ubi_Codigo = ?", CStr(predio.Rows(0)("Ubi_Codigo"))).Rows(0)(0))
        Assert.Equal("GARCÍA", Consulta("select Ciu_Apellidos from CIUDADANO where Ciu_Cedula = '1700000099'").Rows(0)(0))
        ' The same count of five appears after a modification and after a key change, so saving
        ' keeps one row per chosen land item.
        Assert.Equal(5, Consulta("select * from DESC_TERRENO_PREDIO where Pre_CodigoCatastral = ?", clave).Rows.Count)
        Assert.Equal("555", Consulta("select InfSeP_Medidor from INFRA_SERV_PREDIO where Pre_CodigoCatastral = ? and InfSe_Codigo = '0201'", clave).Rows(0)(0))
        Assert.Equal("20101", Consulta("select UsoSu_Codigo from USO_SUELO_PREDIO where Pre_CodigoCatastral = ?", clave).Rows(0)(0))
        Assert.Equal(2, Consulta("select * from TRAS_DOMINIO_PREDIO where Pre_CodigoCatastral = ?", clave).Rows.Count)
        Assert.Equal(antes + 1, Consulta(pistas, clave).Rows.Count)
    End Sub

    <Fact>
    Public Sub Modificacion_GrabaElCambioYLoDejaEnLaPista()
        ' Opening with "Modi" loads the stored owner, and it shows the delete button that a blank
        ' entry ficha hides.
        Dim f = Ficha("Modi", Ejemplo)
        Assert.Equal("PÉREZ LÓPEZ", Ctl(Of TextBox)(f, "txt_ProApellidos").Text)
        Assert.True(Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_eliminar.Visible)
        ' A value from 0 to 99999 taken from the clock. It will almost surely differ from the
        ' stored number, so the save changes something, and the audit query matches exactly one
        ' row.
        Dim numero = CStr(DateTime.Now.Ticks Mod 100000)
        Ctl(Of TextBox)(f, "txt_numeroU").Text = numero
        Dim avisos = ConMensajes(Sub() Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_grabar.PerformClick(), DialogResult.OK)
        Assert.Equal({"Ficha catastral grabada: " & Ejemplo}, avisos.ToArray)
        Assert.Equal(numero, Consulta("select Pre_Numero from PREDIO where Pre_CodigoCatastral = ?", Ejemplo).Rows(0)(0))
        ' The audit detail is the key, then " Ubicac. número: ", then the new number.
        Assert.Equal(1, Consulta("select * from PISTA_AUDITORIA where PisAu_Acciones = 'MODIFICACION FICHA URBANA' and PisAu_Desc2 = ?", Ejemplo & " Ubicac. número: " & numero).Rows.Count)
        Assert.Equal(5, Consulta("select * from DESC_TERRENO_PREDIO where Pre_CodigoCatastral = ?", Ejemplo).Rows.Count)
        ' Saving an edit must not rebuild the block rubros: six rows with codes starting 02 are
        ' still there.
        Assert.Equal(6, Consulta("select * from DESC_EDIF_BLOQUE where Pre_CodigoCatastral = ? and DesEd_Codigo like '02%'", Ejemplo).Rows.Count)
        ' El predio no es de propiedad horizontal: al dejar Datos II con el área en cero, avisa.
        Dim pestañas = Ctl(Of TabControl)(f, "TabControl1")
        ' The pointer move is raised over the tab control while Datos II is selected, as a real
        ' user's mouse would be, before the switch to the next tab.
        pestañas.SelectedIndex = 1
        Evento(pestañas, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
        Ctl(Of TextBox)(f, "txt_AreaTotal").Text = "0"
        Assert.Equal({"El área de terreno no puede ser cero"}, ConMensajes(Sub() pestañas.SelectedIndex = 2, DialogResult.OK).ToArray)
    End Sub

    ' Ingresa por la ficha un predio nuevo con dos bloques, de 15 y 30 años, y cierra la ventana.
    Private Function IngresarConBloques(ByVal clave As String) As List(Of String)
        ' Deletes the key first so the block counts below only see this entry. Closing the windows
        ' afterwards means the next Ficha call opens a new form.
        Call New Clas_IngresoU_R().Eliminar(clave)
        Dim avisos = IngresarPredio(clave, "15", "30")
        CerrarVentanas()
        Return avisos
    End Function

    ' En el segundo bloque se eligen los elementos en las mismas posiciones que en el primero:
    ' los dos graban la misma descripción.
    <Fact>
    Public Sub Bloques_ElSegundoGrabaLoElegidoEnLasMismasPosiciones()
        Dim clave = "170150010102011000"
        Assert.Equal({"Ficha catastral grabada: " & clave}, IngresarConBloques(clave).ToArray)
        ' Groups by block number to get one count per block, in block order. count(*) comes back
        ' as a 64-bit value, hence CLng and the Long literals.
        Dim rubros = Consulta("select count(*) from DESC_EDIF_BLOQUE where Pre_CodigoCatastral = ? group by BloPr_Numero order by BloPr_Numero", clave)
        Assert.Equal({23L, 23L}, rubros.Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))).ToArray)
        Call New Clas_IngresoU_R().Eliminar(clave)
    End Sub

    ' Los bloques ingresados sin reparación se abren otra vez (Modificación individual) sin aviso
    ' y se graban sin cambios sin rubro de reparación.
    <Fact>
    Public Sub Bloques_SinReparacionSeAbrenSinAviso()
        Dim clave = "170150010102012000"
        IngresarConBloques(clave)
        Dim f As PestañaUrbano = Nothing
        ' f is assigned inside the action so that any message raised while the form loads is
        ' caught. An empty list means none was raised.
        Assert.Empty(ConMensajes(Sub() f = Ficha("Modi", clave), DialogResult.OK))
        ' The form shows the first block, which was entered with 15 years.
        Assert.Equal("15", Ctl(Of TextBox)(f, "txt_EAños").Text)
        Assert.Equal("Ficha catastral grabada: " & clave, ConMensajes(Sub() Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_grabar.PerformClick(), DialogResult.OK).Last)
        ' 46 is 23 rubros for each of the two blocks, the same as at entry, so no repair rubro was
        ' added by the resave.
        Assert.Equal(46, Consulta("select * from DESC_EDIF_BLOQUE where Pre_CodigoCatastral = ?", clave).Rows.Count)
        Call New Clas_IngresoU_R().Eliminar(clave)
    End Sub

    ' Una ficha cuyos bloques no se pudieron mostrar (la reparación quedó nula, como la grababa el
    ' programa antes) se graba sin cambios: la edad y los pisos de sus bloques quedan.
    <Fact>
    Public Sub Bloques_GrabarSinCambiosDejaEdadYPisos()
        Dim clave = "170150010102013000"
        IngresarConBloques(clave)
        ' Leaves both blocks with a null repair age.
        Consulta("update BLOQUES_PREDIO set BloPr_EdadReparacion = null where Pre_CodigoCatastral = ?", clave)
        ' Opens and saves in one step, without touching any box.
        Dim avisos = ConMensajes(Sub() Ctl(Of Uc_botonesU_R)(Ficha("Modi", clave), "Uc_Cabecera1").btn_grabar.PerformClick(), DialogResult.OK)
        Assert.Equal("Ficha catastral grabada: " & clave, avisos.Last)
        Dim bloques = Consulta("select concat(BloPr_Numero, '|', BloPr_EdadConstr, '|', BloPr_NumPisos) from BLOQUES_PREDIO where Pre_CodigoCatastral = ? order by BloPr_Numero", clave)
        ' Each row is number|age|floors. Both blocks keep the ages 15 and 30 and one floor.
        Assert.Equal({"1|15|1", "2|30|1"}, bloques.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
        Call New Clas_IngresoU_R().Eliminar(clave)
    End Sub

    ' Como el menú Consultas: Cat_Consulta lista sin escribir nada los predios urbanos del cantón;
    ' con el dominio del predio (PRIVADO, código 2) su clave lo encuentra y "Visualizar ficha" lo abre.
    <Fact>
    Public Sub Consulta_AbreLaFichaSoloParaLeerConImprimir()
        ' Cat_Consulta is opened after the action is set to "Cons", so the ficha it later opens is
        ' read-only.
        Modulo.AcciónPredialFicha = "Cons"
        Dim busqueda As New Cat_Consulta
        busqueda.Show()
        Dim grilla = Ctl(Of DataGrid)(busqueda, "dtg_Predios")
        ' A function, so each call reads the grid's current DataSource after filtering. Column 1
        ' holds the key.
        Dim claves = Function() CType(grilla.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(1))).ToArray
        Assert.Contains(Ejemplo, claves())
        Ctl(Of ComboBox)(busqueda, "cmb_dominioVal").SelectedIndex = 2
        ' Types the key without its first four digits ("50010101001000"), and that is enough to
        ' narrow the grid to this predio.
        Teclear(busqueda, "txt_Clave", Ejemplo.Substring(4))
        Assert.Equal({Ejemplo}, claves())
        ' Row 0 is the only row left. Column 1 is the key column.
        grilla.CurrentCell = New DataGridCell(0, 1)
        ' MenuItem1 is reached through a non-public instance property and clicked directly.
        CType(GetType(Cat_Consulta).GetProperty("MenuItem1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(busqueda), MenuItem).PerformClick()
        Dim f = Abierto(Of PestañaUrbano)()
        Dim barra = Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1")
        Assert.Equal("PÉREZ LÓPEZ", Ctl(Of TextBox)(f, "txt_ProApellidos").Text)
        Assert.Equal("AV. BOLÍVAR", Ctl(Of TextBox)(f, "txt_Nombre_Calle").Text)
        Assert.False(Ctl(Of TabPage)(f, "Pag_DatosI").Enabled)
        Assert.False(Ctl(Of TabPage)(f, "pag_DatosII").Enabled)
        Assert.False(barra.btn_grabar.Visible)
        Assert.True(barra.btn_imprimir.Visible)
    End Sub

    <Fact>
    Public Sub Valoracion_MuestraElValorQueDanLasTablas()
        Dim f = Ficha("Cons", Ejemplo)
        Dim valores As New Dictionary(Of String, String)
        ' Responder clicks the button and hands the valuation dialog to the action. The action
        ' copies the label texts and closes the dialog so the click can return.
        Dim avisos = Responder(Sub() Clic(f, "btn_valoracion"), New Action(Of Form)(Sub(d)
                                                                     For Each l In {"lbl_valorComTerreno", "lbl_Edificacion", "lbl_valorPredial", "lbl_PrecioBase", "lbl_FFrenteFondo"}
                                                                         valores(l) = Ctl(Of Label)(d, l).Text
                                                                     Next
                                                                     d.Close()
                                                                 End Sub))
        Assert.Empty(avisos)
        ' Terreno: 50 (manzana 01) x 0,9 (frente/fondo 0,5) x 200 m2; bloque de 80 m2 con índices
        ' 1,8 (rango de 150 el m2) y 10 años (depreciación 0,9), estable.
        Assert.Equal(Format(50, "fixed"), valores("lbl_PrecioBase"))
        ' Every expected text is built with the same Format call as the label, so the check holds
        ' in any culture. The total is terrain plus edification: 9000 + 10800 = 19800, shown with
        ' group separators (n2).
        Assert.Equal(Format(0.9, "n4"), valores("lbl_FFrenteFondo"))
        Assert.Equal(Format(9000, "fixed"), valores("lbl_valorComTerreno"))
        Assert.Equal(Format(10800, "fixed"), valores("lbl_Edificacion"))
        Assert.Equal(Format(19800, "n2"), valores("lbl_valorPredial"))
    End Sub

    <Fact>
    Public Sub ResumenEdificacion_MuestraLosRubrosDelBloque()
        Dim f = Ficha("Modi", Ejemplo)
        ' The edification page and its inner TabPage4 are selected before the button is clicked,
        ' so the summary is built for the block that is on screen.
        Ctl(Of TabControl)(f, "TabControl1").SelectedTab = Ctl(Of TabPage)(f, "Pag_edificacion")
        Ctl(Of TabControl)(f, "TabControl2").SelectedTab = Ctl(Of TabPage)(f, "TabPage4")
        Dim filas As New Dictionary(Of String, String)
        Dim avisos = Responder(Sub() Clic(f, "btn_verGrillaEdif"), New Action(Of Form)(Sub(d)
                                                            For Each fila As DataRow In CType(d, Cat_resumenEdif).dtresumen.Rows
                                                                ' Column 0 holds the rubro number and column 1 its
                                                                ' text. Convert.ToString turns a null cell into an
                                                                ' empty string instead of failing.
                                                                filas(CStr(fila(0))) = Convert.ToString(fila(1))
                                                            Next
                                                            d.Close()
                                                        End Sub))
        Assert.Empty(avisos)
        ' The expected texts keep their padding spaces exactly as the summary builds them.
        Assert.Equal("01  Aporticado ", filas("1.1"))
        Assert.Equal("10 Años", filas("1.2"))
        Assert.Equal("01  Hormigón armado ", filas("2.1"))
    End Sub

    <Fact>
    Public Sub ModificarClave_MueveLaFichaALaClaveNueva()
        Dim clave = "170150010102007000", nueva = "170150010102008000"
        ' Both the old and the new key are cleared, so the move to the new key cannot hit a
        ' duplicate left over from an earlier run.
        Call New Clas_IngresoU_R().Eliminar(clave)
        Call New Clas_IngresoU_R().Eliminar(nueva)
        IngresarPredio(clave)
        CerrarVentanas()
        Dim pistas = "select * from PISTA_AUDITORIA where PisAu_Acciones = 'MODIFICACION CLAVE CATASTRAL' and PisAu_Desc = ? and PisAu_Desc2 = ?"
        Dim antes = Consulta(pistas, clave, nueva).Rows.Count
        Dim f = Ficha("Modi", clave)
        Responder(Sub() Clic(f, "btn_ModificarClave"), New Action(Of Form)(Sub(d)
                                                              ' Each part is followed by its Validated handler, as
                                                              ' when leaving the box. The parts give 170150 01 01
                                                              ' 02 008 000, which is nueva. The two OK answers go
                                                              ' to the messages raised along the way.
                                                              For Each par In {"txt_zona|01", "txt_sector|01", "txt_manzana|02", "txt_predio|008", "txt_PHorz|000"}
                                                                  Ctl(Of TextBox)(d, par.Split("|"c)(0)).Text = par.Split("|"c)(1)
                                                                  Salir(d, par.Split("|"c)(0))
                                                              Next
                                                              Clic(d, "btn_aceptar")
                                                          End Sub), DialogResult.OK, DialogResult.OK)
        ' After the dialog the ficha shows the new key. Only the save below moves the stored rows.
        Assert.Equal(nueva, Ctl(Of Label)(f, "lbl_claveCatastralVisible").Text)
        Dim avisos = ConMensajes(Sub() Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_grabar.PerformClick(), DialogResult.OK)
        Assert.Equal({"Ficha catastral grabada: " & nueva}, avisos.ToArray)
        ' The old key has no PREDIO row left, while the owner and the five land rows now hang from
        ' the new key.
        Assert.Equal(0, Consulta("select * from PREDIO where Pre_CodigoCatastral = ?", clave).Rows.Count)
        Assert.Equal("GARCÍA", Consulta("select Ciu_Apellidos from PREDIO P, CIUDADANO C where C.Ciu_Cedula = P.Ciu_Cedula and Pre_CodigoCatastral = ?", nueva).Rows(0)(0))
        Assert.Equal(5, Consulta("select * from DESC_TERRENO_PREDIO where Pre_CodigoCatastral = ?", nueva).Rows.Count)
        Assert.Equal(antes + 1, Consulta(pistas, clave, nueva).Rows.Count)
    End Sub

    <Fact>
    Public Sub Eliminar_BorraElPredioConSuFicha()
        Dim clave = "170150010102009000"
        Call New Clas_IngresoU_R().Eliminar(clave)
        IngresarPredio(clave)
        CerrarVentanas()
        Dim f = Ficha("Modi", clave)
        ' The delete confirmation is answered Yes. The last message is the removal notice.
        Dim avisos = ConMensajes(Sub() Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_eliminar.PerformClick(), DialogResult.Yes)
        Assert.Equal("Predio eliminado: " & clave, avisos.Last)
        Assert.Equal(0, Consulta("select * from PREDIO where Pre_CodigoCatastral = ?", clave).Rows.Count)
        ' Service rows go along with the predio.
        Assert.Equal(0, Consulta("select * from INFRA_SERV_PREDIO where Pre_CodigoCatastral = ?", clave).Rows.Count)
        Assert.True(Consulta("select * from PISTA_AUDITORIA where PisAu_Acciones = 'ELIMINACION FICHA URBANA' and PisAu_Desc = ?", clave).Rows.Count > 0)
    End Sub

    <Fact>
    Public Sub Nuevo_CambiaLaFichaPorUnaVaciaParaIngresar()
        Dim f = Ficha("Ing")
        Ctl(Of TextBox)(f, "txt_ProApellidos").Text = "BORRADOR"
        ' Nuevo disposes this form and opens a blank entry ficha. Single requires exactly one such
        ' form to be open, and the typed draft must not carry over.
        Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_nuevo.PerformClick()
        Assert.True(f.IsDisposed)
        Dim otra = Application.OpenForms.OfType(Of PestañaUrbano)().Single()
        Assert.Equal("", Ctl(Of TextBox)(otra, "txt_ProApellidos").Text)
        Assert.False(Ctl(Of Uc_botonesU_R)(otra, "Uc_Cabecera1").btn_eliminar.Visible)
    End Sub

    <Fact>
    Public Sub ModificacionGeneral_CambiaElCampoEnTodoElRango()
        ' 170150 01 01 01 002 000 lies in the same manzana as Ejemplo, so a range from manzana 01
        ' to 01 takes in both. It is only entered when missing.
        Dim segundo = "170150010101002000"
        If Consulta("select * from PREDIO where Pre_CodigoCatastral = ?", segundo).Rows.Count = 0 Then IngresarPredio(segundo)
        CerrarVentanas()
        Dim rep As New CatRep_General("U", "M")
        rep.Show()
        Ctl(Of RadioButton)(rep, "rbt_Parroq").Checked = True
        Ctl(Of TextBox)(rep, "txt_parrq").Text = "170150"
        ' The range runs from zona, sector and manzana 01/01/01 to 01/01/01 in parish 170150.
        For Each par In {"txt_zonaDsd|01", "txt_sectorDsd|01", "txt_manzDsd|01", "txt_zonaHst|01", "txt_sectorHst|01", "txt_manzHst|01"}
            Ctl(Of TextBox)(rep, par.Split("|"c)(0)).Text = par.Split("|"c)(1)
        Next
        ' Las dos de escritura, elegidas juntas, van y vuelven juntas; el tipo se lista una vez.
        Assert.Equal(1, Ctl(Of ComboBox)(rep, "cmb_otros").Items.Cast(Of Object).Count(Function(o) CStr(o) = "PROPIEDAD HORIZONTAL"))
        Dim existentes = Ctl(Of ListBox)(rep, "lst_existentes"), campos = Ctl(Of ListBox)(rep, "lst_camposreporte")
        ' The two escritura fields are moved to the report list and then back. After each move,
        ' the list they landed in holds both of them.
        For Each par In {Tuple.Create(existentes, "btn_pasar"), Tuple.Create(campos, "btn_regresar")}
            For Each campo In {"11. Escritura", "12. Detalle Escritura"}
                par.Item1.SetSelected(par.Item1.Items.IndexOf(campo), True)
            Next
            Clic(rep, par.Item2)
            Assert.Equal(2, If(par.Item1 Is existentes, campos, existentes).Items.Cast(Of Object).Count(Function(o) CStr(o).Contains("Escritura")))
        Next
        existentes.SelectedItem = "01. Código Anterior"
        Clic(rep, "btn_pasar")
        ' The continue prompt is answered Yes, which opens the CatModG_Urbano grid.
        ConMensajes(Sub() Clic(rep, "btn_continuar"), DialogResult.Yes)
        Dim grilla = CType(Application.OpenForms.OfType(Of CatModG_Urbano)().First(), Form)
        Dim dt = CType(Ctl(Of DataGrid)(grilla, "dtg_Predios").DataSource, DataTable)
        ' Only these two predios, in key order, are in that manzana of the parish.
        Assert.Equal({Ejemplo, segundo}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Clave"))).ToArray)
        ' A clock-based value makes the audit query below match a single row.
        Dim nuevo = "MG-" & CStr(DateTime.Now.Ticks Mod 100000)
        For Each fila As DataRow In dt.Rows
            fila("Cód Ant") = nuevo
        Next
        Dim avisos = ConMensajes(Sub() Clic(grilla, "btn_grabar"), DialogResult.OK)
        ' The message reports how many rows were saved: both predios.
        Assert.Equal({"Datos modificados: 2"}, avisos.ToArray)
        Assert.Equal(2, Consulta("select * from PREDIO where Pre_CodigoAnterior = ?", nuevo).Rows.Count)
        ' The audit detail is the key, then " Cód Ant: ", then the value.
        Assert.Equal(1, Consulta("select * from PISTA_AUDITORIA where PisAu_Acciones = 'MODIFICACION GENERAL' and PisAu_Desc2 = ?", segundo & " Cód Ant: " & nuevo).Rows.Count)
    End Sub

    <Fact>
    Public Sub ReporteGeneral_EscribeLosCamposElegidos()
        Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "ReporteGeneral.txt")
        ' File.Delete does nothing when the file is missing. Removing it first ensures the lines
        ' read later come from this run.
        IO.File.Delete(archivo)
        Dim rep As New CatRep_General("", "G")
        rep.Show()
        Ctl(Of RadioButton)(rep, "rbt_Parroq").Checked = True
        Ctl(Of TextBox)(rep, "txt_parrq").Text = "170150"
        For Each campo In {"07. Superficie del Predio", "09. Dominio"}
            Ctl(Of ListBox)(rep, "lst_existentes").SelectedItem = campo
            Clic(rep, "btn_pasar")
        Next
        ' Index 2 picks the tab-separated text output that is read back below.
        Ctl(Of ComboBox)(rep, "cmb_tipoArchivo").SelectedIndex = 2
        ConMensajes(Sub() Clic(rep, "btn_imprimir"), DialogResult.Yes)
        Dim lineas = IO.File.ReadAllLines(archivo)
        ' The third line is the header: the key first, then the chosen fields in the order they
        ' were moved.
        Assert.Equal("Clave" & vbTab & "Area T" & vbTab & "Fr Princ" & vbTab & "Dominio", lineas(2))
        ' Ejemplo has 200 m² and a front of 10, written with four decimals, and domain code 2.
        Assert.Contains(Ejemplo & vbTab & "200.0000" & vbTab & "10.0000" & vbTab & "2", lineas)
    End Sub

    <Fact>
    Public Sub Clave_RechazaDuplicadaZonaRuralYUnidadSinMatriz()
        Dim f = Ficha("Ing")
        Ctl(Of TextBox)(f, "txt_parrq").Text = Left(Ejemplo, 6)
        For Each par In {"txt_zona|01", "txt_sector|01", "txt_manzana|01", "txt_predio|001", "txt_PHorz|000"}
            Ctl(Of TextBox)(f, par.Split("|"c)(0)).Text = par.Split("|"c)(1)
        Next
        ' Ejemplo's own parts make a duplicate. It is reported when leaving the
        ' horizontal-property box, and the predio box is cleared.
        Assert.Equal({" Error: Clave Duplicada, Ingrese una nueva clave "}, ConMensajes(Sub() Salir(f, "txt_PHorz"), DialogResult.OK).ToArray)
        Assert.Equal("", Ctl(Of TextBox)(f, "txt_predio").Text)
        Ctl(Of TextBox)(f, "txt_zona").Text = "60"
        ' Zonas above 50 are rejected on leaving the box, and the box is cleared.
        Assert.Equal({"Código de Zona equivocado, debe ser MENOR o IGUAL a 50"}, ConMensajes(Sub() Salir(f, "txt_zona"), DialogResult.OK).ToArray)
        Assert.Equal("", Ctl(Of TextBox)(f, "txt_zona").Text)
        Ctl(Of TextBox)(f, "txt_zona").Text = "01"
        Ctl(Of TextBox)(f, "txt_predio").Text = "777"
        Ctl(Of TextBox)(f, "txt_PHorz").Text = "001"
        ' Predio 777 has no matrix unit 000, so unit 001 is refused and the box goes back to
        ' "000".
        Assert.Equal({"Código de Propiedad Horizontal no válido"}, ConMensajes(Sub() Salir(f, "txt_PHorz"), DialogResult.OK).ToArray)
        Assert.Equal("000", Ctl(Of TextBox)(f, "txt_PHorz").Text)
    End Sub

    <Fact>
    Public Sub Grabar_RechazaLaFichaIncompleta()
        ' The PREDIO count is taken before saving, to prove that the refused save inserts nothing.
        Dim antes = Consulta("select count(*) from PREDIO").Rows(0)(0)
        Dim f = Ficha("Ing")
        ' On a blank ficha the save reports each incomplete section instead of saving.
        Dim avisos = ConMensajes(Sub() Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_grabar.PerformClick(), DialogResult.OK)
        Assert.Contains(" Datos Incompletos en la Clave Catastral, Ingrese la información completa", avisos)
        Assert.Contains(" Datos Incompletos en Terrenos/Infra. S., Ingrese la información completa", avisos)
        Assert.DoesNotContain(avisos, Function(a) a.StartsWith("Ficha catastral grabada"))
        Assert.Equal(antes, Consulta("select count(*) from PREDIO").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Areas_FondoRelativoFactorYAreaDeConstruccion()
        Dim f = Ficha("Ing")
        Ctl(Of TextBox)(f, "txt_AreaTotal").Text = "300"
        Ctl(Of TextBox)(f, "txt_FrentePrincipal").Text = "15"
        ' The KeyUp handler is called directly, because it does the computing. The relative depth
        ' is area / front = 300 / 15 = 20, and the factor is front / depth = 15 / 20 = 0.75.
        f.GetType.GetMethod("txt_AreaTotal_KeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, New KeyEventArgs(Keys.D0)})
        Assert.Equal(Format(20, "n2"), Ctl(Of TextBox)(f, "txt_FondoRelativo").Text)
        Assert.Equal(Format(0.75, "n2"), Ctl(Of TextBox)(f, "txt_FactorFf").Text)
        ' Un frente "0.0" también es cero: no se divide y el fondo queda vacío, escriba en una u otra caja.
        Ctl(Of TextBox)(f, "txt_FrentePrincipal").Text = "0.0"
        Teclear(f, "txt_AreaTotal", "300")
        Assert.Equal("", Ctl(Of TextBox)(f, "txt_FondoRelativo").Text)
        Teclear(f, "txt_FrentePrincipal", "0.0")
        Assert.Equal("", Ctl(Of TextBox)(f, "txt_FondoRelativo").Text)
        Dim datos As New Clas_DatosII
        Dim bloques = datos.CrearBloque(2)
        ' The decimal comma is swapped for the culture's separator, so the area 80.5 parses in any
        ' culture.
        bloques.Rows(0)(1) = "80,5".Replace(",", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        Assert.Equal(80.5, datos.AreaConstruccion(bloques))
        ' Growing the table to three blocks keeps the first block's area and numbers the blocks 1,
        ' 2 and 3. The new blocks add no area, so the total stays at 80.5.
        bloques = datos.CrearBloque(3, bloques, 2)
        Assert.Equal({1, 2, 3}, bloques.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
        Assert.Equal(80.5, datos.AreaConstruccion(bloques))
    End Sub
End Class
