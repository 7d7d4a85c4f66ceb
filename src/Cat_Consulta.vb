' Runs property searches for a lookup form and opens the chosen property for detail work. Each
' filter control (territorial prefix, cadastral key, owner name or ID, domain, previous key)
' reacts to a selection change or an Enter/Tab key-up by calling sp_Consultar, which composes a
' SELECT over VISTA_PREDIOS_N_J joined with PREDIO. The query text goes to Consultar, which runs
' it through con and binds the result to dtg_Predios through Estilo_Grilla. State is shared
' through fields: DOMINIO holds the domain filter, lbl_Parroq holds the territorial prefix used in
' key and division filters, and p decides whether grid clicks open the context menu. Load must run
' before any query so con has its database settings.
Imports System.Text
Public Class Cat_Consulta
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Latest query result; Consultar replaces it on every search and binds it to the grid.
    ''' </summary>
    Dim dtT As New DataTable
    Dim tipo As String
    ''' <summary>
    ''' Last mouse-down position inside dtg_Predios, in grid coordinates; the grid click and the
    ''' title menu read it to ignore clicks with Y of 19 or less.
    ''' </summary>
    Dim p As Point
    ''' <summary>
    ''' Gets its database type and server from Modulo both at load and again before each query.
    ''' </summary>
    Dim con As New ManipulaDatos.ado
    ''' <summary>
    ''' Copy of Modulo.AcciónPredialFicha taken at load; "Modi" locks the property type, and Clicked
    ''' writes the value back to the global before opening a detail form.
    ''' </summary>
    Dim Local_AcciónPredialFicha As String


    ''' <summary>
    ''' Walks the control tree depth-first and attaches cambioParroquia to TextChanged of every
    ''' control named txt_parrq. Each call adds another handler, so calling it twice would make each
    ''' parish change query twice.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As System.Windows.Forms.Control)

        Dim ua As ComboBox
        Dim vControl As System.Windows.Forms.Control
        Dim nombreControl As String
        For Each vControl In miforma.Controls
            nombreControl = vControl.Name
            If nombreControl = "txt_parrq" Then
                AddHandler vControl.TextChanged, AddressOf cambioParroquia

            End If
            ' Recursing reaches controls nested in containers, such as the txt_parrq inside
            ' Uc_DivPolitica3.
            AsignarEventos(vControl)
        Next
    End Sub
    ''' <summary>
    ''' Chooses the prefix from the parish code when rbt_Parroq is checked, otherwise from the
    ''' canton code, then requeries. The prefix is used both before the typed key and as the
    ''' division filter: prefix "0101" with key "23" gives a catastral LIKE '010123%' and a
    ''' divPo_Codigo LIKE '0101%'.
    ''' </summary>
    Private Sub cambioParroquia(ByVal sender As Object, ByVal e As System.EventArgs)
        If rbt_Parroq.Checked = True Then
            lbl_Parroq.Text = Me.Uc_DivPolitica3.txt_parrq.Text
        Else
            lbl_Parroq.Text = Me.Uc_DivPolitica3.txt_canton.Text
        End If

        Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", lbl_Parroq.Text & Me.txt_Clave.Text, , , lbl_Parroq.Text))
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a SQL string literal: a'b becomes a''b.
    ''' </summary>
    Private Function Comillas(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Function DominioSeleccionado() As String
        If cmb_dominioVal.SelectedIndex = 0 Then
            Return cmb_dominioVal.Text
        Else
            Return CStr(cmb_dominioVal.SelectedIndex)
        End If
    End Function

    ''' <summary>
    ''' Each optional argument adds an AND clause only when it differs from its default, so an
    ''' omitted argument means no filter. TipoPredio, dominio and Propietario match exactly, and the
    ''' other text filters are prefix matches (LIKE 'value%'). Callers pass Propietario "0" for no
    ''' owner filter, or "N", "J" or "PD". Rows whose Propietario is 'X' are always excluded.
    ''' DISTINCT removes duplicate rows from the join.
    ''' </summary>
    Public Function sp_Consultar(Optional ByVal TipoPredio As String = "TODOS", Optional ByVal dominio As String = "TODOS", Optional ByVal Propietario As String = "0", _
                                 Optional ByVal CLAVE As String = "", Optional ByVal txt_prop As String = "", _
                                 Optional ByVal txt_CI As String = "", Optional ByVal COD_PARROQ As String = "", Optional ByVal ClaveAnterior As String = "") As String
        Dim sb As New StringBuilder(String.Empty)
        sb.Append("select distinct Propietario, VP.Pre_CodigoCatastral, RUC_CI, Nombre ")
        sb.Append(" from VISTA_PREDIOS_N_J VP,PREDIO P ")
        sb.Append(" where Propietario <> 'X' ")
        sb.Append(" AND VP.Pre_CodigoCatastral=P.Pre_CodigoCatastral ")

        ' A key equal to lbl_Parroq.Text is just the prefix with nothing typed, so it is skipped:
        ' prefix "0101" with an empty key box gives CLAVE "0101" and no key clause, and the prefix
        ' then applies only through COD_PARROQ when that is passed.
        If CLAVE <> "" And CLAVE <> lbl_Parroq.Text Then
            sb.Append(" and P.Pre_CodigoCatastral like '" & Comillas(CLAVE) & "%'")
        End If

        If TipoPredio <> "TODOS" Then
            sb.Append(" and VP.pre_tipo = '" & Comillas(TipoPredio) & "'")
        End If

        If dominio <> "TODOS" Then
            sb.Append(" and VP.pre_dominio = '" & Comillas(dominio) & _
                  "'")
        End If

        If Propietario <> "0" Then
            sb.Append(" and Propietario = '" & Comillas(Propietario) & "'")
        End If

        If txt_prop <> "" Then
            sb.Append(" and Nombre like '" & Comillas(txt_prop) & "%'")

        End If
        If txt_CI <> "" Then
            sb.Append(" and RUC_CI like '" & Comillas(txt_CI) & "%'")

        End If
        ' Division filter: the canton or parish prefix matched against the start of divPo_Codigo.
        If COD_PARROQ <> "" Then
            sb.Append(" and P.divPo_Codigo like '" & Comillas(COD_PARROQ) & "%'")

        End If
        If ClaveAnterior <> "" Then
            sb.Append(" and P.Pre_CodigoAnterior like '" & Comillas(ClaveAnterior) & "%'")

        End If

        ' Ordering by cadastral code gives a stable row order, which Clicked and the grid menu
        ' rely on when they read column 1 of the current row.
        sb.Append(" order by VP.Pre_CodigoCatastral")

        Return sb.ToString
    End Function
    ''' <summary>
    ''' Lists every row of the view for the current property type, with no owner, domain or key
    ''' filter and a different column order from sp_Consultar.
    ''' </summary>
    Protected Function sp_BuscaTodos() As String
        Dim sb As New StringBuilder(String.Empty)
        sb.Append("select Pre_CodigoCatastral,RUC_CI,Nombre,pre_tipo,propietario ")
        sb.Append("from VISTA_PREDIOS_N_J ")
        sb.Append("where ")
        ' The opening quote of the literal is added here and closed at the start of the next
        ' Append, so these two lines must change together.
        sb.Append(" pre_tipo='" & Comillas(Me.cmb_TipoPredio.Text))
        sb.Append("' order by Pre_CodigoCatastral")
        Return sb.ToString
    End Function


    ''' <summary>
    ''' Wires the parish handler, locks the upper territorial levels, sets the captions and property
    ''' type, configures con, and sets the default filters.
    ''' </summary>
    Private Sub Cat_Consulta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first so later changes to txt_parrq already trigger requeries.
        AsignarEventos(Me)
        ' Province and canton inputs are disabled, leaving the parish selectors as the editable
        ' part of the prefix.
        With Me.Uc_DivPolitica3
            .cmb_prov.Enabled = False
            .cmb_canton.Enabled = False
            .txt_canton.Enabled = False
            .txt_prov.Enabled = False
        End With

        ' Any value other than "RURAL" is captioned as urban.
        If Modulo.tipoPredial.ToUpper = "RURAL" Then
            Me.grp_predios.Text = "Predios Rurales"
        Else
            Me.grp_predios.Text = "Predios Urbanos"

        End If
        Local_AcciónPredialFicha = Modulo.AcciónPredialFicha

        ' The combo text feeds every query and also decides, in Clicked, which detail form opens.
        Me.cmb_TipoPredio.Text = Modulo.tipoPredial.ToUpper()

        If Local_AcciónPredialFicha = "Modi" Then Me.cmb_TipoPredio.Enabled = False
        ' Set before the defaults below, because changing those controls can fire handlers that
        ' query through con.
        con.TipoBDD = Modulo.Nombrebdd
        con.DataSource = Modulo.servidor
        dtT = New DataTable
        ' If these assignments change control state, cmb_dominioVal_SelectedIndexChanged and
        ' rbt_Todas_CheckedChanged run and fill the grid.
        Me.cmb_dominioVal.SelectedIndex = 0
        Me.rbt_Todas.Checked = True
    End Sub


    ''' <summary>
    ''' Maps columns by position, not by name: 0 is the owner code, 1 the cadastral code, and 3
    ''' (name) is shown before 2 (RUC/CI). This matches the column order of sp_Consultar. If the
    ''' table has fewer columns, the error is swallowed and the style keeps the columns added before
    ''' the failure.
    ''' </summary>
    Public Sub Estilo_Grilla(ByVal dt As DataTable, ByVal dtg As DataGrid)
        Dim ts1 As New DataGridTableStyle
        ts1.MappingName = dt.TableName
        Dim cc As New Clas_ColumnStyle
        Try
            ts1.GridColumnStyles.Add(cc.Columna(dt.Columns.Item(0).ColumnName, "Pr.", 25, Brushes.White, Brushes.Black, 2))
            ts1.GridColumnStyles.Add(cc.Columna(dt.Columns.Item(1).ColumnName, "Cod. Catastral", 150, Brushes.AliceBlue, Brushes.Navy, 2))
            ts1.GridColumnStyles.Add(cc.Columna(dt.Columns.Item(3).ColumnName, "Apellidos y Nombres", 350, Brushes.WhiteSmoke, Brushes.Black, 0))
            ts1.GridColumnStyles.Add(cc.Columna(dt.Columns.Item(2).ColumnName, "     RUC / CI", 100, Brushes.WhiteSmoke, Brushes.Black, 0))

        Catch ex As Exception
        End Try
        ' Consultar clears TableStyles before each call, because the grid does not accept two
        ' styles with the same mapping name.
        dtg.TableStyles.Add(ts1)
        dtg.DataSource = dt
    End Sub

    ''' <summary>
    ''' On failure the grid stays unbound, lbl_totalPredios shows 0 and a message is shown.
    ''' </summary>
    Private Sub Consultar(ByVal sp As String)
        Dim dt As New DataTable
        Try

            ' Reapplied on every query so changes to the Modulo settings take effect without
            ' reopening the form.
            con.TipoBDD = Modulo.Nombrebdd
            con.DataSource = Modulo.servidor
            dtT = New DataTable
            ' Styles are cleared so Estilo_Grilla can add one for the new table.
            Me.dtg_Predios.TableStyles.Clear()
            Me.dtg_Predios.DataSource = Nothing
            con.LimpiarParametro()
            ' The query is plain text with values already inlined, so no parameters are set after
            ' clearing.
            dtT = con.EjecutaDataTable(sp)
            Me.Estilo_Grilla(dtT, Me.dtg_Predios)
            ' The row count is converted implicitly to text for the label.
            Me.lbl_totalPredios.Text = dtT.Rows.Count
        Catch ex As Exception
            Me.lbl_totalPredios.Text = "0"
            MsgBox("No se pudo consultar los predios: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Publishes this form, the action and the cadastral code of the current row through globals,
    ''' then hides this form. It opens PestañaUrbano or PestañaRural, by property type, as a
    ''' maximized MDI child of the same parent. Any other type opens nothing. Returns False only
    ''' when an exception occurs, and True even when nothing was opened.
    ''' </summary>
    Function Clicked(ByVal dtg As DataGrid) As Boolean
        Try
            PantallaModificar = Me
            Dim row As Int16 = dtg.CurrentRowIndex
            ' Column 1 holds the cadastral code, following the column order of sp_Consultar.
            ClaveCatastralModi = dtg.Item(dtg.CurrentCell.RowNumber, CStr(1))
            AcciónPredialFicha = Local_AcciónPredialFicha
            If ClaveCatastralModi <> "" Then
                If Me.cmb_TipoPredio.Text.ToUpper = "URBANO" Then
                    Me.Hide()
                    Dim UrbanoForm As New PestañaUrbano(Nothing)
                    UrbanoForm.MdiParent = Me.ParentForm
                    UrbanoForm.Show()
                    UrbanoForm.WindowState = FormWindowState.Maximized

                ElseIf Me.cmb_TipoPredio.Text.ToUpper = "RURAL" Then
                    Me.Hide()
                    Dim RuralForm As New PestañaRural(Nothing)
                    RuralForm.MdiParent = Me.ParentForm
                    RuralForm.Show()
                    RuralForm.WindowState = FormWindowState.Maximized

                End If
            Else
                MsgBox("Para seleccionar hacer clic sobre el código catastral", MsgBoxStyle.OkOnly)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck. The cédula mode allows 10 characters and the
    ''' surname mode 35. Key fields are cleared so old filters are not mixed into the next search,
    ''' and DOMINIO is refreshed with the same rule as DominioSeleccionado.
    ''' </summary>
    Private Sub rbt_PNCedula_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_PNCedula.CheckedChanged
        If Me.rbt_PNCedula.Checked = True Then
            Me.txt_Natural.Enabled = True
            Me.txt_Natural.MaxLength = 10
        Else
            Me.txt_Natural.Enabled = False

            Me.txt_Natural.MaxLength = 35
        End If
        Me.txt_Natural.Focus()
        Me.txt_Natural.Text = ""
        Me.txt_Clave.Text = ""
        Me.txt_ClaveAnterior.Text = ""
        If cmb_dominioVal.SelectedIndex = 0 Then
            Me.DOMINIO = cmb_dominioVal.Text
        Else
            Me.DOMINIO = cmb_dominioVal.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the cédula handler for surname searches: 35 characters when checked, 10 when
    ''' unchecked.
    ''' </summary>
    Private Sub rbt_PNApellidos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_PNApellidos.CheckedChanged
        If Me.rbt_PNApellidos.Checked = True Then
            Me.txt_Natural.Enabled = True
            Me.txt_Natural.MaxLength = 35
        Else
            Me.txt_Natural.Enabled = False
            Me.txt_Natural.MaxLength = 10
        End If
        Me.txt_Natural.Focus()
        Me.txt_Natural.Text = ""
        Me.txt_Clave.Text = ""
        Me.txt_ClaveAnterior.Text = ""
        If cmb_dominioVal.SelectedIndex = 0 Then
            Me.DOMINIO = cmb_dominioVal.Text
        Else
            Me.DOMINIO = cmb_dominioVal.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Legal-person name mode allows 35 characters; the RUC mode allows 13.
    ''' </summary>
    Private Sub rbt_PJInstitucion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_PJInstitucion.CheckedChanged
        If Me.rbt_PJInstitucion.Checked = True Then
            Me.txt_Juridicas.Enabled = True
            Me.txt_Juridicas.MaxLength = 35
        Else
            Me.txt_Juridicas.Enabled = False
            Me.txt_Juridicas.MaxLength = 13

        End If
        Me.txt_Juridicas.Focus()
        Me.txt_Juridicas.Text = ""
        Me.txt_Clave.Text = ""
        Me.txt_ClaveAnterior.Text = ""
        If cmb_dominioVal.SelectedIndex = 0 Then
            Me.DOMINIO = cmb_dominioVal.Text
        Else
            Me.DOMINIO = cmb_dominioVal.SelectedIndex
        End If

    End Sub

    ''' <summary>
    ''' RUC mode allows 13 characters. The text is cleared before focusing, the reverse of the
    ''' institution handler.
    ''' </summary>
    Private Sub rbt_PJRuc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_PJRuc.CheckedChanged
        If Me.rbt_PJRuc.Checked = True Then
            Me.txt_Juridicas.Enabled = True
            Me.txt_Juridicas.MaxLength = 13
        Else
            Me.txt_Juridicas.Enabled = False
            Me.txt_Juridicas.MaxLength = 35
        End If
        Me.txt_Juridicas.Text = ""
        Me.txt_Juridicas.Focus()
        Me.txt_Clave.Text = ""
        Me.txt_ClaveAnterior.Text = ""
        If cmb_dominioVal.SelectedIndex = 0 Then
            Me.DOMINIO = cmb_dominioVal.Text
        Else
            Me.DOMINIO = cmb_dominioVal.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Queries at once with owner type "PD", inside the current prefix; this runs on unchecking as
    ''' well as checking.
    ''' </summary>
    Private Sub rbt_PersonDesconocida_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_PersonDesconocida.CheckedChanged
        If cmb_dominioVal.SelectedIndex = 0 Then
            Me.DOMINIO = cmb_dominioVal.Text
        Else
            Me.DOMINIO = cmb_dominioVal.SelectedIndex
        End If
        Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "PD", , , , Me.lbl_Parroq.Text))

    End Sub

    ''' <summary>
    ''' Enables the name box only while checked, then queries all owner types using the prefix plus
    ''' the typed key, and clears the name box afterwards.
    ''' </summary>
    Private Sub rbt_TodosProp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_TodosProp.CheckedChanged
        If rbt_TodosProp.Checked = True Then
            txt_TodosProp.Enabled = True
        Else
            txt_TodosProp.Enabled = False
        End If
        If cmb_dominioVal.SelectedIndex = 0 Then
            Me.DOMINIO = cmb_dominioVal.Text
        Else
            Me.DOMINIO = cmb_dominioVal.SelectedIndex

        End If
        Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", lbl_Parroq.Text & Me.txt_Clave.Text, , , lbl_Parroq.Text))
        Me.txt_TodosProp.Text = ""
        Me.txt_ClaveAnterior.Text = ""
        Me.txt_TodosProp.Focus()

    End Sub
    ''' <summary>
    ''' Keystrokes go through Validarnumeros only in cédula mode; surname mode takes any key.
    ''' </summary>
    Private Sub txt_Natural_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Natural.KeyPress
        If rbt_PNCedula.Checked = True Then
            Validarnumeros(e)
        End If
    End Sub

    Private Sub txt_Juridicas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Juridicas.KeyPress
        If rbt_PJRuc.Checked = True Then
            Validarnumeros(e)
        End If
    End Sub
    ''' <summary>
    ''' Shared domain filter. rbt_Todas_CheckedChanged and btn_Buscar use whatever value was last
    ''' stored here.
    ''' </summary>
    Dim DOMINIO As String
    Private Sub txt_Clave_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Clave.KeyPress
        Validarnumeros(e)
    End Sub

    ''' <summary>
    ''' Queries only on Enter or Tab. With a name, it filters by name prefix and key prefix but no
    ''' division; with an empty box, it adds the division filter instead.
    ''' </summary>
    Private Sub txt_TodosProp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_TodosProp.KeyUp
        If Me.txt_TodosProp.Text <> "" Then
            If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                DOMINIO = DominioSeleccionado()
                Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", Me.lbl_Parroq.Text & Me.txt_Clave.Text, Me.txt_TodosProp.Text))
                Me.txt_TodosProp.Focus()

            End If
        Else
            If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                Me.DOMINIO = DominioSeleccionado()
                Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", Me.lbl_Parroq.Text & Me.txt_Clave.Text, Me.txt_TodosProp.Text, , Me.lbl_Parroq.Text))
            End If
        End If


    End Sub
    ''' <summary>
    ''' On Enter or Tab with a key typed, it searches for prefix plus key: prefix "0101" and key
    ''' "0023" give LIKE '01010023%'. An empty box only refocuses. The catch rethrows the same
    ''' exception.
    ''' </summary>
    Private Sub txt_Clave_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Clave.KeyUp
        Try
            DOMINIO = DominioSeleccionado()
            If Me.txt_Clave.Text <> "" Then
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", Me.lbl_Parroq.Text & Me.txt_Clave.Text))
                    Me.txt_Clave.Focus()

                End If
            Else
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    Me.txt_Clave.Focus()
                End If
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' RUC mode matches the RUC_CI prefix across all divisions. Name mode matches the Nombre prefix
    ''' inside the current division. An empty box lists every legal-person owner in the division.
    ''' </summary>
    Private Sub txt_Juridicas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Juridicas.KeyUp
        Try
            DOMINIO = DominioSeleccionado()
            If Me.txt_Juridicas.Text <> "" Then
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    If rbt_PJRuc.Checked = True Then
                        Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "J", , , Me.txt_Juridicas.Text))
                        Me.txt_Juridicas.Focus()
                    Else
                        If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                            Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "J", , Me.txt_Juridicas.Text, , Me.lbl_Parroq.Text))
                            Me.txt_Juridicas.Focus()
                        End If
                    End If

                End If
            Else
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "J", , , , Me.lbl_Parroq.Text))

                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the legal-person search, with owner type "N": cédula prefix across all
    ''' divisions, or surname prefix inside the division.
    ''' </summary>
    Private Sub txt_Natural_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Natural.KeyUp
        Try
            DOMINIO = DominioSeleccionado()
            If Me.txt_Natural.Text <> "" Then
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    If rbt_PNCedula.Checked = True Then
                        Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "N", , , Me.txt_Natural.Text))
                        Me.txt_Natural.Focus()

                    Else
                        If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                            Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "N", , Me.txt_Natural.Text, , Me.lbl_Parroq.Text))
                            Me.txt_Natural.Focus()
                        End If

                    End If

                End If
            Else
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "N", , , , Me.lbl_Parroq.Text))

                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub


    ''' <summary>
    ''' Filters by previous-key prefix inside the division, with owner type fixed to "N". The
    ''' non-empty branch also passes the natural-person name box as a name prefix.
    ''' </summary>
    Private Sub txt_ClaveAnterior_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ClaveAnterior.KeyUp
        Try
            DOMINIO = DominioSeleccionado()
            If Me.txt_ClaveAnterior.Text <> "" Then
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                        Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "N", , Me.txt_Natural.Text, , Me.lbl_Parroq.Text, Me.txt_ClaveAnterior.Text))
                        Me.txt_ClaveAnterior.Focus()

                    End If

                End If
            Else
                If e.KeyValue = Windows.Forms.Keys.Enter Or e.KeyValue = Windows.Forms.Keys.Tab Then
                    Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "N", , , , Me.lbl_Parroq.Text, Me.txt_ClaveAnterior.Text))
                End If
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shows the context menu at the stored mouse-down point, captioning its first item with the
    ''' current row's cadastral code. An exception, for example from reading a row of an empty grid,
    ''' shows the no-properties message instead.
    ''' </summary>
    Private Sub dtg_Predios_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Predios.Click

        Try
            If p.Y > 19 Then
                ctm_Menu.MenuItems(0).Text = "Visualizar Ficha: " & dtg_Predios.Item(dtg_Predios.CurrentCell.RowNumber, 1)
                ctm_Menu.Show(dtg_Predios, p)
            End If
        Catch ex As Exception
            MsgBox("No existen predios para mostrar", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Coordinates are relative to the grid, which is the same control the menu is shown on.
    ''' </summary>
    Private Sub dtg_Predios_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtg_Predios.MouseDown
        p = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Opens the detail form for the selected row; the result of Clicked is ignored.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Clicked(dtg_Predios)
    End Sub

    ''' <summary>
    ''' Uses the same Y rule as the grid click, then opens CatDet_TituloAvaluo modally with the
    ''' row's cadastral code. Unlike the grid click, it has no error handling.
    ''' </summary>
    Private Sub mnu_Titulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_Titulo.Click
        If p.Y > 19 Then
            Dim clave_cat As String = dtg_Predios.Item(dtg_Predios.CurrentCell.RowNumber, 1)
            Dim f As New CatDet_TituloAvaluo(clave_cat, Nothing, "")
            f.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Index 0 refreshes the count through Predios_Contar and then requeries the grid for all domains.
    ''' </summary>
    Private Sub cmb_dominioVal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_dominioVal.SelectedIndexChanged
        DOMINIO = DominioSeleccionado()
        If cmb_dominioVal.SelectedIndex = 0 Then
            ' Consultar later writes its own row count to this same label.
            Me.lbl_totalPredios.Text = Predios_Contar(tipoPredial)
            Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", , , , Me.lbl_Parroq.Text))
        Else
            Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", , , , Me.lbl_Parroq.Text))

        End If
    End Sub


    ''' <summary>
    ''' Runs on both check and uncheck. Checked hides the parish selectors and uses the canton code
    ''' as prefix, with a typed key of up to 14 characters. Unchecked shows them and uses the parish
    ''' code, with up to 12. The key is cleared and the grid is requeried with the last stored
    ''' DOMINIO.
    ''' </summary>
    Private Sub rbt_Todas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Todas.CheckedChanged
        With Me.Uc_DivPolitica3
            If rbt_Todas.Checked = True Then
                .cmb_parroquia.Visible = False
                .txt_parrq.Visible = False
                .lbl_Parroquia.Visible = False
                Me.lbl_Parroq.Text = .txt_canton.Text
                Me.txt_Clave.Text = ""
                Me.txt_Clave.MaxLength = 14
            Else
                .cmb_parroquia.Visible = True
                .lbl_Parroquia.Visible = True
                .txt_parrq.Visible = True
                Me.lbl_Parroq.Text = .txt_parrq.Text
                Me.txt_Clave.Text = ""
                Me.txt_Clave.MaxLength = 12

            End If

        End With

        Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", lbl_Parroq.Text & Me.txt_Clave.Text, , , lbl_Parroq.Text))

    End Sub

    Private Sub GroupBox9_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox9.Enter
    End Sub

    Private Sub lbl_ClaveAnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_ClaveAnt.Click
    End Sub

    ''' <summary>
    ''' Requeries with only the type, the stored DOMINIO and the division prefix; typed keys and
    ''' names are not applied.
    ''' </summary>
    Private Sub btn_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Buscar.Click
        Me.Consultar(sp_Consultar(Me.cmb_TipoPredio.Text, DOMINIO, "0", , , , Me.lbl_Parroq.Text))

    End Sub


End Class
