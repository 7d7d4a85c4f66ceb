Option Explicit On

Partial Public Class CatTes_TituloUrbano
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Carga el título del año de trabajo del predio con su descuento o recargo a la fecha, y los
    ''' títulos de las otras propiedades del contribuyente. Sin título la pantalla se cierra.
    ''' </summary>
    Private Sub CatTes_TituloUrbano_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CargarTitulo()
            CargarOtros()
            lbl_Hora.Text = Format(CDate(Date.Now.TimeOfDay.ToString), "H:mm:ss")
            tmr_Hora.Interval = 1000
            tmr_Hora.Start()
        Catch ex As Exception
            MsgBox("Error al cargar la pantalla")
            Me.Close()
        End Try
    End Sub

    Private Sub CargarTitulo()
        dtTemp = ObjTitulo.CargaTituloPredio(claveCatastral)
        ObjTitulo.tipoUR = "URBANO"
        ObjTitulo.LlenaTitulo(Me, dtTemp)
        EstadoTitulo = dtTemp.Rows(0).Item(16)
        nombres = DatoNulo(dtTemp.Rows(0).Item(20))
        RucCi = DatoNulo(dtTemp.Rows(0).Item(21))
        DT_DIV = ObjTitulo.CalcularDescRec(lbl_IPU.Text, lbl_ValorEmitido.Text, "URBANO", lbl_FechaRecaudacion.Text, "")
        lbl_descuentos.Text = Format(ObjTitulo._descuento, "n2")
        lbl_Recargos.Text = Format(ObjTitulo._recargo, "n2")
        lbl_Interes.Text = Format(ObjTitulo._interes, "n2")
        ' Total = emitido − descuento + recargo + interés; por ejemplo 100.00 − 0.00 + 5.00 + 0.00 = 105.00.
        lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - ObjTitulo._descuento + ObjTitulo._recargo + ObjTitulo._interes, "n2")
        lbl_TotalPagar.Text = lbl_TotalCobrado.Text
        lbl_Total.Text = "TOTAL A PAGAR  $: "
        btn_imprimir.Enabled = Not ObjTitulo.Cancelado(Me, dtTemp)
    End Sub

    ''' <summary>
    ''' Los títulos del contribuyente en la grilla, con la marca en el de este predio, su número y
    ''' su deuda total.
    ''' </summary>
    Private Sub CargarOtros()
        Dim estilo As New DataGridTableStyle
        Dim cs As New Clas_ColumnStyle
        Dim total As Double = 0
        DT_OTROS = ObjTitulo.CargaOtros(nombres, RucCi, "URBANO", Now)
        dtTemporal = DT_OTROS.Clone()
        dtTemporal.Columns(26).DataType = GetType(Boolean)
        For Each f As DataRow In DT_OTROS.Rows
            Dim valores() As Object = f.ItemArray
            valores(26) = (f(0) = claveCatastral)
            dtTemporal.Rows.Add(valores)
            total += CDbl(f(3))
        Next
        estilo.MappingName = dtTemporal.TableName
        estilo.GridColumnStyles.Add(cs.Columna(dtTemporal.Columns(0).ColumnName, "Cod.Catastral", 120, Brushes.WhiteSmoke, Brushes.Black, 2))
        estilo.GridColumnStyles.Add(cs.Columna(dtTemporal.Columns(1).ColumnName, "Ubicacion/Predio", 100, Brushes.WhiteSmoke, Brushes.Black, 2))
        estilo.GridColumnStyles.Add(cs.Columnaformat(dtTemporal.Columns(3).ColumnName, "Valor Título   .", 60, Brushes.WhiteSmoke, Brushes.Black, "n2", 1))
        estilo.GridColumnStyles.Add(cs.ColumnaBool(dtTemporal.Columns(26).ColumnName, " ", 20, Brushes.WhiteSmoke, Brushes.Black, True))
        estilo.AllowSorting = False
        estilo.ReadOnly = True
        dtg_OtrasProp.TableStyles.Clear()
        dtg_OtrasProp.TableStyles.Add(estilo)
        dtg_OtrasProp.DataSource = dtTemporal
        lbl_NumeroTitulos.Text = DT_OTROS.Rows.Count
        lbl_TotalDeuda.Text = Format(total, "n2")
        rbt_Todos.Enabled = DT_OTROS.Rows.Count > 1
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Dim FrmAdd As New CatTes_Consulta
        FrmAdd.tipoReporte = "TITU"
        FrmAdd.PredioUR = "U"
        FrmAdd.MdiParent = Me.MdiParent
        FrmAdd.WindowState = FormWindowState.Maximized
        Me.Close()
        FrmAdd.Show()
    End Sub

    Private Sub tmr_Hora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Hora.Tick
        lbl_Hora.Text = Format(CDate(Now.TimeOfDay.ToString), "H:mm:ss")
    End Sub

    Private Sub dtg_OtrasProp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.Click
        ' La posición es la del MouseDown anterior; arriba de Y = 34 no se abre el menú.
        If p.Y > 34 Then ctm_Otros.Show(dtg_OtrasProp, p)
    End Sub

    Private Sub dtg_OtrasProp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtg_OtrasProp.MouseDown
        p = New Point(e.X, e.Y)
    End Sub

    Private Sub dtg_OtrasProp_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.CurrentCellChanged
        If dtg_OtrasProp.CurrentRowIndex >= dtTemporal.Rows.Count Then btn_imprimir.Focus()
    End Sub

    ''' <summary>
    ''' Muestra el título del predio de la fila elegida en la grilla.
    ''' </summary>
    Private Sub mnu_VerTitulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_VerTitulo.Click
        Dim clave As String = DatoNulo(dtg_OtrasProp.Item(dtg_OtrasProp.CurrentCell.RowNumber, 0))
        If clave = "" Then Exit Sub
        claveCatastral = clave
        rbt_Individual.Checked = True
        CargarTitulo()
        CargarOtros()
    End Sub

    ''' <summary>
    ''' Individual cobra el título de este predio; Todos, los de todas las propiedades del
    ''' contribuyente, en títulos separados o en uno unificado.
    ''' </summary>
    Private Sub rbt_Individual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Individual.CheckedChanged, rbt_Todos.CheckedChanged, rbt_TitUnico.CheckedChanged
        grp_FormaEmision.Enabled = rbt_Todos.Checked
        If rbt_Todos.Checked Then
            lbl_TotalPagar.Text = lbl_TotalDeuda.Text
        Else
            lbl_TotalPagar.Text = lbl_TotalCobrado.Text
        End If
    End Sub

End Class
