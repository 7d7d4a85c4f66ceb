' Runs batch property valuation for urban or rural parcels across a whole canton, one parish, or a
' single cadastral key chosen on the form. The Load handler fixes the parcel type and offers two
' years to value. The Valorar button fans out to ValorarPorParroquiaUrbano or
' ValorarPorParroquiaRural once per parish, or once for the chosen scope. Each of these fetches
' matching keys through sp_Buscar, hands them to the valuation class, and, on a new even-numbered
' year for a 4- or 6-character code, records a depreciation marker in PARAMETROS_GENERALES. Audit
' entries are written only after the valuation call returns True.
Imports System.Text
Imports ManipulaDatos
Imports System.Drawing.Printing

Partial Public Class Cat_ValoracionBloque
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Plural label for the current parcel type, set once in Load and reused in the confirmation
    ''' message; it stays Nothing if tipoPredial is neither "Urbano" nor "Rural".
    ''' </summary>
    Dim tipoPredio As String

    ''' <summary>
    ''' Prepares the form: fixes the titles, locks canton and province so only the parish can
    ''' change, and offers the working year or the next one for valuation.
    ''' </summary>
    Private Sub Cat_ValoracionBloque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lbl_Titulo.Text = "VALORACION GENERAL DE PREDIOS "
            If tipoPredial = "Urbano" Then
                tipoPredio = "URBANOS"
            ElseIf tipoPredial = "Rural" Then
                tipoPredio = "RURALES"
            End If                     'm-19-03-2013
            lbl_TipoPredio.Text = tipoPredio
            With Uc_DivPo
                .cmb_canton.Enabled = False                  ' Deshabilita los combos
                .cmb_prov.Enabled = False
                .txt_canton.Enabled = False
                .txt_prov.Enabled = False
            End With

            ' With AñoTrabajo "2013", the combo gets "2013" and 2014, and "2013" is preselected;
            ' the valuation year is later read back from this combo's text.
            cmb_anioValoracion.Items.Add(AñoTrabajo)
            cmb_anioValoracion.Items.Add(CDbl(AñoTrabajo) + 1)
            cmb_anioValoracion.Text = AñoTrabajo

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the key lookup: the single ? placeholder is bound to TipoPredial by the caller before
    ''' execution, and codigo acts as a prefix, so "0150" matches every key starting with 0150;
    ''' quotes in codigo are doubled before concatenation.
    ''' </summary>
    Protected Function sp_Buscar(ByVal codigo As String) As String
        Dim strSQL As New StringBuilder(String.Empty)

        strSQL.Append("select Pre_CodigoCatastral ")
        strSQL.Append("from PREDIO ")
        strSQL.Append("where ")
        strSQL.Append("pre_tipo=? ")
        strSQL.Append(" AND PRE_CODIGOCATASTRAL LIKE '" & codigo.Replace("'", "''") & "%'")
        strSQL.Append(" order by Pre_CodigoCatastral")
        Return strSQL.ToString()
    End Function
    ''' <summary>
    ''' Dispatches the valuation by parcel type and scope radio button, writing an audit entry only
    ''' when the chosen scope finishes successfully.
    ''' </summary>
    Private Sub btn_valorarBloque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_valorarBloque.Click
        Dim num As MsgBoxResult
        Try
            num = MsgBox("Todos los predios " & tipoPredio & ".  ¿Está seguro que desea continuar?", MsgBoxStyle.YesNo)
            ' Repaints the form after the dialog closes, before the long-running work starts.
            Me.Refresh()
            ' 6 is the Yes result of a YesNo MsgBox; any other answer leaves the method without
            ' doing anything.
            If num = 6 Then
                Dim x As Short
                Dim a As Short
                If tipoPredial = "Urbano" Then
                    If rbt_Todas.Checked = True Then
                        stb_parroquia.Visible = True
                        ' Walks every parish in the combo, selecting each one in turn and valuing
                        ' the code then held in txt_parrq; a False result throws, so the remaining
                        ' parishes are skipped and no canton-wide audit entry is written, while
                        ' parishes already valued stay valued.
                        For x = 0 To Uc_DivPo.cmb_parroquia.Items.Count - 1
                            Uc_DivPo.cmb_parroquia.SelectedIndex = x
                            stb_parroquia.Panels(0).Text = "Parroquia: " & Uc_DivPo.cmb_parroquia.Text
                            If ValorarPorParroquiaUrbano((Uc_DivPo.txt_parrq.Text)) = False Then
                                Throw New Exception
                            End If
                        Next
                        ' Reached only when every parish in the loop returned True.
                        Dim Auditoria As New Clas_Auditoria
                        Dim accion = "Proceso Valoracion Urbano"
                        Dim descripcion = "Valoración Urbana de todo el Cantón"
                        Auditoria.PistaAuditoria(accion, descripcion, "")
                    ElseIf rbt_Parroq.Checked = True Then
                        stb_parroquia.Visible = False
                        If ValorarPorParroquiaUrbano((Uc_DivPo.txt_parrq.Text)) = True Then
                            Dim Auditoria As New Clas_Auditoria
                            Dim accion = "Proceso Valoracion Urbano"
                            Dim descripcion = "Valoración Urbana de la Parroquia " + Uc_DivPo.cmb_parroquia.Text
                            Auditoria.PistaAuditoria(accion, descripcion, "")
                        End If
                    Else
                        stb_parroquia.Visible = False
                        ' In key mode, the code is the DP prefix shown in lbl_DP followed by the
                        ' trimmed key typed by the user, so only keys starting with that combined
                        ' string are valued.
                        If ValorarPorParroquiaUrbano((lbl_DP.Text & txt_clave.Text.Trim)) = True Then
                            Dim Auditoria As New Clas_Auditoria
                            Dim accion = "Proceso Valoracion Urbano"
                            Dim descripcion = "Valoración Urbana del codigo: " + txt_clave.Text.Trim
                            Auditoria.PistaAuditoria(accion, descripcion, "")
                        End If
                    End If
                ElseIf tipoPredial = "Rural" Then
                    ' flag is declared but not read anywhere in this handler.
                    Dim flag = True                                                             'm-19-03-2013
                    If rbt_Todas.Checked = True Then
                        stb_parroquia.Visible = True
                        ' Same per-parish fan-out as the urban branch, using the rural valuation
                        ' instead.
                        For a = 0 To Uc_DivPo.cmb_parroquia.Items.Count - 1
                            Uc_DivPo.cmb_parroquia.SelectedIndex = a
                            stb_parroquia.Panels(0).Text = "Parroquia: " & Uc_DivPo.cmb_parroquia.Text
                            If ValorarPorParroquiaRural((Uc_DivPo.txt_parrq.Text)) = False Then
                                Throw New Exception
                            End If
                        Next
                        Dim Auditoria As New Clas_Auditoria
                        Dim accion = "Proceso Valoracion Rural"
                        Dim descripcion = "Valoración Rural de todo el Cantón"
                        Auditoria.PistaAuditoria(accion, descripcion, "")
                    ElseIf rbt_Parroq.Checked = True Then
                        stb_parroquia.Visible = False
                        If ValorarPorParroquiaRural((Uc_DivPo.txt_parrq.Text)) = True Then
                            Dim Auditoria As New Clas_Auditoria
                            Dim accion = "Proceso Valoracion Rural"
                            Dim descripcion = "Valoración Rural de la Parroquia " + Uc_DivPo.cmb_parroquia.Text
                            Auditoria.PistaAuditoria(accion, descripcion, "")
                        End If
                    Else
                        stb_parroquia.Visible = False
                        If ValorarPorParroquiaRural((lbl_DP.Text & txt_clave.Text.Trim)) = True Then
                            Dim Auditoria As New Clas_Auditoria
                            Dim accion = "Proceso Valoracion Rural"
                            Dim descripcion = "Valoración Rural del codigo: " + txt_clave.Text.Trim
                            Auditoria.PistaAuditoria(accion, descripcion, "")
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' The empty exception thrown inside the loops also reaches here and is reported to
            ' the user.
            MsgBox("No se pudo completar la valoración. " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Values every urban key matching codigo, one key at a time, then saves the results in a
    ''' single call; returns False on any exception and also when the user declines the depreciation
    ''' prompt, because Exit Function leaves the default False.
    ''' </summary>
    Private Function ValorarPorParroquiaUrbano(ByVal codigo As String) As Boolean
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim ado As New ado
        Dim Valorar As New Clas_ValoracionBloqueU
        Try
            ado.TipoBDD = Nombrebdd
            ado.DataSource = servidor
            ' The parameter must be added before sp_Buscar's query runs, because that query's only
            ' placeholder is the parcel type.
            ado.agregaParametro("TipoPredial", OleDb.OleDbType.VarChar, tipoPredial)
            dt = ado.EjecutaDataTable(sp_Buscar(codigo))
            pgb_Valorando.Minimum = 0
            pgb_Valorando.Maximum = dt.Rows.Count
            pgb_Valorando.Value = 0
            ' Initial progress settings are used by this call; they are reset again below to the
            ' row count plus one.
            Valorar.fnc_ConsultaInicial(codigo, "U", stb_Cantidad, pgb_Valorando)

            ' Looks for an existing depreciation marker: parent code '08', this exact code, state
            ' 'U', and the selected year. It is queried before valuation so the prompt and the
            ' later insert both see the state from before this run.
            Dim sql = " select * from parametros_generales " & _
            " where coedee_codigoPadre = '08' and Coedee_Descripcion = '" & codigo.Replace("'", "''") & "' and coedeE_estado = 'U' and coedeE_valor = " + cmb_anioValoracion.Text

            dt2 = ado.EjecutaDataTable(sql)

            '----------SI SELECCIONA UN AÑO SER vA PARA VALORAR Y QUiere hacer un bienio, deprecia todo lo que ha construido----
            If AñoValoracion <> cmb_anioValoracion.Text And CDbl(cmb_anioValoracion.Text) Mod 2 = 0 And (codigo.Length = 4 Or codigo.Length = 6) Then
                If dt2.Rows.Count = 0 Then
                    Dim respuesta = MessageBox.Show("Si selecciona este año para valorar, el año de construcción de edificaciones se DEPRECIARÁ debido a que empieza un nuevo bienio" & vbCrLf & "¿Desea Continuar con este año?", "SIC - Valoración", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    ' 7 is DialogResult.No; No is the default button here.
                    If respuesta = 7 Then
                        Exit Function
                    End If
                End If
                ' "Bl" marks this valuation run as one that depreciates construction years: every
                ' run for the biennium year, not only the one that records it.
                Valorar.Objval.tipoVal = "Bl"
            End If
            ' The valuation object receives the chosen year whether or not this is a biennium run.
            Valorar.Objval.añoValoracionCombo = cmb_anioValoracion.Text

            pgb_Valorando.Minimum = 0
            pgb_Valorando.Maximum = dt.Rows.Count + 1
            pgb_Valorando.Value = 0
            Dim rows As Integer
            For rows = 0 To dt.Rows.Count - 1
                Me.Refresh()
                ' Column 0 is Pre_CodigoCatastral, the only column sp_Buscar selects.
                Valorar.ClaveCatastral = dt.Rows(rows).Item(0)
                Valorar.Valoracion()
                pgb_Valorando.Value += 1

                stb_Cantidad.Panels(0).Text = "Predio: " & dt.Rows(rows).Item(0) & "            " & pgb_Valorando.Value.ToString & " de " & dt.Rows.Count
            Next
            ' Called once, after every matched key has gone through Valoracion; with zero matches
            ' the loop is skipped but this call and the marker insert below still run.
            Valorar.GuardarValores(pgb_Valorando, stb_Cantidad, Me)
            stb_Cantidad.Text = "Proceso Finalizado exitosamente"

            '------------Si seleccionó otro año aparte del año de Trabajo, el año de valoración es el mismo que el año de trabajo y es Bienio, grabar en la tabla de parametros generales-----

            If AñoValoracion <> cmb_anioValoracion.Text And CDbl(cmb_anioValoracion.Text) Mod 2 = 0 And (codigo.Length = 4 Or codigo.Length = 6) Then
                If (dt2.Rows.Count = 0) Then
                    ' Clears the TipoPredial parameter, since the insert has no placeholder to
                    ' bind it to.
                    ado.LimpiarParametro()
                    ' Column order matches the lookup above: generated code, parent '08', codigo,
                    ' state 'U', year. A later run for the same code and year then finds this row,
                    ' skipping the prompt and the insert.
                    Dim sql2 = " insert into PARAMETROS_GENERALES values ('" & GenerarCodigoParametrosGenreales("08") & "','08', '" & codigo.Replace("'", "''") & "', 'U'," & cmb_anioValoracion.Text & ")"
                    ado.EjecutaNonQuery(sql2)
                    Dim Auditoria As New Clas_Auditoria
                    Dim accion = "Proceso Depreciación URBANO"
                    Dim descripcion = "Depreciación de la Parroquia " & codigo & "; para el año: " & cmb_anioValoracion.Text
                    Auditoria.PistaAuditoria(accion, descripcion, "")
                End If
            End If

            Return True
        Catch ex As Exception
            MsgBox("Error en la valoración: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rural counterpart of ValorarPorParroquiaUrbano: it loads the parish data first, then values
    ''' all matched keys in one call and inserts the results. The same biennium rules and the same
    ''' False on a declined prompt apply.
    ''' </summary>
    Private Function ValorarPorParroquiaRural(ByVal codigo As String) As Boolean
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim ado As New ado
        Dim Valorar As Clas_ValRuralBloque
        Try
            Valorar = New Clas_ValRuralBloque
            ado.TipoBDD = Nombrebdd
            ado.DataSource = servidor
            ado.agregaParametro("TipoPredial", OleDb.OleDbType.VarChar, tipoPredial)
            dt = ado.EjecutaDataTable(sp_Buscar(codigo))
            pgb_Valorando.Minimum = 0
            pgb_Valorando.Maximum = dt.Rows.Count
            pgb_Valorando.Value = 0
            stb_Cantidad.Text = "Preparando..."
            ' A False result stops here before the depreciation check, so no marker is written and
            ' the caller treats the parish as failed.
            If Valorar.SubirInformación(codigo, stb_Cantidad, pgb_Valorando) = False Then
                stb_Cantidad.Panels(0).Text = "Operación Fallida!"
                Return False
            End If


            ' Same marker lookup as the urban path, but with state 'R', so urban and rural markers
            ' for one code are tracked separately.
            Dim sql = " select * from parametros_generales " & _
            " where coedee_codigoPadre = '08' and Coedee_Descripcion = '" & codigo.Replace("'", "''") & "' and coedeE_estado = 'R' and coedeE_valor = " + cmb_anioValoracion.Text

            dt2 = ado.EjecutaDataTable(sql)

            '----------SI SELECCIONA UN AÑO SER vA PARA VALORAR Y QUiere hacer un bienio, deprecia todo lo que ha construido----
            If AñoValoracion <> cmb_anioValoracion.Text And CDbl(cmb_anioValoracion.Text) Mod 2 = 0 And (codigo.Length = 4 Or codigo.Length = 6) Then
                If dt2.Rows.Count = 0 Then
                    Dim respuesta = MessageBox.Show("Si selecciona este año para valorar, el año de construcción de edificaciones se DEPRECIARÁ debido a que empieza un nuevo bienio" & vbCrLf & "¿Desea Continuar con este año?", "SIC - Valoración", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    If respuesta = 7 Then
                        Exit Function
                    End If
                End If
                Valorar.Objval.tipoVal = "Bl"
            End If
            Valorar.Objval.añoValoracionCombo = cmb_anioValoracion.Text

            pgb_Valorando.Minimum = 0
            pgb_Valorando.Maximum = dt.Rows.Count + 1

            ' Unlike the urban path, an empty key list returns True here, skipping InsertarValores
            ' and the depreciation marker even in a biennium year.
            If dt.Rows.Count = 0 Then
                stb_Cantidad.Text = "Proceso Finalizado exitosamente"
                Return True

            End If

            pgb_Valorando.Value = 1
            stb_Cantidad.Text = "Preparando para Valorar..."

            ' The whole table of keys is passed in one call, rather than one key at a time as in
            ' the urban path.
            Valorar.Valorar(dt, stb_Cantidad, pgb_Valorando, Me)
            Valorar.InsertarValores(stb_Cantidad, pgb_Valorando, Me)
            '------------Si seleccionó otro año aparte del año de Trabajo, el año de valoración es el mismo que el año de trabajo y es Bienio, grabar en la tabla de parametros generales-----

            If AñoValoracion <> cmb_anioValoracion.Text And CDbl(cmb_anioValoracion.Text) Mod 2 = 0 And (codigo.Length = 4 Or codigo.Length = 6) Then
                If (dt2.Rows.Count = 0) Then
                    ado.LimpiarParametro()
                    ' Marker row with state 'R'; its columns mirror the lookup at the top of this
                    ' method.
                    Dim sql2 = " insert into PARAMETROS_GENERALES values ('" & GenerarCodigoParametrosGenreales("08") & "','08', '" & codigo.Replace("'", "''") & "', 'R'," & cmb_anioValoracion.Text & ")"
                    ado.EjecutaNonQuery(sql2)

                    Dim Auditoria As New Clas_Auditoria
                    Dim accion = "Proceso Depreciación RURAL"
                    Dim descripcion = "Depreciación de la Parroquia " & codigo & "; para el año: " & cmb_anioValoracion.Text
                    Auditoria.PistaAuditoria(accion, descripcion, "")

                End If
            End If

            stb_Cantidad.Text = "Proceso Finalizado exitosamente"
            Return True
        Catch ex As Exception
            MsgBox("Error en la valoración: " & ex.Message)
            Return False
        End Try
    End Function

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Canton mode keeps the division control visible, with canton and province locked, but hides
    ''' the parish selectors because every parish is iterated.
    ''' </summary>
    Private Sub rbt_Todas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Todas.CheckedChanged
        With Uc_DivPo
            If rbt_Todas.Checked = True Then
                .Visible = True
                .txt_parrq.Visible = False
                .lbl_Parroquia.Visible = False
                .cmb_parroquia.Visible = False
            Else
                .txt_parrq.Visible = True
                .lbl_Parroquia.Visible = True
                .cmb_parroquia.Visible = True
            End If
        End With
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    ''' <summary>
    ''' Key mode hides the division control entirely and shows the DP prefix label next to the key
    ''' box plus the search button.
    ''' </summary>
    Private Sub rbt_clave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_clave.CheckedChanged 'm-19-03-2013
        If rbt_clave.Checked = True Then
            txt_clave.Visible = True
            lbl_DP.Visible = True
            lbl_DP.Text = DP
            Uc_DivPo.Visible = False
            txt_clave.Focus()
            btn_buscar.Visible = True
        Else
            txt_clave.Visible = False
            lbl_DP.Visible = False
            Uc_DivPo.Visible = True
            btn_buscar.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Parish mode shows the parish selectors so one parish code can be chosen for txt_parrq.
    ''' </summary>
    Private Sub rbt_Parroq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Parroq.CheckedChanged
        With Uc_DivPo
            If rbt_Parroq.Checked = True Then
                .Visible = True
                .txt_parrq.Visible = True
                .lbl_Parroquia.Visible = True
                .cmb_parroquia.Visible = True
            Else
                .txt_parrq.Visible = False
                .lbl_Parroquia.Visible = False
                .cmb_parroquia.Visible = False
            End If
        End With
    End Sub
   
    ''' <summary>
    ''' Opens the key search dialog modally, passing txt_clave and the parcel type derived from the
    ''' label; any label other than "URBANOS" gives "RURAL".
    ''' </summary>
    Private Sub btn_buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_buscar.Click
        Try
            Dim tipo As String
            If lbl_TipoPredio.Text = "URBANOS" Then tipo = "URBANO" Else tipo = "RURAL"
            Dim busca As New Cat_BuscaClaves(tipo, txt_clave)
            busca.WindowState = FormWindowState.Normal
            busca.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

End Class
