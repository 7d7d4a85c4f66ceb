Imports ManipulaDatos

' Ficha catastral urbana: ingreso, modificación, consulta, valoración y cambio de clave, como
' los abren los menús de padre (Modulo.AcciónPredialFicha y la pantalla).
Public Class UrbanoTests

    Private Const Ejemplo As String = "170150010101001000"

    Public Sub New()
        Modulo.CargarConfiguracion()
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
        Modulo.tipoPredial = "Urbano"
    End Sub

    ' Corre accion respondiendo los mensajes con respuesta y los diálogos con alDialogo; devuelve
    ' los textos de los mensajes.
    Private Function Mensajes(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.OK, _
                              Optional ByVal alDialogo As Action(Of Form) = Nothing) As List(Of String)
        Dim textos As New List(Of String)
        Dim vistos As New List(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In New ArrayList(Application.OpenForms)
                                   If frm.GetType.Name = "MessageBoxForm" Then
                                       textos.Add(CStr(frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                                       frm.DialogResult = respuesta
                                   ElseIf frm.Modal And Not alDialogo Is Nothing And Not vistos.Contains(frm) Then
                                       vistos.Add(frm)
                                       alDialogo(frm)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            accion()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return textos
    End Function

    Private Function Ctl(Of T As Control)(ByVal frm As Form, ByVal nombre As String) As T
        Return CType(frm.Controls.Find(nombre, True)(0), T)
    End Function

    Private Function Consulta(ByVal sentencia As String, ByVal ParamArray valores() As String) As DataTable
        Dim ado As New ado
        ado.TipoBDD = Modulo.Nombrebdd
        ado.DataSource = Modulo.servidor
        ado.LimpiarParametro()
        For Each v In valores
            ado.agregaParametro("@p", OleDb.OleDbType.VarChar, v)
        Next
        Return ado.EjecutaDataTable(sentencia)
    End Function

    Private Function Ficha(ByVal accion As String, Optional ByVal clave As String = "") As PestañaUrbano
        Modulo.AcciónPredialFicha = accion
        Modulo.ClaveCatastralModi = clave
        Dim f As New PestañaUrbano(Nothing)
        f.Show()
        Return f
    End Function

    Private Sub Elegir(ByVal frm As Form, ByVal lista As String, ByVal indice As Integer)
        Dim lst = Ctl(Of ListBox)(frm, lista)
        If TypeOf lst Is CheckedListBox Then CType(lst, CheckedListBox).SetItemChecked(indice, True)
        lst.SetSelected(indice, True)
    End Sub

    ' Llena una ficha nueva de un predio sin bloques y la graba con el botón Grabar.
    Private Function IngresarPredio(ByVal clave As String) As List(Of String)
        Dim f = Ficha("Ing")
        Ctl(Of TextBox)(f, "txt_parrq").Text = Left(clave, 6)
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
        Ctl(Of RadioButton)(f, "rbt_Privado").Checked = True
        Elegir(f, "lst_TrasDominio", 0)
        Ctl(Of RadioButton)(f, "rbt_EscrNo").Checked = True
        Elegir(f, "lst_EscrNO", 0)
        For Each lista In {"lst_Ocupacion", "lst_CaracSuelo", "lst_topografia", "lst_localizacion", "lst_forma", "lst_viasUso", "lst_ViasMaterial", "ckl_EElectrica", "Ckl_Aguas", "lst_alcantarillado", "Ckl_Otros", "Ckl_USconsumo"}
            Elegir(f, lista, 0)
        Next
        Ctl(Of TextBox)(f, "txt_EEmedidor").Text = "555"
        Return Mensajes(Sub() Ctl(Of Uc_botonesU_R)(f, "Uc_Cabecera1").btn_grabar.PerformClick())
    End Function

    <Fact>
    Public Sub Ingreso_GrabaElPredioNuevoConSuFicha()
        Dim clave = "170150010102005000"
        Call New Clas_IngresoU_R().Eliminar(clave)
        Dim pistas = "select * from PISTA_AUDITORIA where PisAu_Acciones = 'INGRESO FICHA URBANA' and PisAu_Desc = ?"
        Dim antes = Consulta(pistas, clave).Rows.Count
        Dim avisos = IngresarPredio(clave)
        Assert.Equal({"Ficha catastral grabada: " & clave}, avisos.ToArray)
        Dim predio = Consulta("select Pro_RucPropietario, Ciu_Cedula, Pre_AreaTotalTer, Pre_Dominio, Pre_Escritura, Pre_Tipo, Ubi_Codigo from PREDIO where Pre_CodigoCatastral = ?", clave)
        Assert.Equal(1, predio.Rows.Count)
        Assert.Equal("1700000099", predio.Rows(0)("Ciu_Cedula"))
        Assert.Equal(300D, CDec(predio.Rows(0)("Pre_AreaTotalTer")))
        Assert.Equal("2", predio.Rows(0)("Pre_Dominio"))
        Assert.Equal("E01", predio.Rows(0)("Pre_Escritura"))
        Assert.Equal("CALLE NUEVA", Consulta("select Ubi_Descripcion from UBICACION where Ubi_Codigo = ?", CStr(predio.Rows(0)("Ubi_Codigo"))).Rows(0)(0))
        Assert.Equal("GARCÍA", Consulta("select Ciu_Apellidos from CIUDADANO where Ciu_Cedula = '1700000099'").Rows(0)(0))
        Assert.Equal(5, Consulta("select * from DESC_TERRENO_PREDIO where Pre_CodigoCatastral = ?", clave).Rows.Count)
        Assert.Equal("555", Consulta("select InfSeP_Medidor from INFRA_SERV_PREDIO where Pre_CodigoCatastral = ? and InfSe_Codigo = '0201'", clave).Rows(0)(0))
        Assert.Equal("20101", Consulta("select UsoSu_Codigo from USO_SUELO_PREDIO where Pre_CodigoCatastral = ?", clave).Rows(0)(0))
        Assert.Equal(2, Consulta("select * from TRAS_DOMINIO_PREDIO where Pre_CodigoCatastral = ?", clave).Rows.Count)
        Assert.Equal(antes + 1, Consulta(pistas, clave).Rows.Count)
        For Each frm As Form In New ArrayList(Application.OpenForms)
            frm.Close()
        Next
    End Sub
End Class
