Imports ManipulaDatos

' Las pruebas comparten las variables globales del Modulo: una a la vez.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Inicio del sistema: el ingreso de usuario y el acceso a datos sobre la base de pruebas.
Public Class InicioTests
    Inherits Prueba

    ''' <summary>
    ''' Each test gets its own data-access object, built from the database type and server held in
    ''' Modulo, so parameters and connections are not shared with other tests.
    ''' </summary>
    Private Function NuevoAdo() As ado
        Dim ado As New ado
        ado.TipoBDD = Modulo.Nombrebdd
        ado.DataSource = Modulo.servidor
        Return ado
    End Function

    <Fact>
    Public Sub Ingreso_AceptaUnUsuarioSembradoYAbrePadre()
        Dim frm As New Frm_Ingreso
        frm.Show()
        ' The controls are looked up by name in the form's top-level collection, so renaming them
        ' or moving them into a container breaks this test.
        frm.Controls("Txt_usuario").Text = "tesoreria"
        frm.Controls("Txt_password").Text = "tesoreria"
        CType(frm.Controls("Btn_ingreso"), Button).PerformClick()
        ' A successful click leaves the dialog result as OK and fills the profile, user name and a
        ' positive user code in Modulo, which padre reads afterwards.
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal("Tesorería", Modulo.perfil)
        Assert.Equal("tesoreria", Modulo.UsuNombreUsuario)
        Assert.True(Modulo.UsuCodigo > 0)
        Using ventana As New padre
            Assert.True(ventana.IsMdiContainer)
        End Using
    End Sub

    <Fact>
    Public Sub Ingreso_RechazaUnaClaveErrada()
        Dim frm As New Frm_Ingreso
        ' Ingresar returns False both for a known user with a wrong password and for an unknown
        ' user with a password that exists elsewhere.
        Assert.False(frm.Ingresar("admin", "otra"))
        Assert.False(frm.Ingresar("nadie", "admin"))
    End Sub

    <Fact>
    Public Sub Ado_EnlazaParametrosPorPosicionYDeshaceLaTransaccion()
        Dim ado = NuevoAdo()
        Dim sql = "insert into PARAMETROS_GENERALES (CoeDeE_Codigo, CoeDeE_Descripcion) values (?, ?)"
        ' The delete runs outside any transaction with only the code bound, so a row left
        ' committed by an earlier run cannot make the first count below nonzero.
        ado.LimpiarParametro()
        ado.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "T1")
        ado.EjecutaNonQuery("delete from PARAMETROS_GENERALES where CoeDeE_Codigo = ?")
        Assert.True(ado.FncConexion())
        Dim trans = ado.IniciaTrans()
        ado.LimpiarParametro()
        ado.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "T1")
        ' The value mixes a quote, a backslash and a question mark, so it only round-trips if it
        ' is really bound as a parameter. OleDb binds "?" by position, so the order of
        ' agregaParametro calls must match the column order, whatever names are given.
        ado.agregaParametro("@Descripcion", OleDb.OleDbType.VarChar, "O'Brien \ ?")
        ado.EjecutaNonQueryTrans(sql)
        ' After the rollback and close, the select must find no row for T1.
        trans.Rollback()
        ado.FncCierreConexion()
        ado.LimpiarParametro()
        ado.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "T1")
        Dim consulta = "select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = ?"
        Assert.Equal(0, ado.EjecutaDataTable(consulta).Rows.Count)

        ' The same insert is repeated and committed, and the text read back must be identical. Row
        ' T1 stays in the table and is cleared by the delete at the start of the next run.
        Assert.True(ado.FncConexion())
        trans = ado.IniciaTrans()
        ado.LimpiarParametro()
        ado.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "T1")
        ado.agregaParametro("@Descripcion", OleDb.OleDbType.VarChar, "O'Brien \ ?")
        ado.EjecutaNonQueryTrans(sql)
        trans.Commit()
        ado.FncCierreConexion()
        ado.LimpiarParametro()
        ado.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "T1")
        Assert.Equal("O'Brien \ ?", ado.EjecutaDataTable(consulta).Rows(0).Item(0))
    End Sub
End Class
