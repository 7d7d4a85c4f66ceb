' Partial form class that loads a taxpayer's current titles and older debt (cartera) and totals
' them by property type (all, urban or rural) as rows are marked. The Load handler fills the type
' combo, shows the taxpayer data and computes the overall subtotals. The selection links then mark
' or unmark every row of the urban or rural table, recompute the selected totals with
' SumaSeleccionados and enable the grouping options. The DT_* tables are shared with other parts
' of the class. In each table the mark flag sits in the second-to-last column and the amount in
' column 27.
Partial Public Class CatTes_CobroTitulos
    Inherits System.Windows.Forms.Form

#Region " Variables "
#End Region

#Region " Controles "
#End Region

#Region " Procedimientos Privados "
    ''' <summary>
    ''' Walks the control tree depth first and attaches ampliar to a control named btn_Zoom. Exit
    ''' Sub ends only the current container's loop, so the rest of that container's siblings are
    ''' skipped, but the parent levels keep searching.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As Control)
        Dim c As Control
        Dim nombre As String
        For Each c In miforma.Controls
            nombre = c.Name
            Select Case nombre
                Case "btn_Zoom"
                    AddHandler c.Click, AddressOf ampliar
                    Exit Sub
                Case Else
                    AsignarEventos(c)
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Steps run in a fixed order: the combo and labels first, then CargarTitulos and CargarCartera
    ''' fill DT_TITULOS and DT_CARTERA, and only then are the subtotals summed. Any failure shows a
    ''' message and closes the form.
    ''' </summary>
    Private Sub CatTes_CobroTitulos_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim rep As New CatTes_VerReportes("ZOOM_TIT", Nothing)
        Try
            Dim dim_Titulos(2, 2) As Object
            Dim CampoTitulos As String = ""
            cmb_TipoPredio.Items.Clear()

            cmb_TipoPredio.Items.Add("Todos")
            cmb_TipoPredio.Items.Add("Urbano")
            cmb_TipoPredio.Items.Add("Rural")

            cmb_TipoPredio.SelectedIndex = 0
            grp_TitulosActuales.Text = "TITULOS " & AñoTrabajo & ":"

            grp_FormaCobroRural.Visible = False
            grp_FormaCobroUrbano.Visible = False

            lbl_Contribuyente.Text = CONTRIBUYENTE
            ' The id is shown only if it is non-empty and does not start with "00"; otherwise the
            ' label is cleared.
            If RUC_CI <> "" And Not RUC_CI.StartsWith("00") Then
                lbl_Proruc_ci.Text = RUC_CI
            Else
                lbl_Proruc_ci.Text = ""
            End If
            CargarTitulos()
            CargarCartera()

            Dim Tot As Double

            lbl_ProDir.Text = ""
            ' If there are no title rows, Rows(0) throws and the label stays blank instead of
            ' aborting the load.
            Try
                lbl_ProDir.Text = DT_TITULOS.Rows(0).Item(7)
            Catch ex As Exception
                lbl_ProDir.Text = ""
            End Try


            Tot = 0
            ' The loop counter is Int16, so these loops handle at most 32,767 rows.
            For i As Int16 = 0 To DT_TITULOS.Rows.Count - 1
                Tot += DT_TITULOS.Rows(i).Item(27)
            Next
            lbl_SubtotalTitulos.Text = Format(Tot, "n2")

            Tot = 0
            For i As Int16 = 0 To DT_CARTERA.Rows.Count - 1
                Tot += DT_CARTERA.Rows(i).Item(27)
            Next
            lbl_SubtotalCartera.Text = Format(Tot, "n2")

            ' The total is parsed back from the formatted labels, so it relies on the current
            ' culture reading its own "n2" output. For example, 1234.5 and 10 become "1,234.50"
            ' and "10.00", which add up to "1,244.50".
            lbl_TotalCuenta.Text = Format(CDbl(lbl_SubtotalTitulos.Text) + CDbl(lbl_SubtotalCartera.Text), "n2")

            CargarTituloVacio()

            AsignarEventos(Me)
        Catch ex As Exception
            MsgBox("Error al cargar la pantalla")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds an OR filter of the cadastral codes (column 0) of the marked titles and checks the
    ''' matching cartera rows. It returns False as soon as one of those rows is unmarked. With no
    ''' marked titles the filter is empty, the check is skipped and the result is True.
    ''' </summary>
    Private Function ControlCartera(ByVal dtTit As DataTable, ByVal dtCart As DataTable) As Boolean
        Dim res As Boolean = True
        Dim strsql As String = ""
        For i As Int16 = 0 To dtTit.Rows.Count - 1
            If dtTit.Rows(i).Item(dtTit.Columns.IndexOf("Seleccion")) = True Then
                If strsql = "" Then
                    strsql = "Pre_Codigocatastral= '" & dtTit.Rows(i).Item(0) & "'"
                Else
                    strsql &= " or " & "Pre_Codigocatastral= '" & dtTit.Rows(i).Item(0) & "'"
                End If
            End If
        Next
        Dim dt As DataTable = SelectDataTable(dtCart, strsql, "CarVe_NumTitulo")
        If strsql <> "" Then
            For i As Int16 = 0 To dt.Rows.Count - 1
                If dt.Rows(i).Item(dt.Columns.IndexOf("Seleccion")) = False Then
                    res = False
                    Exit For
                End If
            Next
        End If
        Return res
    End Function
    Private Sub MarcarCartera(ByVal dt As DataTable)
        Dim strsql As String = ""
        For i As Int16 = 0 To dt.Rows.Count - 1
            If dt.Rows(i).Item(dt.Columns.IndexOf("Seleccion")) = True Then
                If strsql = "" Then
                    strsql = "Pre_Codigocatastral= '" & dt.Rows(i).Item(0) & "'"
                Else
                    strsql &= " or " & "Pre_Codigocatastral= '" & dt.Rows(i).Item(0) & "'"
                End If
            End If
        Next
        If cmb_TipoPredio.Text = "Urbano" Then
            DT_CARTURB = SelectDataTable(DT_CARTURB_OR, strsql, "CarVe_NumTitulo")
            EstiloGrillas("CARTERA", DT_CARTURB, dtg_Cartera)
        ElseIf cmb_TipoPredio.Text = "Rural" Then
            DT_CARTRUR = SelectDataTable(DT_CARTRUR_OR, strsql, "CarVe_NumTitulo")
            EstiloGrillas("CARTERA", DT_CARTRUR, dtg_Cartera)
        End If
    End Sub
    ''' <summary>
    ''' Shows the report of the active tab (0 titles, 1 cartera, 2 earlier cartera) in a modal
    ''' 800x600 viewer. Any other tab index leaves the viewer without a source. The viewer is
    ''' disposed once the dialog closes.
    ''' </summary>
    Private Sub ampliar(ByVal sender As Object, ByVal e As EventArgs)
        Dim rep As New CatTes_VerReportes("ZOOM_TIT", Nothing)
        Select Case ftTab_Titulos.SelectedIndex
            Case 0 : rep.crv_Diario.ReportSource = UC_Titulos.crp_Visor.ReportSource
            Case 1 : rep.crv_Diario.ReportSource = UC_Cartera.crp_Visor.ReportSource
            Case 2 : rep.crv_Diario.ReportSource = UC_CarteraAnt.crp_Visor.ReportSource
        End Select

        rep.crv_Diario.Zoom(100)
        rep.ControlBox = False
        rep.Size = New Size(800, 600)
        rep.StartPosition = FormStartPosition.CenterScreen
        rep.ShowDialog()
        rep.Dispose()

    End Sub
#End Region

#Region " Procedimientos Públicos "
    ''' <summary>
    ''' tipo is compared case-insensitively: "URBANO" or "U" picks the urban tables, "RURAL" or "R"
    ''' the rural ones, and any other value the combined tables. Every row counts here, marked or
    ''' not.
    ''' </summary>
    Public Sub SumaGeneral(ByVal tipo As String)
        Dim dtTit, dtCart As DataTable
        If tipo.ToUpper = "URBANO" Or tipo.ToUpper = "U" Then
            dtTit = DT_TITURB
            dtCart = DT_CARTURB
        ElseIf tipo.ToUpper = "RURAL" Or tipo.ToUpper = "R" Then
            dtTit = DT_TITRUR
            dtCart = DT_CARTRUR
        Else
            dtTit = DT_TITULOS
            dtCart = DT_CARTERA
        End If

        Dim Tot As Double
        Tot = 0
        For i As Int16 = 0 To dtTit.Rows.Count - 1
            Tot += dtTit.Rows(i).Item(27)
        Next
        lbl_SubtotalTitulos.Text = Format(Tot, "n2")

        Tot = 0
        For i As Int16 = 0 To dtCart.Rows.Count - 1
            Tot += dtCart.Rows(i).Item(27)
        Next
        lbl_SubtotalCartera.Text = Format(Tot, "n2")

        lbl_TotalCuenta.Text = Format(CDbl(lbl_SubtotalTitulos.Text) + CDbl(lbl_SubtotalCartera.Text), "n2")
    End Sub
    ''' <summary>
    ''' grilla chooses what is recomputed: "T" titles, "C" cartera, "TC" both. The grand total is
    ''' always rebuilt from both value labels, so the side that was not recomputed adds its previous
    ''' value.
    ''' </summary>
    Public Sub SumaSeleccionados(ByVal tipo As String, ByVal grilla As String)
        Dim dtTit, dtCart As DataTable
        If tipo.ToUpper = "URBANO" Or tipo.ToUpper = "U" Then
            dtTit = DT_TITURB
            dtCart = DT_CARTURB
        ElseIf tipo.ToUpper = "RURAL" Or tipo.ToUpper = "R" Then
            dtTit = DT_TITRUR
            dtCart = DT_CARTRUR
        Else
            dtTit = DT_TITULOS
            dtCart = DT_CARTERA
        End If

        If grilla = "T" Or grilla = "TC" Then
            Dim Tot As Double
            Tot = 0
            lbl_TitNumSelec.Text = fnc_contarMarcados(dtTit)
            For i As Int16 = 0 To dtTit.Rows.Count - 1
                ' Only rows whose flag in the second-to-last column is True add their column 27
                ' amount.
                If dtTit.Rows(i).Item(dtTit.Columns.Count - 2) = True Then Tot += dtTit.Rows(i).Item(27)
            Next
            lbl_TitValSelec.Text = Format(Tot, "n2")
        End If
        If grilla = "C" Or grilla = "TC" Then
            Dim Tot As Double
            lbl_CartNumSelec.Text = fnc_contarMarcados(dtCart)
            Tot = 0
            For i As Int16 = 0 To dtCart.Rows.Count - 1
                If dtCart.Rows(i).Item(dtCart.Columns.Count - 2) = True Then Tot += dtCart.Rows(i).Item(27)
            Next
            lbl_CartValSelect.Text = Format(Tot, "n2")
        End If

        lbl_SelecTotal.Text = Format(CDbl(lbl_TitValSelec.Text) + CDbl(lbl_CartValSelect.Text), "n2")
    End Sub

    ''' <summary>
    ''' Counts rows flagged True in the second-to-last column. Any exception, such as a Nothing
    ''' table, gives 0 instead of propagating.
    ''' </summary>
    Private Function fnc_contarMarcados(ByVal dt As DataTable) As Int16
        Try
            Dim cont As Int16 = 0
            With dt
                For i As Int16 = 0 To .Rows.Count - 1
                    If .Rows(i).Item(.Columns.Count - 2) = True Then cont += 1
                Next
            End With
            Return cont
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Sets the flag on every row. Totals and labels are not refreshed here; callers follow up with
    ''' SumaSeleccionados.
    ''' </summary>
    Public Sub SeleccionarTodos(ByVal dt As DataTable)
        With dt
            For i As Int16 = 0 To .Rows.Count - 1
                .Rows(i).Item(.Columns.Count - 2) = True
            Next
        End With
    End Sub
    ''' <summary>
    ''' excepcion names one row index to leave unchanged. The default -1 matches no row. Printing is
    ''' disabled because the selection has changed.
    ''' </summary>
    Public Sub DeseleccionarTodos(ByVal dt As DataTable, Optional ByVal excepcion As Int16 = -1)
        With dt
            For i As Int16 = 0 To .Rows.Count - 1
                If i <> excepcion Then .Rows(i).Item(.Columns.Count - 2) = False
            Next
        End With
        btn_imprimir.Enabled = False
    End Sub
#End Region

#Region "Hiper-Vinculos"

    Private Sub lnk_Selec_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Selec.LinkClicked
        Try
            btn_imprimir.Enabled = False
            Select Case cmb_TipoPredio.Text
                Case "Urbano"
                    rbt_UTitIndiv.Enabled = True
                    rbt_UTitUnif.Enabled = True
                    SeleccionarTodos(DT_TITURB)
                    SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "T")

                    ' Runs after the titles are marked so that the cartera grid is narrowed to the
                    ' properties just selected.
                    MarcarCartera(DT_TITURB)

                    ' Grouping options are enabled only when more than one row is marked in the
                    ' other-properties grid's source. Otherwise the individual option is forced.
                    If fnc_contarMarcados(dtg_OtrasProp.DataSource) > 1 Then
                        grp_UTitulos.Enabled = True
                    Else
                        grp_UTitulos.Enabled = False
                        rbt_UTitIndiv.Checked = True
                    End If
                Case "Rural"
                    ' Rural titles are bulk-marked only when the annual option is checked;
                    ' otherwise the link does nothing.
                    If rbt_Anual.Checked = True Then
                        SeleccionarTodos(DT_TITRUR)
                        SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "T")

                        MarcarCartera(DT_TITRUR)
                    End If
                Case "Todos"
                    MessageBox.Show("Primero Seleccione el tipo de Impuesto", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Catch ex As Exception
        End Try

    End Sub


    Private Sub lnk_Deselec_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Deselec.LinkClicked
        Try
            btn_imprimir.Enabled = False
            Select Case cmb_TipoPredio.Text
                Case "Urbano"
                    rbt_UTitIndiv.Enabled = False
                    rbt_UTitUnif.Enabled = False

                    ' Unlike selection, MarcarCartera is not called here, so the cartera grid
                    ' keeps its last filter.
                    DeseleccionarTodos(DT_TITURB)
                    SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "T")

                    If fnc_contarMarcados(dtg_OtrasProp.DataSource) > 1 Then
                        grp_UTitulos.Enabled = True
                    Else
                        grp_UTitulos.Enabled = False
                        rbt_UTitIndiv.Checked = True
                    End If

                Case "Rural"
                    DeseleccionarTodos(DT_TITRUR)
                    SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "T")

                Case "Todos"
                    MessageBox.Show("Primero Seleccione el tipo de Impuesto", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Marks all cartera rows of the chosen type and refreshes only the cartera totals. For urban
    ''' debt, the grouping box follows the count marked in the cartera grid's source.
    ''' </summary>
    Private Sub lnk_SelecCV_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelecCV.LinkClicked
        Try
            btn_imprimir.Enabled = False
            Select Case cmb_TipoPredio.Text
                Case "Urbano"
                    SeleccionarTodos(DT_CARTURB)
                    SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "C")
                    If fnc_contarMarcados(dtg_Cartera.DataSource) > 1 Then
                        grp_UCartera.Enabled = True
                    Else
                        grp_UCartera.Enabled = False
                        rbt_UCartIndiv.Checked = True
                    End If
                Case "Rural"
                    SeleccionarTodos(DT_CARTRUR)
                    SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "C")
                Case "Todos"
                    MessageBox.Show("Primero Seleccione el tipo de Impuesto", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unmarks all cartera rows of the chosen type. With none marked, the urban grouping box is
    ''' disabled and the individual option is checked.
    ''' </summary>
    Private Sub lnk_DeselecCV_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselecCV.LinkClicked
        Try
            btn_imprimir.Enabled = False
            Select Case cmb_TipoPredio.Text
                Case "Urbano"
                    DeseleccionarTodos(DT_CARTURB)
                    SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "C")
                    If fnc_contarMarcados(dtg_Cartera.DataSource) > 1 Then
                        grp_UCartera.Enabled = True
                    Else
                        grp_UCartera.Enabled = False
                        rbt_UCartIndiv.Checked = True
                    End If
                Case "Rural"
                    DeseleccionarTodos(DT_CARTRUR)
                    SumaSeleccionados(cmb_TipoPredio.Text.ToUpper, "C")
                Case "Todos"
                    MessageBox.Show("Primero Seleccione el tipo de Impuesto", "Mensaje", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
