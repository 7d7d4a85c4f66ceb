Imports ManipulaDatos

' Parámetros de valoración: cada pantalla se abre como la abre su menú en padre.Menus.vb y se usa
' con sus botones. Las filas de prueba se borran al final.
Public Class ParametrosValoracionTests
    Inherits Prueba

    ''' <summary>
    ''' MDI container shared by every form the tests open through Abrir. The constructor shows it
    ''' only after the login assertion passes, so each form opened here has a logged-in parent.
    ''' </summary>
    Private principal As New padre

    Public Sub New()
        ' The login must succeed before padre is shown. If Ingresar returns False, the assertion
        ' fails while the test object is being built and no test body runs.
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
        principal.Show()
    End Sub

    ''' <summary>
    ''' Generic over the form type so callers get the concrete form back without a cast. MdiParent
    ''' is set before Show so the form opens as a child of principal, as it would from the menus.
    ''' DoEvents then lets pending load and paint messages run before the test reads or clicks
    ''' controls.
    ''' </summary>
    Private Function Abrir(Of T As Form)(ByVal frm As T) As T
        frm.MdiParent = principal
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' Pulsa el botón y acepta los avisos que muestre.
    Private Sub Aceptar(ByVal frm As Form, ByVal boton As String)
        ' Every message box raised during the click is answered with DialogResult.OK, so a
        ' confirmation prompt cannot stop btn_grabar, btn_nuevo or btn_eliminar halfway.
        ConMensajes(Sub() Clic(frm, boton), DialogResult.OK)
    End Sub

    Private Function Tabla(ByVal grilla As DataGrid) As DataTable
        ' Works only for grids whose DataSource is a DataTable itself. Any other source makes
        ' CType throw InvalidCastException. The table returned is the live bound one, so rows
        ' edited through it are what the form later saves.
        Return CType(grilla.DataSource, DataTable)
    End Function

    Private Function Consultar(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        ' The SQL strings in this file mark values with '?'. The values are passed in the order of
        ' those markers.
        Return New Clas_ParamGenerales().Consultar(sql, valores)
    End Function

    ' Siguiente código de dos dígitos bajo el prefijo, según el mayor de la consulta.
    Private Function Siguiente(ByVal prefijo As String, ByVal maximo As String, ByVal mas As Integer) As String
        ' The maximum query takes the prefix as its only value, and only the first cell of the
        ' first row is read.
        Dim dt = Consultar(maximo, prefijo)
        ' An empty group returns DBNull and counts as 0. Otherwise the prefix is cut off with Mid.
        ' Example: prefijo "05" and maximum "0507" give Mid("0507", 3) = "07", so ultimo is 7.
        Dim ultimo = If(IsDBNull(dt.Rows(0)(0)), 0, CInt(Mid(CStr(dt.Rows(0)(0)), prefijo.Length + 1)))
        ' Continuing the example, mas = 2 gives "05" & Format(9, "00") = "0509". Format pads to
        ' two digits, but any sum of 100 or more keeps all its digits.
        Return prefijo & Format(ultimo + mas, "00")
    End Function

    Private Function Pistas(ByVal accion As String, ByVal texto As String) As DataTable
        ' Rows come back ordered by PisAu_id, oldest first. Tests count the rows before and after
        ' a step, so only the rows that step added are checked. The % on both sides turns texto
        ' into a substring match on PisAu_Desc2.
        Return Consultar("select PisAu_Desc, PisAu_Desc2 from PISTA_AUDITORIA where PisAu_Acciones = ? and PisAu_Desc2 like ? order by PisAu_id", _
                         accion, "%" & texto & "%")
    End Function

    ' Valoración urbana como la arma la ficha (PestañaUrbano.OtrasInversionesValoración.vb, Valoracion): precio base y
    ' depreciación de Bdd_ValoracionUrb; un bloque de 100 m2 con una columna de hormigón y la
    ' edad dada.
    Private Function ValorarUrbano(ByVal clave As String, ByVal edad As Object) As Clas_ValoracionU
        Dim con As New ado
        Dim bdd As New Bdd_ValoracionUrb
        Dim objval As New Clas_ValoracionU
        ' The connection needs the database type and server from Modulo before any query below
        ' runs.
        con.TipoBDD = Modulo.Nombrebdd
        con.DataSource = Modulo.servidor
        objval.ClaveCatastral = clave
        ' With 100 m2 of land, the expected land value is simply the base price × 100, which the
        ' precio-base test relies on.
        objval.SuperficieTerreno = 100
        ' Called before any of the DataTables below are assigned, in the same order the ficha
        ' follows.
        objval.fnc_ConfigDTvaloresPredio()
        objval.NumBloques = "1"
        objval.DtEdBloque = New DataTable
        objval.DtEdBloque.Columns.Add("Bloque")
        objval.DtEdBloque.Columns.Add("Area")
        ' A single block "1" of area "100". The columns are untyped, so every value here is a
        ' string.
        objval.DtEdBloque.Rows.Add("1", "100")
        objval.DTvalEdificacion = New DataTable
        For Each columna In New String() {"Codigo", "Descripcion", "Coeficiente", "Bloque", "Valor"}
            objval.DTvalEdificacion.Columns.Add(columna)
        Next
        ' Both rows point at block "1", the only block in DtEdBloque. The first row carries
        ' coefficient 0.6 and an empty Valor.
        objval.DTvalEdificacion.Rows.Add("020101", "", "0.6", "1", "")
        ' The age travels as text in the Valor column, so the caller may pass an Integer or a cell
        ' read from a DataTable.
        objval.DTvalEdificacion.Rows.Add("010201", "", "1", "1", CStr(edad))
        ' Each query is bracketed by agregaParametro and LimpiarParametro, so a parameter never
        ' carries over into the next statement.
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, "U")
        objval.Dt_factoresRangos = con.EjecutaDataTable(bdd.sp_VBfactoresDrangos("U"))
        con.LimpiarParametro()
        ' Left(clave, 6) is the parish. For "170150090991001000" it gives "170150", the parish the
        ' precio-base test saved its row under.
        con.agregaParametro("@parroquia", OleDb.OleDbType.VarChar, Left(clave, 6))
        objval.Dt_PrecioBaseTotal = con.EjecutaDataSet(bdd.sp_VBPrecioBase(Left(clave, 6)))
        con.LimpiarParametro()
        ' The parameters were cleared just before, so the depreciation query runs with none.
        objval.DT_DepreciacionT = con.EjecutaDataTable(bdd.sp_Depreciacion)
        ' Every input table and the land area must already be set, because this call is what
        ' produces PrecioBase, ValorTerreno and DtValoresEdBloque, which the tests read.
        objval.Valoracion("ind", 2)
        Return objval
    End Function

    ' Valoración rural como la arma la ficha (PestañaRural.ValidaciónValoración.vb): lotes (clase, uso, hectáreas),
    ' cultivos (código, conservación, edad, plantas por hectárea, hectáreas) y obras internas
    ' (código, conservación, cantidad).
    Private Function ValorarRural(ByVal clave As String, ByVal superficie As Double, ByVal lotes()() As Object, _
                                  ByVal cultivos()() As Object, ByVal obras()() As Object) As Clas_ValoracionRural
        Dim rural As New Clas_ValoracionRural
        rural.CodigoCatastral = clave
        ' Called before the input tables are assigned, as in ValorarUrbano.
        rural.fnc_ConfigDTvaloresPredio()
        rural.Terrenos = Filas(New String() {"CS_cod", "US_cod", "Superficie"}, lotes)
        rural.Cultivos = Filas(New String() {"Codigo", "Conservacion_desc", "Edad", "NumPlantas", "Superficie"}, cultivos)
        rural.ObrasInternas = Filas(New String() {"Codigo", "Conservacion_cod", "Cantidad"}, obras)
        ' OtrasInver gets four placeholder columns and no rows. The valuation then sees an
        ' existing but empty table for other investments.
        rural.OtrasInver = Filas(New String() {"c0", "c1", "c2", "c3"}, New Object()() {})
        ' This is the predio's total area, used to choose the class range. It is separate from the
        ' hectares of each lot row.
        rural.superficieTerreno = superficie
        ' All four tables and superficieTerreno must be set before this call. The tests read
        ' Val_TerrenoAfectado, Val_Forestales, Val_Cultivos and Val_ObrasInternas from the result.
        rural.ValorPredioRural()
        Return rural
    End Function

    Private Function Filas(ByVal columnas() As String, ByVal valores()() As Object) As DataTable
        Dim dt As New DataTable
        ' The named columns are untyped, so values such as the integer 2 are stored as the text
        ' "2".
        For Each columna In columnas
            dt.Columns.Add(columna)
        Next
        ' VU and VT come after the named columns. Rows.Add fills columns by position, so a shorter
        ' value array leaves VU and VT as DBNull.
        dt.Columns.Add("VU", GetType(Double))
        dt.Columns.Add("VT", GetType(Double))
        For Each fila In valores
            ' Each fila is an Object(), which Rows.Add takes as its whole value list. Example: a
            ' lot {code, use, 2} fills CS_cod, US_cod and Superficie.
            dt.Rows.Add(fila)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub PrecioBase_LaValoracionUrbanaTomaElPrecioGrabadoDeLaManzana()
        Dim frm = Abrir(New Cat_ParamPrecioBase)
        Try
            ' Audit rows for this block may remain from earlier runs. Counting them first lets the
            ' later assertion check only the two rows this test adds.
            Dim previas = Pistas("Parámetros Precio Base", "170150 09 09 91").Rows.Count
            ' Selecting the parish loads that parish's base prices into Dtg_PrecioBase.
            Ctl(Of ListBox)(frm, "lst_parroquia").SelectedValue = "170150"
            Aceptar(frm, "btn_nuevo")
            Dim dt = Tabla(Ctl(Of DataGrid)(frm, "Dtg_PrecioBase"))
            ' btn_nuevo appends its row at the end of the bound table, so the new row is the last
            ' one.
            Dim fila = dt.Rows(dt.Rows.Count - 1)
            fila("PreBa_Zona") = "09"
            fila("PreBa_Sector") = "09"
            fila("PreBa_Manzana") = "91"
            fila("PreBa_Valor") = 75
            ' The first save inserts the block with 75. The second save, after changing the value
            ' to 80, updates the same row, so the block ends at 80 with two audit entries.
            Aceptar(frm, "btn_grabar")
            fila("PreBa_Valor") = 80
            Aceptar(frm, "btn_grabar")
            ' The key joins parish 170150, zona 09, sector 09 and manzana 91, the block just
            ' saved, so the valuation reads its price.
            Dim valoracion = ValorarUrbano("170150090991001000", 0)
            Assert.Equal(80.0, valoracion.PrecioBase)
            ' 80 per m2 × the 100 m2 set in ValorarUrbano = 8000.
            Assert.Equal(8000.0, valoracion.ValorTerreno)
            Dim pista = Pistas("Parámetros Precio Base", "170150 09 09 91")
            Assert.Equal(previas + 2, pista.Rows.Count)
            ' Index previas is the first new audit row and previas + 1 the second. The update's
            ' entry still shows the earlier value 75 after the block's key.
            Assert.StartsWith("170150 09 09 91 75", pista.Rows(previas + 1)("PisAu_Desc"))
        Finally
            ' Removes every base price on manzana 91, whichever parish it belongs to.
            Consulta("delete from PRECIO_BASE where PreBa_Manzana = '91'")
        End Try
    End Sub

    ' Las filas nuevas reciben, al grabar, los códigos siguientes del grupo en orden.
    <Fact>
    Public Sub DescTerrenoUrbano_AgregaRubrosConLosCodigosSiguientesDelGrupo()
        Dim frm = Abrir(New Cat_ParamDesTerU)
        Try
            ' Index 4 is expected to be group 05, the prefix Siguiente uses on the next lines.
            Ctl(Of ListBox)(frm, "lst_grupo").SelectedIndex = 4
            ' Element 3 of what sp_DescTerreno("T") returns is the query for the highest code.
            ' Siguiente passes it the prefix.
            Dim maximo = New Bdd_Parametros().sp_DescTerreno("T")(3)
            ' Both codes are computed before saving. Example: with "0507" as the highest code,
            ' primero is "0508" and segundo is "0509".
            Dim primero = Siguiente("05", maximo, 1), segundo = Siguiente("05", maximo, 2)
            ' The table is read once, so the test relies on btn_nuevo appending to this same bound
            ' table.
            Dim dt = Tabla(Ctl(Of DataGrid)(frm, "Dtg_Valores"))
            Aceptar(frm, "btn_nuevo")
            dt.Rows(dt.Rows.Count - 1)("Descripcion") = "PRUEBA UNO"
            dt.Rows(dt.Rows.Count - 1)("Valor") = 0.8
            Aceptar(frm, "btn_nuevo")
            ' The second row gets only a description. Its Valor stays as the form left it.
            dt.Rows(dt.Rows.Count - 1)("Descripcion") = "PRUEBA DOS"
            ' One save writes both rows, and the codes follow row order, so "PRUEBA UNO" takes
            ' primero.
            Aceptar(frm, "btn_grabar")
            ' La ficha urbana llena su lista de forma con el grupo y su coeficiente.
            Dim ficha = New Clas_UrbanoRural().llenarlistas("05", "U", "T").Select("desTe_Descripcion like 'PRUEBA%'", "desTe_codigo")
            Assert.Equal(2, ficha.Length)
            Assert.Equal(primero, ficha(0)(0))
            ' Column 1 of the ficha list holds the last two digits of the code. For "0508" that is
            ' "08".
            Assert.Equal(Right(primero, 2), ficha(0)(1))
            ' Column 3 is the coefficient typed into the grid. Comparing as Decimal avoids any
            ' double rounding in the check.
            Assert.Equal(0.8D, CDec(ficha(0)(3)))
            Assert.Equal(segundo, ficha(1)(0))
        Finally
            ' The same LIKE removes both test rows, whatever codes they received.
            Consulta("delete from DESC_TERRENO where DesTe_Descripcion like 'PRUEBA%'")
        End Try
    End Sub

    <Fact>
    Public Sub EdificacionUrbana_GrabaElRubroNuevoConSoloElCoeficienteUrbano()
        ' The "U" argument opens the urban variant of the form.
        Dim frm = Abrir(New Cat_ParamEdificacion("U"))
        Try
            ' Los 27 grupos sembrados: los padres de los rubros, sin los códigos 01 a 04.
            Assert.Equal(27, Ctl(Of ListBox)(frm, "lst_grupo").Items.Count)
            Ctl(Of ListBox)(frm, "lst_grupo").SelectedValue = "0204"
            ' El grupo se lista con el nombre de su fila.
            Assert.Equal("0204  Paredes", Ctl(Of ListBox)(frm, "lst_grupo").Text)
            Dim grilla = Ctl(Of DataGrid)(frm, "Dtg_Edificacion")
            ' In urban mode the grid's table style has no rural-coefficient column, so nothing can
            ' be typed into it.
            Assert.False(grilla.TableStyles(0).GridColumnStyles.Contains("DesEd_CoefRur"))
            Aceptar(frm, "btn_nuevo")
            Dim dt = Tabla(grilla)
            dt.Rows(dt.Rows.Count - 1)("DesEd_Descripcion") = "PRUEBA EDIF"
            ' Only the urban coefficient is set. The rural one is left untouched, which the DBNull
            ' check below confirms.
            dt.Rows(dt.Rows.Count - 1)("DesEd_CoefUrb") = 1.45
            Aceptar(frm, "btn_grabar")
            ' La ficha urbana llena la lista de paredes con el coeficiente urbano.
            Dim rubro = New Clas_UrbanoRural().llenarlistas("0204", "U", "Ed").Select("DesEd_Descripcion = 'PRUEBA EDIF'")
            Assert.Equal(1, rubro.Length)
            ' Column 3 of the walls list is the coefficient, read back as the 1.45 saved above.
            Assert.Equal(1.45D, CDec(rubro(0)(3)))
            ' DesEd_CoefRur stays NULL in the database for a row saved from the urban form.
            Assert.True(IsDBNull(Consultar("select DesEd_CoefRur from DESC_EDIFICACION where DesEd_Descripcion = 'PRUEBA EDIF'").Rows(0)(0)))
        Finally
            Consulta("delete from DESC_EDIFICACION where DesEd_Descripcion = 'PRUEBA EDIF'")
        End Try
    End Sub

    <Fact>
    Public Sub SectoresHomogeneos_LaValoracionRuralTomaElValorDeLaClaseYElCoeficienteDelUso()
        Dim frm = Abrir(New Cat_ParamTerRural)
        Dim usos = Tabla(Ctl(Of DataGrid)(frm, "Dtg_UsoSuelo"))
        ' The first use's code and original coefficient are read before any edit, so Finally can
        ' put the coefficient back.
        Dim uso = usos.Rows(0)(0), coeficiente = usos.Rows(0)(2)
        Try
            Ctl(Of ListBox)(frm, "lst_parroquia").SelectedValue = "170151"
            ' The first zone in the grid's current view is the zone the new class is expected to
            ' be saved under.
            Dim zona = CStr(Tabla(Ctl(Of DataGrid)(frm, "Dtg_Zonas")).DefaultView(0)(0))
            Dim clases = Ctl(Of DataGrid)(frm, "Dtg_Clases")
            ' The class grid is focused before btn_nuevo, so the new row lands in this grid rather
            ' than another grid on the form.
            clases.Focus()
            Aceptar(frm, "btn_nuevo")
            Dim fila = Tabla(clases).Rows(Tabla(clases).Rows.Count - 1)
            fila("ClaTi_Descripcion") = "CLASE PRUEBA"
            ' R1 and R2 are the class's two range values. Which one applies depends on the
            ' predio's area, as the comment before the valuations states.
            fila("R1") = 3100
            fila("R2") = 2900
            ' The use coefficient is changed in the same save. With the 2 ha lot below, the
            ' factors cancel: 3100 × 0.5 × 2 = 3100, and 2900 × 0.5 × 2 = 2900.
            Tabla(Ctl(Of DataGrid)(frm, "Dtg_UsoSuelo")).Rows(0)(2) = 0.5
            Aceptar(frm, "btn_grabar")
            ' Exactly one class with this description must exist after the save.
            Dim codigo = Consultar("select ClaTi_Codigo, ZonHo_Codigo from CLASE_TIERRAS where ClaTi_Descripcion = 'CLASE PRUEBA'")
            Assert.Equal(1, codigo.Rows.Count)
            Assert.Equal(zona, codigo.Rows(0)(1))
            ' The class code is built on the zone code, so it must start with it.
            Assert.StartsWith(zona, CStr(codigo.Rows(0)(0)))
            ' Un predio de 3 ha cae en el primer rango; uno de 10 ha, en el segundo.
            Dim lote = New Object()() {New Object() {codigo.Rows(0)(0), uso, 2}}
            Assert.Equal(3100.0, ValorarRural("PRUEBA", 3, lote, New Object()() {}, New Object()() {}).Val_TerrenoAfectado)
            Assert.Equal(2900.0, ValorarRural("PRUEBA", 10, lote, New Object()() {}, New Object()() {}).Val_TerrenoAfectado)
        Finally
            ' The coefficient is joined into the SQL text, so it is formatted with the invariant
            ' culture to keep "." as the decimal separator under any regional setting.
            Consulta("update USO_SUELO_RURAL set UsoSuR_Coeficiente = " & CDec(coeficiente).ToString(Globalization.CultureInfo.InvariantCulture) & " where UsoSuR_Codigo = ?", uso)
            ' The applied values are deleted first. The subquery finds them through CLASE_TIERRAS,
            ' which must still hold the test class.
            Consulta("delete from VALOR_APLIC_RURAL where ClaTi_Codigo in (select ClaTi_Codigo from CLASE_TIERRAS where ClaTi_Descripcion = 'CLASE PRUEBA')")
            Consulta("delete from CLASE_TIERRAS where ClaTi_Descripcion = 'CLASE PRUEBA'")
        End Try
    End Sub

    ' Marca en la lista la primera especie sin valores; devuelve su descripción.
    Private Function MarcarEspecie(ByVal lista As CheckedListBox) As String
        ' Checked items are species that already have values, so the first unchecked one is taken.
        ' If every item is checked, the loop ends and Nothing is returned.
        For i As Integer = 0 To lista.Items.Count - 1
            If Not lista.GetItemChecked(i) Then
                lista.SetItemChecked(i, True)
                ' The item is selected as well as checked, so the form reacts to it as it would to
                ' a user click.
                lista.SelectedIndex = i
                Return CStr(lista.Items(i))
            End If
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Forestal_LaValoracionRuralTomaElValorDelRangoDeEdad()
        ' Una especie sin valores propia: el inicio de padre da valores a las sembradas.
        Consulta("insert into TIPO_CULTIVO values ('07BA98', '07BA', 'PRUEBA FORESTAL', 0, '0')")
        Dim codigo As Object = Nothing
        Try
            Dim frm = Abrir(New Cat_ParamForestal)
            Dim lista = Ctl(Of CheckedListBox)(frm, "Ckl_Forestal")
            Dim especie = MarcarEspecie(lista)
            ' Deshacer vuelve a la matriz grabada.
            Aceptar(frm, "btn_Deshacer")
            ' After Deshacer the grid no longer shows a row for the species, so the marking was
            ' not kept.
            Assert.Equal(0, Tabla(Ctl(Of DataGrid)(frm, "Dtg_Forestal")).Select("Descripcion = '" & especie & "'").Length)
            ' The same species is still the first unchecked one, so Deshacer also cleared its
            ' check.
            Assert.Equal(especie, MarcarEspecie(lista))
            ' sp_comprobar_plantacion builds SQL that takes the description as its value. Its
            ' first cell is the species code.
            codigo = Consultar(New Bdd_Parametros().sp_comprobar_plantacion(especie), especie).Rows(0)(0)
            Dim fila = Tabla(Ctl(Of DataGrid)(frm, "Dtg_Forestal")).Select("Descripcion = '" & especie & "'")(0)
            For j = 2 To 6
                ' j / 10 is a Double division. Columns 2 to 6 get 0.2, 0.3, 0.4, 0.5 and 0.6, so
                ' column 4 holds the 0.4 that the ten-year case uses.
                fila(j) = j / 10
            Next
            Aceptar(frm, "btn_grabar")
            ' 10 años cae en el rango de 6 a 15 (0,4 por planta): 100 plantas por hectárea en 2 ha.
            Dim cultivo = New Object()() {New Object() {codigo, "", 10, 100, 2}}
            ' The final argument 6 makes xUnit compare the doubles rounded to six decimals. The
            ' expected value is 0.4 × 100 × 2 = 80.
            Assert.Equal(80.0, ValorarRural("PRUEBA", 3, New Object()() {}, cultivo, New Object()() {}).Val_Forestales, 6)
        Finally
            ' The species' age ranges are deleted before the species itself.
            Consulta("delete from FORESTALES where TipCu_Codigo = ?", codigo)
            Consulta("delete from TIPO_CULTIVO where TipCu_Codigo = '07BA98'")
        End Try
    End Sub

    <Fact>
    Public Sub Plantaciones_LaValoracionRuralTomaElValorDeSuConservacion()
        Dim frm = Abrir(New Cat_Plantaciones)
        Dim especie = MarcarEspecie(Ctl(Of CheckedListBox)(frm, "Ckl_Plantaciones"))
        ' The species and its code are read before Try, so Finally always has a code to clean up.
        Dim codigo = Consultar(New Bdd_Parametros().sp_comprobar_plantacion(especie), especie).Rows(0)(0)
        Try
            Dim fila = Tabla(Ctl(Of DataGrid)(frm, "Dtg_Plantaciones")).Select("Descripcion = '" & especie & "'")(0)
            fila(2) = 0.11
            fila(3) = 0.33
            ' Columns 2 to 4 are the conservation states. Each gets a different value, so the
            ' result shows which one the valuation picked.
            fila(4) = 0.22
            Aceptar(frm, "btn_grabar")
            Dim cultivo = New Object()() {New Object() {codigo, "Produccion", 0, 100, 2}}
            ' "Produccion" picks column 3: 0.33 per plant × 100 plants per ha × 2 ha = 66.
            Assert.Equal(66.0, ValorarRural("PRUEBA", 3, New Object()() {}, cultivo, New Object()() {}).Val_Cultivos, 6)
        Finally
            ' The species had no values before, so removing its conservation rows returns it to
            ' that state.
            Consulta("delete from CONSERV_CULTIVOS where TipCu_Codigo = ?", codigo)
        End Try
    End Sub

    ' Lo grabado en las plantaciones queda tras un nuevo ingreso: el inicio de padre solo vuelve a
    ' escribir sus valores fijos si faltan filas.
    <Fact>
    Public Sub Plantaciones_LoGrabadoQuedaTrasUnNuevoIngreso()
        ' Both WHERE suffixes are shared by the read, the assertions and the restore, so all three
        ' touch the same single row.
        Const Eucalipto As String = " where TipCu_Codigo = '07BA01' and For_EdadDesde = 0"
        Const Aguacate As String = " where TipCu_Codigo = '03FR01' and ConCu_Tipo = 'Produccion'"
        ' The original values are saved before Try, so Finally can restore them even if the test
        ' fails midway.
        Dim forestal = CDec(Consultar("select For_Valor from FORESTALES" & Eucalipto).Rows(0)(0))
        Dim perenne = CDec(Consultar("select ConCu_Valor from CONSERV_CULTIVOS" & Aguacate).Rows(0)(0))
        Try
            Dim frm = Abrir(New Cat_ParamForestal)
            ' Column 2 is the first age range, the For_EdadDesde = 0 row named in the suffix.
            Tabla(Ctl(Of DataGrid)(frm, "Dtg_Forestal")).Select("Descripcion = 'EUCALIPTO'")(0)(2) = 0.47
            Aceptar(frm, "btn_grabar")
            Dim plantaciones = Abrir(New Cat_Plantaciones)
            ' Column 3 is the "Produccion" state, the ConCu_Tipo in the suffix.
            Tabla(Ctl(Of DataGrid)(plantaciones, "Dtg_Plantaciones")).Select("Descripcion = 'AGUACATE'")(0)(3) = 0.31
            Aceptar(plantaciones, "btn_grabar")
            Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
            ' A second padre is logged in, shown and disposed, so its start-up runs again against
            ' the saved values.
            Using otro As New padre
                otro.Show()
            End Using
            Assert.Equal(0.47D, CDec(Consultar("select For_Valor from FORESTALES" & Eucalipto).Rows(0)(0)))
            Assert.Equal(0.31D, CDec(Consultar("select ConCu_Valor from CONSERV_CULTIVOS" & Aguacate).Rows(0)(0)))
        Finally
            ' The restore passes the value as a '?' parameter in invariant text, keeping "." as
            ' the separator.
            Consulta("update FORESTALES set For_Valor = ?" & Eucalipto, forestal.ToString(Globalization.CultureInfo.InvariantCulture))
            Consulta("update CONSERV_CULTIVOS set ConCu_Valor = ?" & Aguacate, perenne.ToString(Globalization.CultureInfo.InvariantCulture))
        End Try
    End Sub

    ' Los servicios básicos de los parámetros rurales son los de la ficha rural.
    <Fact>
    Public Sub DescTerrenoRural_ElServicioBasicoNuevoApareceEnLaFichaRural()
        Dim frm = Abrir(New Cat_ParamDescTerR)
        Try
            Dim grilla = Ctl(Of DataGrid)(frm, "Dtg_ServBasR")
            Dim dt = Tabla(grilla)
            ' Exactly one AGUA row confirms the grid shows the rural basic services before
            ' anything is added.
            Assert.Single(dt.Select("Descripcion = 'AGUA'"))
            ' The grid is focused so btn_nuevo adds its row here.
            grilla.Focus()
            Aceptar(frm, "btn_nuevo")
            dt.Rows(dt.Rows.Count - 1)("Descripcion") = "PRUEBA SERVICIO"
            dt.Rows(dt.Rows.Count - 1)("Valor") = 1.02
            Aceptar(frm, "btn_grabar")
            ' The ficha mode is set before the ficha is built and shown.
            Modulo.AcciónPredialFicha = "Ing"
            Dim ficha As New PestañaRural(Nothing)
            ficha.Show()
            ' Only the end of each item's text is compared, so whatever precedes the description
            ' in the item does not matter.
            Assert.Contains(Ctl(Of CheckedListBox)(ficha, "ckl_ServBasicos").Items.Cast(Of Object), Function(i) CStr(i).EndsWith("PRUEBA SERVICIO"))
        Finally
            ' Rows saved from the services grid go to INFRA_SERV, so the cleanup runs there.
            Consulta("delete from INFRA_SERV where InfSe_Descripcion = 'PRUEBA SERVICIO'")
        End Try
    End Sub

    <Fact>
    Public Sub DescTerrenoRural_LaValoracionRuralAplicaElCoeficienteDelRubroNuevo()
        Dim frm = Abrir(New Cat_ParamDescTerR)
        ' The first class with SupRu_Codigo = 1, together with its land value.
        Dim clase = Consultar("select ClaTi_Codigo, ValApR_ValorTerreno from VALOR_APLIC_RURAL where SupRu_Codigo = 1").Rows(0)
        Dim uso = Consultar("select UsoSuR_Codigo, UsoSuR_Coeficiente from USO_SUELO_RURAL").Rows(0)
        ' One lot of 1 ha with that class and the first use.
        Dim lote = New Object()() {New Object() {clase(0), uso(0), 1}}
        Try
            Dim grilla = Ctl(Of DataGrid)(frm, "Dtg_Erosion")
            grilla.Focus()
            Aceptar(frm, "btn_nuevo")
            ' After btn_nuevo the grid must accept typing.
            Assert.False(grilla.ReadOnly)
            Dim dt = Tabla(grilla)
            dt.Rows(dt.Rows.Count - 1)("Descripcion") = "PRUEBA EROSION"
            dt.Rows(dt.Rows.Count - 1)("Valor") = 0.75
            Aceptar(frm, "btn_grabar")
            Dim rubro = Consultar("select DesTe_Codigo, DesTe_CodigoPadre, DesTe_TipoPredio from DESC_TERRENO where DesTe_Descripcion = 'PRUEBA EROSION'")
            ' The new erosion row is saved under parent "11" with predio type "R".
            Assert.Equal("11", rubro.Rows(0)(1))
            Assert.Equal("R", rubro.Rows(0)(2))
            ' Un predio que tiene el rubro vale 0,75 de su terreno.
            Consulta("insert into DESC_TERRENO_PREDIO values ('PRUEBA', ?)", rubro.Rows(0)(0))
            ' Expected value is class value × use coefficient × 0.75 × 1 ha. Example: 1500 × 1 ×
            ' 0.75 = 1125.
            Assert.Equal(CDbl(clase(1)) * CDbl(uso(1)) * 0.75, ValorarRural("PRUEBA", 3, lote, New Object()() {}, New Object()() {}).Val_TerrenoAfectado, 6)
            grilla.CurrentRowIndex = dt.Rows.Count - 1
            ' While the rubro is still linked to a predio, deleting and saving leaves it in place,
            ' as the next assertion checks.
            Aceptar(frm, "btn_eliminar")
            Aceptar(frm, "btn_grabar")
            Assert.Equal(1, Consultar("select * from DESC_TERRENO where DesTe_Descripcion = 'PRUEBA EROSION'").Rows.Count)
            ' Once the link is removed, the same delete and save do remove the rubro.
            Consulta("delete from DESC_TERRENO_PREDIO where Pre_CodigoCatastral = 'PRUEBA'")
            grilla.CurrentRowIndex = dt.Rows.Count - 1
            Aceptar(frm, "btn_eliminar")
            Aceptar(frm, "btn_grabar")
            Assert.Equal(0, Consultar("select * from DESC_TERRENO where DesTe_Descripcion = 'PRUEBA EROSION'").Rows.Count)
        Finally
            Consulta("delete from DESC_TERRENO_PREDIO where Pre_CodigoCatastral = 'PRUEBA'")
            Consulta("delete from DESC_TERRENO where DesTe_Descripcion = 'PRUEBA EROSION'")
        End Try
    End Sub

    <Fact>
    Public Sub ObrasInternas_LaValoracionRuralTomaElValorCambiadoYQuedaEnLaPista()
        Dim frm = Abrir(New Cat_ParamOInt)
        Dim grilla = Ctl(Of DataGrid)(frm, "Dtg_tipoMaterial")
        ' Cada concepto muestra sus materiales.
        Dim conceptos = Ctl(Of ListBox)(frm, "lst_concepto")
        ' Switching concepts reloads the materials grid. The first material's parent is read under
        ' concept 1 and compared with concept 0's.
        conceptos.SelectedIndex = 1
        Dim otro = Tabla(grilla).Rows(0)("TipObI_CodPadre")
        conceptos.SelectedIndex = 0
        ' The table is read again after switching back, in case the form rebinds the grid to a new
        ' table.
        Dim dt = Tabla(grilla)
        Assert.NotEqual(otro, dt.Rows(0)("TipObI_CodPadre"))
        ' The first material's code and current value are saved so Finally can restore the value.
        Dim codigo = dt.Rows(0)(0), antes = CDec(dt.Rows(0)(3))
        ' The space after the code keeps one code from matching as the start of a longer one in
        ' PisAu_Desc2.
        Dim previas = Pistas("Actualizar Obras internas", codigo & " ").Rows.Count
        ' The conservation row "PR" carries 1 in its last column. With it, the expected value is
        ' plain 7.25 × 10.
        Consulta("insert into CONSERV_OBRAS_INTE values ('PR', 'PRUEBA', 1)")
        Try
            dt.Rows(0)(3) = 7.25
            ' Moving the current cell ends any edit in progress before btn_grabar reads the grid.
            grilla.CurrentCell = New DataGridCell(1, 1)
            Aceptar(frm, "btn_grabar")
            Dim obra = New Object()() {New Object() {codigo, "PR", 10}}
            ' 10 units at 7.25 each = 72.5.
            Assert.Equal(72.5, ValorarRural("PRUEBA", 3, New Object()() {}, New Object()() {}, obra).Val_ObrasInternas, 6)
            ' The save adds exactly one audit row for this material.
            Assert.Equal(previas + 1, Pistas("Actualizar Obras internas", codigo & " ").Rows.Count)
        Finally
            Consulta("delete from CONSERV_OBRAS_INTE where ConObI_Codigo = 'PR'")
            ' The old value is joined into the SQL with the invariant culture. The code is passed
            ' as a parameter.
            Consulta("update TIPO_OBRAS_INTER set TipObI_Valor = " & antes.ToString(Globalization.CultureInfo.InvariantCulture) & " where TipObI_Codigo = ?", codigo)
        End Try
    End Sub

    <Fact>
    Public Sub Depreciacion_LaValoracionDelBloqueTomaElFactorGrabado()
        ' The depreciation table is filled if empty, so row 0 exists before the form loads it.
        Modulo.Subir_Depreciacion()
        Dim frm = Abrir(New Cat_ParamDepreciacion)
        Dim dt = Tabla(Ctl(Of DataGrid)(frm, "Dtg_Depreciacion"))
        ' The first range's starting age and original factor. The age also places the block in
        ' that range below.
        Dim desde = dt.Rows(0)(0), antes = dt.Rows(0)(2)
        Try
            dt.Rows(0)(2) = 0.5
            Aceptar(frm, "btn_grabar")
            ' A block whose age equals the range start. Row 0 is the single block that
            ' ValorarUrbano defines.
            Dim bloque = ValorarUrbano("170150010101001000", desde).DtValoresEdBloque.Rows(0)
            ' The commercial value per m2 is the replacement value × the saved factor 0.5, rounded
            ' to two decimals.
            Assert.Equal(Math.Round(CDbl(bloque("Valorm2Reposicion")) * 0.5, 2), CDbl(bloque("Valorm2Comercial")))
        Finally
            ' The original factor is put back by matching the same starting age.
            Consulta("update DEPRECIACION set Dep_Factor = " & CDec(antes).ToString(Globalization.CultureInfo.InvariantCulture) & " where Dep_EdadDesde = ?", desde)
        End Try
    End Sub

    <Fact>
    Public Sub SubirDepreciacion_LlenaLaTablaVaciaUnaSolaVez()
        ' The whole table is copied before the delete, so Finally can put it back row by row.
        Dim antes = Consultar("select Dep_EdadDesde, Dep_EdadHasta, Dep_Factor from DEPRECIACION")
        Try
            Consulta("delete from DEPRECIACION")
            Modulo.Subir_Depreciacion()
            ' The second call on a filled table must not add rows. The count of 11 confirms it.
            Modulo.Subir_Depreciacion()
            Dim dt = Consultar(New Bdd_Parametros().sp_consultar_Depreciacion)
            Assert.Equal(11, dt.Rows.Count)
            Assert.Equal(1D, CDec(dt.Rows(0)(2)))
            ' The first range has factor 1 and ends at age 4. The last range, at index 10, starts
            ' at 50 with factor 0.5.
            Assert.Equal(4, CInt(dt.Rows(0)(1)))
            Assert.Equal(50, CInt(dt.Rows(10)(0)))
            Assert.Equal(0.5D, CDec(dt.Rows(10)(2)))
        Finally
            Consulta("delete from DEPRECIACION")
            ' The table is emptied and the snapshot rows reinserted by position, in the column
            ' order of the select above.
            For Each fila As DataRow In antes.Rows
                Consulta("insert into DEPRECIACION values (?, ?, ?)", fila(0), fila(1), fila(2))
            Next
        End Try
    End Sub

    ' Una especie con valores o que tiene un predio no se quita; un rubro del terreno que tiene
    ' un predio, tampoco.
    <Fact>
    Public Sub ParametrosEnUso_NoSeQuitan()
        ' One species is linked to a predio on the next line, while the other stays free.
        Consulta("insert into TIPO_CULTIVO values ('03FR97', '03FR', 'PRUEBA PREDIO', 1, '1'), ('03FR98', '03FR', 'PRUEBA LIBRE', 1, '1')")
        Consulta("insert into CULTIVOS_INVER_PREDIO (Pre_CodigoCatastral, TipCu_Codigo) values ('PRUEBA', '03FR97')")
        ' Links topography rubro "0601" to the test predio, so its delete attempt below must fail.
        Consulta("insert into DESC_TERRENO_PREDIO values ('PRUEBA', '0601')")
        Try
            Dim frm = Abrir(New Cat_Plantaciones)
            ' Shows the panel whose description box the delete button reads.
            Ctl(Of GroupBox)(frm, "Frm_Nuevo").Visible = True
            ' Column 1 of the first grid row is a species that already has values.
            Dim valorada = CStr(Tabla(Ctl(Of DataGrid)(frm, "Dtg_Plantaciones")).Rows(0)(1))
            For Each especie In New String() {valorada, "PRUEBA PREDIO", "PRUEBA LIBRE"}
                Ctl(Of TextBox)(frm, "Txt_descripcion").Text = especie
                ' Each species is looked up by its description and deleted if allowed.
                Aceptar(frm, "btn_eliminar")
            Next
            Assert.Equal(1, Consultar(New Bdd_Parametros().sp_comprobar_plantacion(valorada), valorada).Rows.Count)
            Assert.Equal(1, Consultar(New Bdd_Parametros().sp_comprobar_plantacion("PRUEBA PREDIO"), "PRUEBA PREDIO").Rows.Count)
            ' Only the free species is gone. The valued species and the one linked to a predio
            ' both remain.
            Assert.Equal(0, Consultar(New Bdd_Parametros().sp_comprobar_plantacion("PRUEBA LIBRE"), "PRUEBA LIBRE").Rows.Count)

            Dim rural = Abrir(New Cat_ParamDescTerR)
            Dim grilla = Ctl(Of DataGrid)(rural, "Dtg_topografiaR")
            grilla.Focus()
            For i = 0 To Tabla(grilla).Rows.Count - 1
                ' The loop finds the row with code "0601" and makes it current, so btn_eliminar
                ' targets it.
                If Tabla(grilla).Rows(i)(0) = "0601" Then grilla.CurrentRowIndex = i
            Next
            Aceptar(rural, "btn_eliminar")
            Aceptar(rural, "btn_grabar")
            ' The rubro is linked to a predio, so it is still in DESC_TERRENO after the save.
            Assert.Equal(1, Consultar("select * from DESC_TERRENO where DesTe_Codigo = '0601'").Rows.Count)
        Finally
            Consulta("delete from CULTIVOS_INVER_PREDIO where Pre_CodigoCatastral = 'PRUEBA'")
            Consulta("delete from DESC_TERRENO_PREDIO where Pre_CodigoCatastral = 'PRUEBA'")
            ' Removes any test species still present. The free one was already deleted by the
            ' form.
            Consulta("delete from TIPO_CULTIVO where TipCu_Descripcion like 'PRUEBA%'")
        End Try
    End Sub

    ' Una especie nueva toma el código siguiente al mayor, con dos dígitos; un nombre repetido no
    ' se agrega.
    <Fact>
    Public Sub Forestal_AgregaEspeciesConCodigosEnSecuencia()
        Dim frm = Abrir(New Cat_ParamForestal)
        ' Shows the panel holding the description box and Btn_Agregar.
        Ctl(Of GroupBox)(frm, "GroupBox1").Visible = True
        Dim maximo = CStr(Consultar(Modulo.Obtenermaximo("TIPO_CULTIVO", "TipCu_Codigo")).Rows(0)(0))
        ' Example: the highest code "07BA05" splits into prefijo "07BA" and numero 5, so the new
        ' species should be "07BA06" and "07BA07".
        Dim prefijo = Left(maximo, 4), numero = CInt(Mid(maximo, 5))
        Try
            ' The third entry repeats the second, so only two rows may be added.
            For Each especie In New String() {"PRUEBA UNO", "PRUEBA DOS", "PRUEBA DOS"}
                Ctl(Of TextBox)(frm, "Txt_descripcion").Text = especie
                Aceptar(frm, "Btn_Agregar")
            Next
            Dim nuevas = Consultar("select TipCu_Codigo, TipCu_CodPadre from TIPO_CULTIVO where TipCu_Descripcion like 'PRUEBA%' order by TipCu_Codigo")
            Assert.Equal(2, nuevas.Rows.Count)
            Assert.Equal(prefijo & Format(numero + 1, "00"), nuevas.Rows(0)(0))
            Assert.Equal(prefijo & Format(numero + 2, "00"), nuevas.Rows(1)(0))
            ' The new species are saved under parent "07BA".
            Assert.Equal("07BA", nuevas.Rows(1)(1))
        Finally
            Consulta("delete from TIPO_CULTIVO where TipCu_Descripcion like 'PRUEBA%'")
        End Try
    End Sub

    ' La tecla llega a la caja de la celda en edición; True si la rechaza.
    Private Function Rechaza(ByVal columna As DataGridColumnStyle, ByVal tecla As Char) As Boolean
        Dim e As New KeyPressEventArgs(tecla)
        ' CType fails for a column that is not a DataGridTextBoxColumn. The key event goes to the
        ' column's edit TextBox.
        Evento(CType(columna, DataGridTextBoxColumn).TextBox, "OnKeyPress", e)
        ' Handled left True means the cell's handler swallowed the key.
        Return e.Handled
    End Function

    ' Las celdas de valores solo aceptan dígitos y el separador decimal; las de códigos, dígitos.
    <Fact>
    Public Sub CeldasNumericas_RechazanLetras()
        Dim forestal = Abrir(New Cat_ParamForestal)
        ' Column 2 of the forestal grid is its first value column.
        Dim valor = Ctl(Of DataGrid)(forestal, "Dtg_Forestal").TableStyles(0).GridColumnStyles(2)
        Assert.True(Rechaza(valor, "a"c))
        Assert.False(Rechaza(valor, "5"c))
        Assert.False(Rechaza(valor, "."c))
        Dim precios = Abrir(New Cat_ParamPrecioBase)
        Dim manzana = Ctl(Of DataGrid)(precios, "Dtg_PrecioBase").TableStyles(0).GridColumnStyles("PreBa_Manzana")
        Assert.True(Rechaza(manzana, "x"c))
        ' Code columns such as PreBa_Manzana reject the decimal point that value columns accept.
        Assert.True(Rechaza(manzana, "."c))
        Assert.False(Rechaza(manzana, "7"c))
    End Sub
End Class
