Imports ManipulaDatos

' Pista de auditoría: cada acción deja su fila con el usuario que ingresó.
Public Class AuditoriaTests
    Inherits Prueba

    ''' <summary>
    ''' The base Prueba constructor has already reset the program's globals, so logging in here sets
    ''' the user that each audit row must carry; the assertion checks that Ingresar returns True for
    ''' these credentials.
    ''' </summary>
    Public Sub New()
        Assert.True(New Frm_Ingreso().Ingresar("catastro", "catastro"))
    End Sub

    ''' <summary>
    ''' Returns the audit rows whose action equals the given text, ordered by PisAu_id so a test can
    ''' read them by index in the order the ids give.
    ''' </summary>
    Private Function Pistas(ByVal accion As String) As DataTable
        Dim ado As New ado
        ado.TipoBDD = Modulo.Nombrebdd
        ado.DataSource = Modulo.servidor
        ado.LimpiarParametro()
        ado.agregaParametro("@accion", OleDb.OleDbType.VarChar, accion)
        Return ado.EjecutaDataTable(New Bdd_PistaAuditoria().sp_Buscar_pista("PisAu_Acciones = ? order by PisAu_id"))
    End Function

    <Fact>
    Public Sub PistaAuditoria_GrabaLaAccionConElUsuarioIngresado()
        ' An 8-character random suffix makes the action unique, so Pistas finds only the rows
        ' written by this run and Rows.Count is exact.
        Dim accion = "PRUEBA " & Guid.NewGuid.ToString("N").Substring(0, 8)
        Call New Clas_Auditoria().PistaAuditoria(accion, "0101", "T-1")
        Dim dt = Pistas(accion)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(Modulo.UsuCodigo, CInt(dt.Rows(0)("Usu_Codigo")))
        Assert.Equal(Modulo.Usunombre, dt.Rows(0)("Usu_Nombre"))
        Assert.Equal("0101", dt.Rows(0)("PisAu_Desc"))
        Assert.Equal("T-1", dt.Rows(0)("PisAu_Desc2"))
    End Sub

    <Fact>
    Public Sub PistasComparacion_GrabaUnaFilaPorValorCambiado()
        Dim accion = "CAMBIO " & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' Worked example: Tarifa is the same before and after, so only RBU (100 to 120) and
        ' Bomberos (1 to 3) should give rows, which is why two rows are expected.
        Dim antes As New ArrayList(New String() {"RBU: 100", "Tarifa: 2", "Bomberos: 1"})
        Dim despues As New ArrayList(New String() {"RBU: 120", "Tarifa: 2", "Bomberos: 3"})
        Call New Clas_Auditoria().PistasComparacionModificaciones(antes, despues, accion)
        Dim dt = Pistas(accion)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("RBU: 100", dt.Rows(0)("PisAu_Desc"))
        Assert.Equal("RBU: 120", dt.Rows(0)("PisAu_Desc2"))
        Assert.Equal("Bomberos: 3", dt.Rows(1)("PisAu_Desc2"))
    End Sub
End Class
