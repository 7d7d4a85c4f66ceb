' Valoración general (Cat_ValoracionBloque) sobre el predio urbano sembrado 170153 11 10 02 001 y los
' predios rurales de la parroquia 170154.
Partial Public Class DeterminacionTests

    <Fact>
    Public Sub ValoracionGeneral_GrabaLosValoresQueDanLasTablas()
        Const PredioV As String = "170153111002001000"
        Modulo.tipoPredial = "Urbano"
        Consulta("delete from VALORES_PREDIO where Pre_CodigoCatastral = ?", PredioV)
        Using frm As New Cat_ValoracionBloque
            frm.Show()
            CType(Ctl(frm, "rbt_clave"), RadioButton).Checked = True
            Ctl(frm, "txt_clave").Text = PredioV.Substring(Modulo.DP.Length)
            Assert.Single(ConMensajes(Sub() Clic(frm, "btn_valorarBloque")))
        End Using
        ' Terreno: 50 x 0,9 (frente/fondo 0,5) x 200 m2; bloque de 80 m2 a 150 el m2 con 19 años (0,9).
        Dim v = Consulta("select PerCa_Codigo, ValPr_ValTotalTerrPredio, ValPr_ValTotalEdifPredio, ValPr_ValComerPredio from VALORES_PREDIO where Pre_CodigoCatastral = ?", PredioV)
        Assert.Equal(1, v.Rows.Count)
        Assert.Equal(2026, CInt(v.Rows(0)(0)))
        Assert.Equal(9000D, CDec(v.Rows(0)(1)))
        Assert.Equal(10800D, CDec(v.Rows(0)(2)))
        Assert.Equal(19800D, CDec(v.Rows(0)(3)))
    End Sub

    ' Valorar una parroquia rural para el año siguiente crea las filas de ese año y deja las del
    ' año de trabajo como estaban.
    <Fact>
    Public Sub ValoracionGeneral_RuralDelAñoSiguienteDejaElAñoDeTrabajo()
        Dim valores = "select concat(Pre_CodigoCatastral, ' ', ValPr_ValComerPredio) from VALORES_PREDIO where PerCa_Codigo = ? and Pre_CodigoCatastral like ? order by 1"
        Dim año = CStr(CInt(Modulo.AñoTrabajo) + 1)
        Dim antes = Consulta(valores, Modulo.AñoTrabajo, Rural & "%")
        Modulo.tipoPredial = "Rural"
        Try
            Using frm As New Cat_ValoracionBloque
                frm.Show()
                Parroquia(frm, Rural)
                CType(Ctl(frm, "cmb_anioValoracion"), ComboBox).Text = año
                Assert.Single(ConMensajes(Sub() Clic(frm, "btn_valorarBloque")))
            End Using
            Assert.Equal(Columna(antes), Columna(Consulta(valores, Modulo.AñoTrabajo, Rural & "%")))
            Assert.Equal(antes.Rows.Count, Consulta(valores, año, Rural & "%").Rows.Count)
        Finally
            Consulta("delete from VALORES_PREDIO where PerCa_Codigo = ? and Pre_CodigoCatastral like ?", año, Rural & "%")
        End Try
    End Sub

    <Fact>
    Public Sub ValoracionGeneral_UnAñoParDeBienioPreguntaYRegistraLaDepreciacion()
        Dim depreciacion = "select * from PARAMETROS_GENERALES where CoeDeE_CodigoPadre = '08' and CoeDeE_Descripcion = ? and CoeDeE_Valor = 2028"
        Modulo.tipoPredial = "Urbano"
        Modulo.AñoTrabajo = "2027"
        Modulo.AñoValoracion = "2026"
        Consulta("delete from PARAMETROS_GENERALES where CoeDeE_CodigoPadre = '08' and CoeDeE_Descripcion = ?", Urbana)
        Try
            For vez = 1 To 2
                Using frm As New Cat_ValoracionBloque
                    frm.Show()
                    Parroquia(frm, Urbana)
                    CType(Ctl(frm, "cmb_anioValoracion"), ComboBox).Text = "2028"
                    Dim mensajes = ConMensajes(Sub() Clic(frm, "btn_valorarBloque"))
                    ' La primera vez pregunta por la depreciación del bienio; registrada, ya no.
                    Assert.Equal(If(vez = 1, 2, 1), mensajes.Count)
                    If vez = 1 Then Assert.Contains("DEPRECIARÁ", mensajes(1))
                End Using
                Assert.Equal(1, Consulta(depreciacion, Urbana).Rows.Count)
                ' En el bienio el bloque de 19 años pasa a 21, en cada corrida: depreciación 0,7 en
                ' lugar de 0,9.
                Dim edificacion = Consulta("select ValPr_ValTotalEdifPredio from VALORES_PREDIO where PerCa_Codigo = 2028 and Pre_CodigoCatastral = '170153111002001000'")
                Assert.Equal(8400D, CDec(edificacion.Rows(0)(0)))
            Next
        Finally
            Consulta("delete from VALORES_PREDIO where PerCa_Codigo = 2028")
            Consulta("delete from PARAMETROS_GENERALES where CoeDeE_CodigoPadre = '08' and CoeDeE_Descripcion = ?", Urbana)
        End Try
    End Sub

End Class
