Imports ManipulaDatos

' Configuración y utilitarios: usuarios, municipio, división política, auditoría, respaldos,
' consultas técnicas y el asistente de cambio de año.
Public Class ConfiguracionTests

    Public Sub New()
        Modulo.CargarConfiguracion()
        Assert.True(New Frm_Ingreso().Ingresar("admin", "admin"))
    End Sub

    Private Function Consulta(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim ado As New ado
        ado.TipoBDD = Modulo.Nombrebdd
        ado.DataSource = Modulo.servidor
        For Each v In valores
            ado.agregaParametro("@p", OleDb.OleDbType.VarChar, v)
        Next
        Return ado.EjecutaDataTable(sql)
    End Function

    Private Function Ctl(ByVal frm As Form, ByVal nombre As String) As Control
        Return frm.Controls.Find(nombre, True)(0)
    End Function

    Private Sub Clic(ByVal frm As Form, ByVal boton As String)
        CType(Ctl(frm, boton), Button).PerformClick()
    End Sub

    ' Corre la acción contestando con respuesta cada cuadro de mensaje que abra; devuelve sus textos.
    Private Function ConMensajes(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Yes) As List(Of String)
        Dim textos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                                           Dim campo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                           textos.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                           f.DialogResult = respuesta
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
        End Try
        Return textos
    End Function

    <Fact>
    Public Sub Respaldo_SeRecuperaConLasMismasFilas()
        Consulta("delete from USUARIO where Usu_Usuario in ('obrien', 'x')")
        Consulta("insert into USUARIO (Usu_Nombre, Usu_Usuario, Usu_Clave, Usu_Perfil) values (?, 'obrien', 'x', 'Digitador')", "O'Brien \ ?")
        Dim antes = Consulta("select count(*) from USUARIO").Rows(0).Item(0)
        Dim año = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0)
        Dim frm As New Cat_SacarRespaldos
        frm.Show()
        ConMensajes(Sub() frm.btn_valorarBloque.PerformClick())
        Dim zip = IO.Path.Combine("C:\Respaldos SIC".Replace("\"c, IO.Path.DirectorySeparatorChar), "RespCat_" & Now.Day & "_" & Now.Month & "_" & Now.Year & ".zip")
        Assert.True(IO.File.Exists(zip))
        Consulta("insert into USUARIO (Usu_Nombre, Usu_Usuario, Usu_Clave, Usu_Perfil) values ('X', 'x', 'x', 'Digitador')")
        Dim rec As New Cat_recuperarRespaldo
        rec.Show()
        Ctl(rec, "txt_origen").Text = zip
        ConMensajes(Sub() Clic(rec, "btn_recuperar"))
        Assert.Equal(antes, Consulta("select count(*) from USUARIO").Rows(0).Item(0))
        Assert.Equal("O'Brien \ ?", Consulta("select Usu_Nombre from USUARIO where Usu_Usuario = 'obrien'").Rows(0).Item(0))
        Assert.Equal(año, Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0))
        Assert.Equal(2, CInt(Consulta("select len('ab ')").Rows(0).Item(0)))
        Consulta("delete from USUARIO where Usu_Usuario = 'obrien'")
    End Sub

    <Fact>
    Public Sub Asistente_AvanzaElAñoYPasaLosNoCobradosACarteraVencida()
        Dim cifrado = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0)
        Modulo.AñoTrabajo = "2026"
        Consulta("insert into TITULOS_PREDIO (Pre_CodigoCatastral, TitPr_Nombres, TitPr_RUC_CI, TitPr_Bomberos, TitPr_ValorEmitido, TitPr_NumTitulo, TitPr_Estado) values " & _
                 "('0101', 'PEREZ JUAN', '1700000001', 1, 10, '20269001U', 'E'), ('0102', 'LOPEZ ANA', '1790000000001', 1, 20, '20269002U', 'C')")
        Dim stb As New StatusBar
        stb.Panels.AddRange(New StatusBarPanel() {New StatusBarPanel, New StatusBarPanel, New StatusBarPanel})
        Dim frm As New CatCamA_Asistente(stb)
        Try
            frm.Show()
            ConMensajes(Sub() Clic(frm, "btn_grabar"))
            Assert.Equal("2027", Modulo.AñoTrabajo)
            Assert.Equal("Año de Emisión: 2027", stb.Panels(2).Text)
            Dim año = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0)
            Assert.Equal("2027", New Clas_encriptar().DesEncriptar(año, "0"))
            Dim cartera = Consulta("select CarVe_NumTitulo, CarVe_CI, CarVe_Nombres from CARTERA_VENCIDA where CarVe_NumTitulo in ('20269001U', '20269002U')")
            Assert.Equal(1, cartera.Rows.Count)
            Assert.Equal("20269001U", cartera.Rows(0).Item(0))
            Assert.Equal("1700000001", cartera.Rows(0).Item(1))
            Assert.Equal(0, CInt(Consulta("select count(*) from TITULOS_PREDIO where TitPr_NumTitulo like '2026%'").Rows(0).Item(0)))
            Assert.Equal(2, CInt(Consulta("select count(*) from GarbeTro2026.TITULOS_PREDIO where TitPr_NumTitulo in ('20269001U', '20269002U')").Rows(0).Item(0)))
            Assert.True(Ctl(frm, "btn_cerrar").Enabled)
        Finally
            frm.Close()
            Consulta("update PARAMETROS_GENERALES set CoeDeE_Descripcion = ? where CoeDeE_Codigo = '07'", cifrado)
            Consulta("delete from CARTERA_VENCIDA where CarVe_NumTitulo like '2026%'")
            Consulta("delete from TITULOS_PREDIO where TitPr_NumTitulo like '2026%'")
            Consulta("drop database if exists GarbeTro2026")
            Modulo.AñoTrabajo = "2026"
        End Try
    End Sub

End Class
