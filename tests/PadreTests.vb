' La ventana principal como la abre el inicio: padre_Load (menús por perfil, año de trabajo,
' actualizaciones del esquema), Acerca de, cambiar de usuario, salir y el reloj.
Public Class PadreTests
    Inherits Prueba

    ' Ingresa con el usuario sembrado (la clave es el usuario) y muestra padre, que corre su Load.
    Private Function Abrir(ByVal usuario As String) As padre
        ' Calling Show directly runs padre's Load handler before Abrir returns, so menus and
        ' status panels are already set when the tests read them.
        Assert.True(New Frm_Ingreso().Ingresar(usuario, usuario))
        Dim ventana As New padre
        ventana.Show()
        Return ventana
    End Function

    Private Function Visibles(ByVal menus As Menu.MenuItemCollection) As String()
        ' Only the given level is read, in menu order, giving the text of each visible item.
        ' Visible separators would appear as "-".
        Return menus.Cast(Of MenuItem).Where(Function(m) m.Visible).Select(Function(m) m.Text).ToArray
    End Function

    ' Columnas de las tablas y vistas de la base del sistema, y los parámetros generales.
    Private Function Esquema() As String
        ' The fingerprint lists every column and its type in the current database, in table and
        ' ordinal order, plus the count of general parameters. Any added or retyped column, or any
        ' new parameter row, changes the string.
        Return CStr(Consulta("select group_concat(concat(table_name, '.', column_name, ' ', column_type) order by table_name, ordinal_position) " & _
                             "from information_schema.columns where table_schema = database()").Rows(0)(0)) & _
               " / " & CStr(Consulta("select count(*) from PARAMETROS_GENERALES").Rows(0)(0))
    End Function

    <Fact>
    Public Sub Menus_CadaPerfilVeLosSuyosYElSistemaUrbanoQuitaElRural()
        ' With "U" the rural branch disappears, so the digitador profile's catastral menu shows
        ' only "Urbano".
        Modulo.tipoPredialArchivo = "U"
        Using ventana = Abrir("digitador")
            Assert.Equal({"Ficha Catastral", "Acerca de", "Salir"}, Visibles(ventana.Menu.MenuItems))
            Assert.Equal({"Urbano"}, Visibles(Opcion(ventana, "Mnu_FichaCatastral").MenuItems))
        End Using
        Modulo.tipoPredialArchivo = "I"
        Using ventana = Abrir("tesoreria")
            Assert.Equal({"Tesorería", "Reportes", "Reportes Contables Diarios", "Cierre de Caja", "Acerca de", "Salir"}, _
                         Visibles(ventana.Menu.MenuItems))
            ' Panel 1 of the status bar shows the profile label taken from the login.
            Assert.Equal("Perfil: Tesorería", CType(Ctl(ventana, "stb_Usuario"), StatusBar).Panels(1).Text)
            ' Lo que el diseñador oculta y lo que el perfil oculta dentro de un menú que muestra.
            Assert.True(Opcion(ventana, "mnu_UDesmarcar").Visible)
            Assert.False(Opcion(ventana, "mnu_TesoRural").Visible)
            Assert.False(Opcion(ventana, "mnu_CierreContable").Visible)
        End Using
        Using ventana = Abrir("recaudador")
            Assert.Equal({"Tesorería", "Cierre de Caja", "Acerca de", "Salir"}, Visibles(ventana.Menu.MenuItems))
            Assert.True(Opcion(ventana, "mnu_RepTitulo").Visible)
            Assert.False(Opcion(ventana, "mnu_UDesmarcar").Visible)
            Assert.False(Opcion(ventana, "mnu_NombresCartera").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AñoDeTrabajo_SaleDeLaBaseCifrado()
        Dim cifrado = Consulta("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'").Rows(0)(0)
        Try
            ' The year is stored encrypted with the same call. Startup must decrypt it into
            ' Modulo.AñoTrabajo and status panel 2, and the saved ciphertext is written back in
            ' Finally.
            Consulta("update PARAMETROS_GENERALES set CoeDeE_Descripcion = ? where CoeDeE_Codigo = '07'", New Clas_encriptar().Encriptar("2024", "0"))
            Using ventana = Abrir("digitador")
                Assert.Equal("2024", Modulo.AñoTrabajo)
                Assert.Equal("Año de Emisión: 2024", CType(Ctl(ventana, "stb_Usuario"), StatusBar).Panels(2).Text)
            End Using
        Finally
            Consulta("update PARAMETROS_GENERALES set CoeDeE_Descripcion = ? where CoeDeE_Codigo = '07'", cifrado)
        End Try
    End Sub

    ' Otra base del servidor con la columna no impide agregarla a la del sistema; el segundo inicio
    ' no cambia nada.
    <Fact>
    Public Sub Esquema_SeActualizaUnaVezEnLaBaseDelSistema()
        ' The same column name in another database on the server must not count as present. Only a
        ' check limited to the current database still re-adds the dropped column.
        Consulta("create database if not exists catastro_otra")
        Consulta("create table if not exists catastro_otra.PREDIO (Pre_Urbmarginal varchar(1))")
        Consulta("alter table PREDIO drop column Pre_UrbMarginal")
        ' TitPr_Valor1 starts as null. The CDbl assertion after startup passes only if startup has
        ' replaced it with 0, because CDbl fails on a null value.
        Consulta("insert into TITULOS_PREDIO (Pre_CodigoCatastral, TitPr_NumTitulo, TitPr_Estado, TitPr_Valor1, TitPr_Valor2) " & _
                 "values ('PADRE', 'PADRE-0001', 'E', null, 0)")
        Try
            Abrir("digitador").Dispose()
            Assert.Equal(1, CInt(Consulta("select count(*) from information_schema.columns where table_schema = database() " & _
                                          "and table_name = 'PREDIO' and column_name = 'Pre_UrbMarginal'").Rows(0)(0)))
            Assert.Equal(0, CDbl(Consulta("select TitPr_Valor1 from TITULOS_PREDIO where TitPr_NumTitulo = 'PADRE-0001'").Rows(0)(0)))
            ' A second startup must leave the fingerprint unchanged, so schema and parameter
            ' updates run only when needed.
            Dim antes = Esquema()
            Abrir("digitador").Dispose()
            Assert.Equal(antes, Esquema())
        Finally
            ' Cleanup runs even on failure: it restores the column, removes the test title and
            ' drops the extra database.
            Consulta("alter table PREDIO add column if not exists Pre_UrbMarginal varchar(1)")
            Consulta("delete from TITULOS_PREDIO where TitPr_NumTitulo = 'PADRE-0001'")
            Consulta("drop database if exists catastro_otra")
        End Try
    End Sub

    <Fact>
    Public Sub Salir_CierraLaVentanaYCambiarDeUsuarioPideOtroIngreso()
        Dim ventana = Abrir("consultas")
        ' Change-user disposes padre with DialogResult.Retry, while exit disposes it with any
        ' other result, which lets the caller tell a new login apart from quitting.
        Opcion(ventana, "mnu_cambiousuario").PerformClick()
        Assert.True(ventana.IsDisposed)
        Assert.Equal(DialogResult.Retry, ventana.DialogResult)
        ventana = Abrir("consultas")
        Opcion(ventana, "mnu_salirSistema").PerformClick()
        Assert.True(ventana.IsDisposed)
        Assert.NotEqual(DialogResult.Retry, ventana.DialogResult)
    End Sub

    <Fact>
    Public Sub AcercaDe_MuestraProductoVersionYDerechos()
        Using ventana = Abrir("consultas")
            ' The texts of the message boxes raised by the click, each answered with OK, are
            ' joined with "/", so the checks below can match any one of them.
            Dim texto = String.Join("/", ConMensajes(Sub() Opcion(ventana, "mnu_AcercaD").PerformClick(), DialogResult.OK))
            Assert.Contains("SisCatastro - Sistema Integral de Catastros", texto)
            Assert.Contains("Versión 1.0.0.0", texto)
            Assert.Contains("Copyright", texto)
        End Using
    End Sub

    <Fact>
    Public Sub Reloj_EscribeLaFechaYHoraEnLaBarra()
        Using ventana = Abrir("consultas")
            Dim panel = CType(Ctl(ventana, "stb_Usuario"), StatusBar).Panels(3)
            ' The panel is cleared, then messages are pumped for up to three seconds until the
            ' clock timer writes it again. StartsWith ignores the time that follows the
            ' long-format date.
            panel.Text = ""
            Dim limite = Now.AddSeconds(3)
            Do While panel.Text = "" And Now < limite
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            Assert.StartsWith("Fecha: " & Format(Now.Date, "D"), panel.Text)
        End Using
    End Sub

End Class
