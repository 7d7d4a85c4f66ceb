' Recalculates the per-row discount, surcharge, balance and total columns of DT_TITRUR when
' rbt_Anual is toggled, then refreshes the general and selected sums and switches which option
' panels are enabled. In the non-annual branch, the discount and surcharge amounts come from
' ObjTitulo.CalcularDescRec. A button copies rows from DT_TITULOS and DT_CARTERA into one uniform
' table and opens it in a modal CatModCed_Contribuyentes dialog. Each handler here that reacts to
' an option change disables btn_imprimir, so printing stays off until other form code turns it
' back on.
Imports ManipulaDatos

Partial Public Class CatTes_CobroTitulos
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Runs both when rbt_Anual is checked and when it is unchecked. Each branch rewrites columns
    ''' 24 to 27 and the balance column four from the end for every row, so no value from an earlier
    ''' calculation survives.
    ''' </summary>
    Private Sub rbt_Anual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Anual.CheckedChanged
        btn_imprimir.Enabled = False
        Dim VecResultados(2, 2) As Object, NumMeses, Fila As Short, Indice As Integer
        'recuadro
        With DT_TITRUR
            ' In this branch discounts, surcharges and interest are cleared. Each row's total in
            ' column 27 becomes just its base amount from column 22, and the balance column ends
            ' up as formatted zero.
            If rbt_Anual.Checked = True Then
                rbt_UTitIndiv.Enabled = True
                rbt_UTitUnif.Enabled = True
                For NumMeses = 0 To .Rows.Count - 1
                    .Rows(NumMeses).Item(24) = 0 'DescTotal
                    .Rows(NumMeses).Item(25) = 0 'RecTotal
                    .Rows(NumMeses).Item(26) = 0 'Interes
                    If CDbl(.Rows(NumMeses).Item(25)) >= CDbl(.Rows(NumMeses).Item(24)) Then
                        .Rows(NumMeses).Item(.Columns.Count - 4) = Format(CDbl(.Rows(NumMeses).Item(24)), "n2")
                    Else
                        .Rows(NumMeses).Item(DT_TITULOS.Columns.Count - 4) = Format(CDbl(.Rows(NumMeses).Item(25)), "n2")
                    End If
                    .Rows(NumMeses).Item(27) = Format(CDbl(.Rows(NumMeses).Item(22)), "n2")
                Next
                pan_RDividendos.Enabled = False
                ' The panel is enabled only when more than one row is marked. With zero or one
                ' marked row it is disabled and rbt_RTitIndiv is forced on.
                If fnc_contarMarcados(DT_TITRUR) > 1 Then
                    pan_RAnual.Enabled = True
                Else
                    pan_RAnual.Enabled = False
                    rbt_RTitIndiv.Checked = True
                End If
                ' The sums run after the row loop, so they read the freshly written columns.
                SumaGeneral("RURAL")
                SumaSeleccionados("RURAL", "TC")
            Else
                rbt_UTitIndiv.Enabled = False
                rbt_UTitUnif.Enabled = False
                For NumMeses = 0 To .Rows.Count - 1
                    ' Discounts and surcharges are computed as of the current time. Only the first
                    ' two rows of the returned array are read. In each of them, column 1 tags the
                    ' amount as "D" (added to column 24) or "R" (added to column 25), and any
                    ' other tag is ignored. Two amounts with the same tag add up in the same
                    ' column.
                    VecResultados = ObjTitulo.CalcularDescRec(.Rows(NumMeses).Item(16), .Rows(NumMeses).Item(22), .Rows(NumMeses).Item(31).ToUpper, Now, "")
                    .Rows(NumMeses).Item(24) = 0 'DescTotal
                    .Rows(NumMeses).Item(25) = 0 'RecTotal
                    .Rows(NumMeses).Item(26) = 0 'Interes
                    If VecResultados(0, 1) = "D" Then
                        Indice = 24
                        .Rows(NumMeses).Item(Indice) += CDbl(VecResultados(0, 0))
                    ElseIf VecResultados(0, 1) = "R" Then
                        Indice = 25
                        .Rows(NumMeses).Item(Indice) += CDbl(VecResultados(0, 0))
                    End If
                    If VecResultados(1, 1) = "D" Then
                        Indice = 24
                        .Rows(NumMeses).Item(Indice) += CDbl(VecResultados(1, 0))
                    ElseIf VecResultados(1, 1) = "R" Then
                        Indice = 25
                        .Rows(NumMeses).Item(Indice) += CDbl(VecResultados(1, 0))
                    End If
                    ' Both branches store surcharge minus discount, so the balance can be
                    ' negative. For example, R 5 and D 2 gives 3.00, while D 4 and R 1 gives
                    ' -3.00.
                    If CDbl(.Rows(NumMeses).Item(25)) >= CDbl(.Rows(NumMeses).Item(24)) Then
                        .Rows(NumMeses).Item(.Columns.Count - 4) = Format(CDbl(.Rows(NumMeses).Item(25)) - CDbl(.Rows(NumMeses).Item(24)), "n2")
                    Else
                        .Rows(NumMeses).Item(.Columns.Count - 4) = Format(CDbl(.Rows(NumMeses).Item(25)) - CDbl(.Rows(NumMeses).Item(24)), "n2")
                    End If
                    ' The total is base minus discount plus surcharge. For example, base 100, D 2
                    ' and R 5 gives 103.00. The "n2" format follows the current culture, so the
                    ' stored text may include group separators.
                    .Rows(NumMeses).Item(27) = Format(CDbl(.Rows(NumMeses).Item(22)) - CDbl(.Rows(NumMeses).Item(24)) + CDbl(.Rows(NumMeses).Item(25)), "n2")
                Next
                SumaGeneral("RURAL")
                SumaSeleccionados("RURAL", "TC")
                pan_RAnual.Enabled = False
                pan_RDividendos.Enabled = True
                ' Clears any selection in the table behind dtg_OtrasProp, which is what the notice
                ' shown next tells the user.
                DeseleccionarTodos(CType(dtg_OtrasProp.DataSource, DataTable), -1)
                MsjWin.AddIcon(Me)
                MsjWin.ENotification("Si existía algún título seleccionado, este ha sido deseleccionado en la tabla" & vbCrLf &
                "Los cobros por dividendos se los hace individualmente...")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Printing is turned off whenever btn_Crear becomes disabled. Enabling btn_Crear does not turn
    ''' printing back on.
    ''' </summary>
    Private Sub btn_Crear_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles btn_Crear.EnabledChanged
        If btn_Crear.Enabled = False Then btn_imprimir.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds a nine-column string table holding all DT_TITULOS rows followed by all DT_CARTERA
    ''' rows. Both sources are read through the same column positions.
    ''' </summary>
    Private Sub btn_Contribuyente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Contribuyente.Click
        Dim Datos As New DataTable
        Dim Consulta As New ado, Fila As DataRow
        Dim Bdd As New Bdd_Tesoreria, ModContribuyente As CatModCed_Contribuyentes
        With Datos
            .Columns.Add("Pre_CodigoCatastral", GetType(System.String))
            .Columns.Add("Nombres", GetType(System.String))
            .Columns.Add("RUC/CI", GetType(System.String))
            .Columns.Add("Direccion", GetType(System.String))
            .Columns.Add("Sitio", GetType(System.String))
            .Columns.Add("Calle", GetType(System.String))
            .Columns.Add("Pre_Numero", GetType(System.String))
            .Columns.Add("Pr", GetType(System.String))
            .Columns.Add("año", GetType(System.String))
            Dim I As Short, NumFil As Short
            For I = 0 To DT_TITULOS.Rows.Count - 1
                Fila = Datos.NewRow
                Fila.Item(0) = DT_TITULOS.Rows(I).Item(0)
                Fila.Item(1) = DT_TITULOS.Rows(I).Item(4)
                Fila.Item(2) = DT_TITULOS.Rows(I).Item(5)
                Fila.Item(3) = DT_TITULOS.Rows(I).Item(7)
                Fila.Item(4) = DT_TITULOS.Rows(I).Item(1)
                Fila.Item(5) = DT_TITULOS.Rows(I).Item(2)
                Fila.Item(6) = DT_TITULOS.Rows(I).Item(3)
                ' Column 31 must be non-empty and column 9's text must be at least four characters
                ' long. Otherwise Substring throws and the dialog never opens.
                Fila.Item(7) = CStr(DT_TITULOS.Rows(I).Item(31).ToString.Substring(0, 1))
                Fila.Item(8) = CStr(DT_TITULOS.Rows(I).Item(9).ToString.Substring(0, 4))
                Datos.Rows.Add(Fila)
            Next
            For NumFil = 0 To DT_CARTERA.Rows.Count - 1
                Fila = Datos.NewRow
                Fila.Item(0) = DT_CARTERA.Rows(NumFil).Item(0)
                Fila.Item(1) = DT_CARTERA.Rows(NumFil).Item(4)
                Fila.Item(2) = DT_CARTERA.Rows(NumFil).Item(5)
                Fila.Item(3) = DT_CARTERA.Rows(NumFil).Item(7)
                Fila.Item(4) = DT_CARTERA.Rows(NumFil).Item(1)
                Fila.Item(5) = DT_CARTERA.Rows(NumFil).Item(2)
                Fila.Item(6) = DT_CARTERA.Rows(NumFil).Item(3)
                Fila.Item(7) = CStr(DT_CARTERA.Rows(NumFil).Item(31).ToString.Substring(0, 1))
                Fila.Item(8) = CStr(DT_CARTERA.Rows(NumFil).Item(9).ToString.Substring(0, 4))
                Datos.Rows.Add(Fila)
            Next
        End With
        ' The dialog receives this form as its second argument and is shown modally. It is
        ' disposed only after it closes.
        ModContribuyente = New CatModCed_Contribuyentes(Datos, Me)
        ModContribuyente.StartPosition = FormStartPosition.CenterScreen
        ModContribuyente.ShowDialog()
        ModContribuyente.Dispose()
    End Sub

    ''' <summary>
    ''' One handler serves ten radio buttons, so a change to any of them turns printing off.
    ''' </summary>
    Private Sub rbt_RCartIndiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_UTitUnif.CheckedChanged, rbt_UTitIndiv.CheckedChanged, rbt_UCartIndiv.CheckedChanged, rbt_RTitUnif.CheckedChanged, rbt_RTitIndiv.CheckedChanged, rbt_RDosIndividual.CheckedChanged, rbt_RDosUnificado.CheckedChanged, rbt_RCartIndiv.CheckedChanged, rtb_R.CheckedChanged, rtb_U.CheckedChanged
        btn_imprimir.Enabled = False
    End Sub

End Class
