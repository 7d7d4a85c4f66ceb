' Tests for the configuration and utility screens. Each test opens a form, drives its controls by
' name through the Comunes helpers, answers any message boxes with ConMensajes or Responder, then
' checks the database directly through Consulta. The tests rely on seeded rows such as the admin
' user, the Quito municipality and parish 170151. Every change to a shared table is undone, either
' in a Finally block or by a closing delete, so later tests find the same data.
Imports ManipulaDatos

' Configuración y utilitarios: usuarios, municipio, división política, auditoría, respaldos,
' consultas técnicas y el asistente de cambio de año.
Public Class ConfiguracionTests
    Inherits Prueba

    ''' <summary>
    ''' The base Prueba constructor runs first and closes windows, resets the program's globals and
    ''' reloads the configuration, so each test then starts logged in as admin.
    ''' </summary>
    Public Sub New()
        Assert.True(New Frm_Ingreso().Ingresar("admin", "admin"))
    End Sub

    <Fact>
    Public Sub Respaldo_SeRecuperaConLasMismasFilas()
        ' Removes leftovers from an earlier run that stopped partway, because the test inserts
        ' both of these users.
        Consulta("delete from USUARIO where Usu_Usuario in ('obrien', 'x')")
        ' The name holds a quote, a backslash and a question mark, and it travels as a parameter
        ' value. The test can then check that backup and restore keep such characters unchanged.
        Consulta("insert into USUARIO (Usu_Nombre, Usu_Usuario, Usu_Clave, Usu_Perfil) values (?, 'obrien', 'x', 'Digitador')", "O'Brien \ ?")
        Dim antes = Consulta("select count(*) from USUARIO").Rows(0).Item(0)
        Dim año = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0)
        ' The name uses day, month and year without zero padding, so day 5 of month 3 gives
        ' RespCat_5_3_ followed by the year. Backslashes become the platform separator because
        ' under Mono C: is a folder in the working directory.
        Dim zip = IO.Path.Combine("C:\Respaldos SIC".Replace("\"c, IO.Path.DirectorySeparatorChar), "RespCat_" & Now.Day & "_" & Now.Month & "_" & Now.Year & ".zip")
        ' Deleting first makes the Exists check below prove that this run wrote the zip.
        IO.File.Delete(zip)
        Dim frm As New Cat_SacarRespaldos
        frm.Show()
        ConMensajes(Sub() frm.btn_valorarBloque.PerformClick())
        Assert.True(IO.File.Exists(zip))
        ' User x is added after the backup, so a correct restore must remove it and bring the
        ' count back to antes.
        Consulta("insert into USUARIO (Usu_Nombre, Usu_Usuario, Usu_Clave, Usu_Perfil) values ('X', 'x', 'x', 'Digitador')")
        Dim rec As New Cat_recuperarRespaldo
        rec.Show()
        Ctl(rec, "txt_origen").Text = zip
        ConMensajes(Sub() Clic(rec, "btn_recuperar"))
        Assert.Equal(antes, Consulta("select count(*) from USUARIO").Rows(0).Item(0))
        Assert.Equal("O'Brien \ ?", Consulta("select Usu_Nombre from USUARIO where Usu_Usuario = 'obrien'").Rows(0).Item(0))
        Assert.Equal(año, Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0))
        ' A plain query after the restore shows the connection still answers; the expected 2 means
        ' the trailing space is not counted.
        Assert.Equal(2, CInt(Consulta("select len('ab ')").Rows(0).Item(0)))
        ' Only obrien needs removing here; the restore has already removed x.
        Consulta("delete from USUARIO where Usu_Usuario = 'obrien'")
    End Sub

    <Fact>
    Public Sub Asistente_AvanzaElAñoYPasaLosNoCobradosACarteraVencida()
        ' Keeps the encrypted year value so the Finally block can put it back exactly.
        Dim cifrado = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0)
        Modulo.AñoTrabajo = "2026"
        ' Both titles belong to 2026. Only the first, with state E, is expected to reach
        ' CARTERA_VENCIDA; the one in state C must not.
        Consulta("insert into TITULOS_PREDIO (Pre_CodigoCatastral, TitPr_Nombres, TitPr_RUC_CI, TitPr_Bomberos, TitPr_ValorEmitido, TitPr_NumTitulo, TitPr_Estado) values " & _
                 "('0101', 'PEREZ JUAN', '1700000001', 1, 10, '20269001U', 'E'), ('0102', 'LOPEZ ANA', '1790000000001', 1, 20, '20269002U', 'C')")
        ' The wizard receives this status bar and writes the new year into panel 2, so at least
        ' three panels are needed.
        Dim stb As New StatusBar
        stb.Panels.AddRange(New StatusBarPanel() {New StatusBarPanel, New StatusBarPanel, New StatusBarPanel})
        Dim frm As New CatCamA_Asistente(stb)
        Try
            frm.Show()
            ConMensajes(Sub() Clic(frm, "btn_grabar"))
            Assert.Equal("2027", Modulo.AñoTrabajo)
            Assert.Equal("Año de Emisión: 2027", stb.Panels(2).Text)
            Dim año = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0).Item(0)
            ' The stored year is encrypted, and decrypting it with key "0" must give the advanced
            ' year, 2027.
            Assert.Equal("2027", New Clas_encriptar().DesEncriptar(año, "0"))
            Dim cartera = Consulta("select CarVe_NumTitulo, CarVe_CI, CarVe_Nombres from CARTERA_VENCIDA where CarVe_NumTitulo in ('20269001U', '20269002U')")
            Assert.Equal(1, cartera.Rows.Count)
            Assert.Equal("20269001U", cartera.Rows(0).Item(0))
            Assert.Equal("1700000001", cartera.Rows(0).Item(1))
            ' The 2026 titles leave TITULOS_PREDIO but must still be found in the GarbeTro2026
            ' database.
            Assert.Equal(0, CInt(Consulta("select count(*) from TITULOS_PREDIO where TitPr_NumTitulo like '2026%'").Rows(0).Item(0)))
            Assert.Equal(2, CInt(Consulta("select count(*) from GarbeTro2026.TITULOS_PREDIO where TitPr_NumTitulo in ('20269001U', '20269002U')").Rows(0).Item(0)))
            Assert.True(Ctl(frm, "btn_cerrar").Enabled)
        Finally
            ' Undoes everything the wizard did: year parameter, overdue rows, titles, the per-year
            ' database and the global year.
            frm.Close()
            Consulta("update PARAMETROS_GENERALES set CoeDeE_Descripcion = ? where CoeDeE_Codigo = '07'", cifrado)
            Consulta("delete from CARTERA_VENCIDA where CarVe_NumTitulo like '2026%'")
            Consulta("delete from TITULOS_PREDIO where TitPr_NumTitulo like '2026%'")
            Consulta("drop database if exists GarbeTro2026")
            Modulo.AñoTrabajo = "2026"
        End Try
    End Sub

    ''' <summary>
    ''' The perfil value must be one of the combo's items, otherwise SelectedItem does not change.
    ''' </summary>
    Private Sub LlenarUsuario(ByVal frm As Form, ByVal nombre As String, ByVal usuario As String, ByVal clave As String, ByVal perfil As String)
        Ctl(frm, "Txt_Nombre").Text = nombre
        Ctl(frm, "Txt_Usuario").Text = usuario
        Ctl(frm, "Txt_Password").Text = clave
        CType(Ctl(frm, "cmb_perfil"), ComboBox).SelectedItem = perfil
    End Sub

    <Fact>
    Public Sub Usuarios_ElNuevoIngresaYElEliminadoYaNo()
        Consulta("delete from USUARIO where Usu_Usuario = 'nuevo'")
        Dim frm As New Cat_ParamUsu
        frm.Show()
        LlenarUsuario(frm, "USUARIO NUEVO", "nuevo", "clave1", "Catastro")
        ConMensajes(Sub() Clic(frm, "btn_grabar"))
        Assert.True(New Frm_Ingreso().Ingresar("nuevo", "clave1"))
        Assert.Equal("Catastro", Modulo.perfil)

        Dim grilla = CType(Ctl(frm, "Dtg_Usuarios"), DataGrid)
        ' Looks up the row index in the bound table, which matches the grid row only while the
        ' grid is unsorted; moving CurrentCell there loads that user into the text boxes.
        Dim fila = CType(grilla.DataSource, DataTable).Rows.IndexOf(CType(grilla.DataSource, DataTable).Select("Usu_Usuario = 'nuevo'")(0))
        grilla.CurrentCell = New DataGridCell(fila, 1)
        Assert.Equal("nuevo", Ctl(frm, "Txt_Usuario").Text)
        ConMensajes(Sub() Clic(frm, "btn_eliminar"))
        ' Deleting the user must also stop it from logging in.
        Assert.False(New Frm_Ingreso().Ingresar("nuevo", "clave1"))
    End Sub

    <Fact>
    Public Sub Usuarios_RechazaElRepetidoYElIncompleto()
        ' Both rejected saves must leave the user count unchanged.
        Dim antes = Consulta("select count(*) from USUARIO").Rows(0).Item(0)
        Dim frm As New Cat_ParamUsu
        frm.Show()
        ' Repeats the existing admin login. The texts of all boxes are joined with "/" so Contains
        ' searches every message shown.
        LlenarUsuario(frm, "OTRO ADMINISTRADOR", "admin", "otra", "Administrador")
        Assert.Contains("ya existe", String.Join("/", ConMensajes(Sub() Clic(frm, "btn_grabar"))))
        ' Same form with an empty password, which must raise the missing-fields message.
        LlenarUsuario(frm, "OTRO", "otro", "", "Digitador")
        Assert.Contains("llenar todos los campos", String.Join("/", ConMensajes(Sub() Clic(frm, "btn_grabar"))))
        Assert.Equal(antes, Consulta("select count(*) from USUARIO").Rows(0).Item(0))
        ' Checks that the rejected duplicate did not overwrite admin's password.
        Assert.True(New Frm_Ingreso().Ingresar("admin", "admin"))
    End Sub

    <Fact>
    Public Sub Municipio_LoGrabadoSeVuelveALeer()
        Dim lbl As New Label
        Dim pbx As New PictureBox
        ' The form gets the caller's label and picture box; saving writes the new name into lbl.
        Dim frm As New Cat_ParamMunicipio(lbl, pbx)
        Try
            frm.Show()
            Assert.Equal("MUNICIPIO DE QUITO", Ctl(frm, "Txt_Nombre").Text)
            Ctl(frm, "Txt_Nombre").Text = "MUNICIPIO DEL DISTRITO"
            Ctl(frm, "Txt_email").Text = "municipio@correo.ec"
            ConMensajes(Sub() Clic(frm, "btn_grabar"))
            Assert.Equal("MUNICIPIO DEL DISTRITO", lbl.Text)
            ' A second instance reads from the database, so its fields prove the save reached
            ' FICHA_MUNICIPAL.
            Dim otra As New Cat_ParamMunicipio(lbl, pbx)
            otra.Show()
            Assert.Equal("MUNICIPIO DEL DISTRITO", Ctl(otra, "Txt_Nombre").Text)
            Assert.Equal("municipio@correo.ec", Ctl(otra, "Txt_email").Text)
            Assert.Equal("1760000000001", Ctl(otra, "Txt_Ruc").Text)
            ' Still one row: saving updates the municipality instead of inserting another.
            Assert.Equal(1, CInt(Consulta("select count(*) from FICHA_MUNICIPAL").Rows(0).Item(0)))
            otra.Close()
        Finally
            ' Restores the seeded name, email and division code for the other tests.
            Consulta("update FICHA_MUNICIPAL set FicMu_Nombre = 'MUNICIPIO DE QUITO', FicMu_Email = '', DivPo_Codigo = '1701'")
        End Try
    End Sub

    ' Los logos (el de omisión y el grabado) llevan "\" en su ruta, que System.Drawing no traduce.
    <Fact>
    Public Sub Municipio_PadreYLaFichaMuestranElLogo()
        Dim foto = IO.Path.Combine(IO.Path.GetTempPath, "escudo.jpg")
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
        ' Sin ruta de logo grabada, padre muestra el de omisión y el nombre del municipio.
        Consulta("update FICHA_MUNICIPAL set FicMu_Path = null")
        Dim ventana As New padre
        ventana.Show()
        ' The default logo is expected to be 1 pixel wide, which sets it apart from the 8- and
        ' 5-pixel test images.
        Assert.Equal(1, Ctl(Of PictureBox)(ventana, "Pbx_logoMunic").Image.Width)
        Assert.Equal("MUNICIPIO DE QUITO", Ctl(ventana, "lbl_nombreMunicipio").Text)
        Try
            Opcion(ventana, "mnu_FichaReg").PerformClick()
            ' La segunda foto se copia como Logo0, sea cual sea la carpeta del programa.
            For Each ancho In {8, 5}
                Using bmp As New Drawing.Bitmap(ancho, 6)
                    bmp.Save(foto, Drawing.Imaging.ImageFormat.Jpeg)
                End Using
                Dim frm = Abierto(Of Cat_ParamMunicipio)()
                ' Btn_Seleccionar must open exactly one file dialog, which AbrirArchivo fills with
                ' the photo path and confirms.
                Responder(Sub() Clic(frm, "Btn_Seleccionar"), CType(Sub(d As Form) AbrirArchivo(d, foto), Action(Of Form)))
                Assert.Equal({"Datos guardados exitosamente"}, ConMensajes(Sub() Clic(frm, "btn_grabar")))
                ' Closing everything makes the new padre load the logo again from the stored path.
                CerrarVentanas()
                ventana = New padre
                ventana.Show()
                Assert.Equal(ancho, Ctl(Of PictureBox)(ventana, "Pbx_logoMunic").Image.Width)
                ' Reopening the municipality form must show no message boxes.
                Assert.Empty(ConMensajes(Sub() Opcion(ventana, "mnu_FichaReg").PerformClick()))
                Assert.Equal(ancho, Ctl(Of PictureBox)(Abierto(Of Cat_ParamMunicipio)(), "Pct_Icono").Image.Width)
            Next
            ' The stored path keeps backslashes and the fixed name Logo0 whatever the program
            ' folder is.
            Assert.EndsWith("\Foto\Logo0.jpg", Consulta("select FicMu_Path from FICHA_MUNICIPAL").Rows(0).Item(0).ToString)
        Finally
            Consulta("update FICHA_MUNICIPAL set FicMu_Path = '', DivPo_Codigo = '1701'")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a parish of the given combo index and returns the message texts shown on saving.
    ''' </summary>
    Private Function NuevaParroquia(ByVal frm As Form, ByVal tipo As Integer, ByVal nombre As String) As List(Of String)
        Clic(frm, "btn_nuevoParr")
        CType(Ctl(frm, "cmb_tipoParroquia"), ComboBox).SelectedIndex = tipo
        Ctl(frm, "Txt_Parrnom").Text = nombre
        Return ConMensajes(Sub() Clic(frm, "btn_grabar"))
    End Function

    <Fact>
    Public Sub DivisionPolitica_LaParroquiaNuevaTomaElCodigoSiguiente()
        ' Cada una toma el código que sigue al mayor de su tipo en el cantón: las urbanas van del 01
        ' al 49 y las rurales del 51 al 99.
        Dim siguiente = Function(rango As String) "1701" & Format(Val(Convert.ToString(Consulta("select max(cast(right(DivPo_Codigo, 2) as int)) " & _
            "from DIVISION_POLITICA where DivPo_CodigoPadre = '1701' and right(DivPo_Codigo, 2) " & rango).Rows(0).Item(0))) + 1, "00")
        ' Computed before any insert. For example, if the highest rural suffix is 53, rural
        ' becomes 170154; with no urban row, max gives null, which becomes "" and then 0, so
        ' urbana is 170101. The two-digit suffixes make the text comparisons with '51' and '50'
        ' order like numbers.
        Dim rural = siguiente(">= '51'"), urbana = siguiente("< '50'")
        Dim frm As New Cat_ParamAdmDivPo(New Label)
        Try
            frm.Show()
            Assert.Equal("QUITO", Ctl(frm, "Txt_Cantonom").Text)
            ' Combo index 2 makes a rural parish (ubicación R) and index 1 an urban one (U), as
            ' the checks show.
            NuevaParroquia(frm, 2, "NUEVA RURAL")
            Dim fila = Consulta("select DivPo_Nombre, DivPo_CodigoPadre, DivPo_Ubicacion from DIVISION_POLITICA where DivPo_Codigo = ?", rural)
            Assert.Equal("NUEVA RURAL", fila.Rows(0).Item(0))
            Assert.Equal("1701", fila.Rows(0).Item(1))
            Assert.Equal("R", fila.Rows(0).Item(2))
            NuevaParroquia(frm, 1, "NUEVA URBANA")
            Assert.Equal("U", Consulta("select DivPo_Ubicacion from DIVISION_POLITICA where DivPo_Codigo = ?", urbana).Rows(0).Item(0))
        Finally
            Consulta("delete from DIVISION_POLITICA where DivPo_Codigo in (?, ?)", rural, urbana)
        End Try
    End Sub

    <Fact>
    Public Sub DivisionPolitica_RechazaLaParroquiaRepetidaYLaVacia()
        Dim antes = Consulta("select count(*) from DIVISION_POLITICA").Rows(0).Item(0)
        Dim frm As New Cat_ParamAdmDivPo(New Label)
        frm.Show()
        ' ALANGASÍ already exists as 170151, so this second one must not be added; the empty name
        ' then raises the missing-fields message.
        NuevaParroquia(frm, 2, "ALANGASÍ")
        Assert.Contains("Llenar todos los campos", String.Join("/", NuevaParroquia(frm, 2, "")))
        Assert.Equal(antes, Consulta("select count(*) from DIVISION_POLITICA").Rows(0).Item(0))
        Assert.Equal("ALANGASÍ", Consulta("select DivPo_Nombre from DIVISION_POLITICA where DivPo_Codigo = '170151'").Rows(0).Item(0))
    End Sub

    <Fact>
    Public Sub Auditoria_FiltraPorFechasYBorraElRango()
        Dim accion = "PRUEBA FECHAS"
        Consulta("delete from PISTA_AUDITORIA where PisAu_Acciones = ?", accion)
        ' Rows a and b fall between the two picker dates, the evening of the 31st included; c
        ' falls on the next day and must stay outside the filter.
        Consulta("insert into PISTA_AUDITORIA (PisAu_id, PisAu_Fecha, PisAu_Acciones, PisAu_Desc) values " & _
                 "(90001, '2020-01-10 10:00', ?, 'a'), (90002, '2020-01-31 18:00', ?, 'b'), (90003, '2020-02-01 08:00', ?, 'c')", accion, accion, accion)
        Dim frm As New Cat_Auditoria
        frm.Show()
        Ctl(frm, "txt_accion").Text = accion
        CType(Ctl(frm, "dtp_desde"), DateTimePicker).Value = New Date(2020, 1, 10)
        CType(Ctl(frm, "dtp_hasta"), DateTimePicker).Value = New Date(2020, 1, 31)
        Clic(frm, "btn_consultar")
        Assert.Equal(2, CType(CType(Ctl(frm, "Dtg_Pistas"), DataGrid).DataSource, DataTable).Rows.Count)
        ' Deletion covers only the filtered range, so only c remains.
        ConMensajes(Sub() Clic(frm, "btn_eliminar"))
        Dim quedan = Consulta("select PisAu_Desc from PISTA_AUDITORIA where PisAu_Acciones = ?", accion)
        Assert.Equal(1, quedan.Rows.Count)
        Assert.Equal("c", quedan.Rows(0).Item(0))
        Consulta("delete from PISTA_AUDITORIA where PisAu_Acciones = ?", accion)
    End Sub

    ' Un factor del terreno y uno de la infraestructura sembrados salen con el nombre de su grupo.
    <Fact>
    Public Sub ConsultasTecnicas_IngresaYConsultaLosFactores()
        Dim ing As New ConsT_ingreso
        ing.Show()
        Ctl(ing, "Txt_usuario").Text = "consultas"
        Ctl(ing, "Txt_password").Text = "consultas"
        Clic(ing, "Btn_ingreso")
        ' A successful technical-queries login leaves the query screen's shared instance visible.
        Dim cons = ConsT_Consulta.DefInstance
        Assert.True(cons.Visible)
        ' Each row holds the combo index, the factor code, the expected group name and the
        ' expected description.
        Dim consultas(,) As String = {{"2", "0502", "FORMA", "02. Irregular"}, {"3", "010202", "MATERIAL DE LA VÍA", "02. Tierra"}}
        For i = 0 To 1
            CType(Ctl(cons, "cmb_consulta"), ComboBox).SelectedIndex = CInt(consultas(i, 0))
            Ctl(cons, "txt_codigo").Text = consultas(i, 1)
            Clic(cons, "btn_consultar")
            Dim fila = CType(CType(Ctl(cons, "Dtg_Resultado"), DataGrid).DataSource, DataTable).Rows(0)
            Assert.Equal(consultas(i, 2), fila(0))
            Assert.Equal(consultas(i, 3), fila(1))
        Next
        cons.Close()
    End Sub

End Class
