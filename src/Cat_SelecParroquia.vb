''' <summary>
''' Form where the user picks a parish (or every parish), property type, emission year and an
''' optional cadastral-key range, then generates one of several cadastral reports chosen by the
''' report code passed to the constructor. The load handler shapes the screen for that code, fills
''' the parish grid, and wires the parish text box so that changing the parish rechecks the emission
''' closure state in fnc_Cerrado. That closure state is kept in form fields (emisionGeneral, temp,
''' emisionCerrada), and btn_excel_Click reads it to block or allow the report. btn_excel_Click
''' sends each report code to a Rep* routine that builds a padded key range, asks for confirmation,
''' and usually closes this form before showing the viewer. Each branch writes an audit entry once
''' its routine returns.
''' </summary>
Public Class Cat_SelecParroquia
    Inherits System.Windows.Forms.Form

    Public _mdiParent As Object
    ''' <summary>
    ''' Report code that picks both the screen layout in Load and the branch in btn_excel_Click. It
    ''' is compared upper-cased, so "gen" and "GEN" act the same.
    ''' </summary>
    Public reporte As String
    Private Tit As String
    ''' <summary>
    ''' The report code and the title must be stored here, before Load runs, because Load and the
    ''' SelectedIndexChanged handlers it triggers read reporte straight away.
    ''' </summary>
    Sub New(ByVal rep As String, ByVal titulo As String)
        MyBase.New()
        'Llamada necesaria para el diseñador.
        InitializeComponent()
        '   Add any initialization after the InitializeComponent() call
        reporte = rep
        Tit = titulo
    End Sub

    ''' <summary>
    ''' Walks the whole control tree recursively, so the parish text box inside the Uc_DivPol user
    ''' control is found at any depth. A TextChanged handler is attached to each control with that
    ''' name. Calling this a second time would attach the handler twice.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As Control)
        Dim miControl As Windows.Forms.Control
        Dim despart As String
        For Each miControl In miforma.Controls
            despart = miControl.Name
            If despart = "txt_parrq" Then
                AddHandler miControl.TextChanged, AddressOf Parroquia
            End If
            Call AsignarEventos(miControl)
        Next miControl
    End Sub

    ''' <summary>
    ''' Parish filter passed to the report builders. It is set to an empty string when the report
    ''' covers every parish, and to the parish text box value otherwise. Each Rep* routine sets it
    ''' again before use.
    ''' </summary>
    Dim codParroquia As String
    ''' <summary>
    ''' Runs whenever the parish code text changes. Only the GEN report shows closure state, so the
    ''' check is done only there, using the year currently chosen in the year combo.
    ''' </summary>
    Private Sub Parroquia(ByVal sender As Object, ByVal e As System.EventArgs)
        If reporte.ToUpper = "GEN" Then
            fnc_Cerrado(cmb_AñoEmision.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' estado and emisionGeneral always hold the same general closure status returned by
    ''' BuscaCierre. temp holds the status for the chosen parish. emisionCerrada follows the
    ''' rbt_Cierre / rbt_Nuevos choice.
    ''' </summary>
    Dim ObjCierre As New Clas_Determinacion
    Dim estado As String
    Dim temp As String
    Dim emisionGeneral As String
    Dim emisionCerrada As Boolean = False

    ''' <summary>
    ''' The canton-wide status is checked first, with Modulo.DP as the key. Only when it is not "2"
    ''' is the selected parish looked up, so a closed general emission shows pan_Cierre for every
    ''' parish. With no argument, the working year is used. The urban/rural argument comes from the
    ''' type combo; any text other than "URBANO" counts as rural.
    ''' </summary>
    Private Sub fnc_Cerrado(Optional ByVal anio As String = "")
        If anio = "" Then anio = Modulo.AñoTrabajo
        If cmb_TipoPredio.Text.ToString.ToUpper = "URBANO" Then
            estado = ObjCierre.BuscaCierre(Modulo.DP, anio, "Urbano")
            emisionGeneral = estado
        Else
            estado = ObjCierre.BuscaCierre(Modulo.DP, anio, "Rural")
            emisionGeneral = estado
        End If
        ' emisionGeneral must be set here before btn_excel_Click runs, because its GEN branch
        ' reads this field to decide whether to block the report.
        If emisionGeneral <> "2" Then
            If cmb_TipoPredio.Text.ToString.ToUpper = "URBANO" Then
                temp = ObjCierre.BuscaCierre(Uc_DivPol.txt_parrq.Text, anio, "Urbano")
            Else
                temp = ObjCierre.BuscaCierre(Uc_DivPol.txt_parrq.Text, anio, "Rural")
            End If
            If temp = "2" Then
                'Esta cerrado
                pan_Cierre.Visible = True
            Else
                pan_Cierre.Visible = False
            End If
        Else
            '-1 -> En proceso de emision
            ' 0 -> Emision Intacta
            ' 1 -> Listo para emitir
            ' 2 -> Emision Cerrada
            pan_Cierre.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The order matters here. The year list and the type list must be filled before SelectedIndex
    ''' = 0 fires cmb_TipoPredio_SelectedIndexChanged, which may call fnc_Cerrado. Handlers are
    ''' wired last, so the setup steps do not fire the parish handler.
    ''' </summary>
    Private Sub Cat_SelecParroquia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The list offers the working year and the following year. If the working year is not
            ' numeric, CDbl throws, and the combo falls back to a fixed literal year.
            cmb_AñoEmision.Items.Clear()
            cmb_AñoEmision.Items.Add(Modulo.AñoTrabajo)
            cmb_AñoEmision.Items.Add(CDbl(Modulo.AñoTrabajo) + 1)
            cmb_AñoEmision.Text = Modulo.AñoTrabajo
        Catch ex As Exception
            cmb_AñoEmision.Text = "2006"
        End Try
        ' Province and canton are locked, so the user can only change the parish within the
        ' current canton.
        With Uc_DivPol
            .txt_canton.Enabled = False
            .txt_prov.Enabled = False
            .cmb_canton.Enabled = False
            .cmb_prov.Enabled = False
        End With
        ' The file type decides which property types can be chosen: "U" gives urban only, "R"
        ' gives rural only, and "I" gives both, with urban first and so the default.
        If tipoPredialArchivo = "U" Then
            cmb_TipoPredio.Items.Add("URBANO")
        ElseIf tipoPredialArchivo = "R" Then
            cmb_TipoPredio.Items.Add("RURAL")
        ElseIf tipoPredialArchivo = "I" Then
            cmb_TipoPredio.Items.Add("URBANO")
            cmb_TipoPredio.Items.Add("RURAL")
        End If
        lbl_titulo.Text = Tit        'Asignar un titulo al reporte          
        cmb_TipoPredio.SelectedIndex = 0         ''------------------------>>>>> Primer elemento
        ' Codes VAL and NOT have no case here, so their layout stays as the designer left it.
        Select Case reporte.ToUpper
            Case "DIG"
                chk_TodasParrq.Visible = True
                pan_CodLocal.Enabled = False
            ' GEN checks the closure state at once with the working year, and defaults the
            ' closed-emission radio, which sets emisionCerrada to True through its CheckedChanged
            ' handler.
            Case "GEN"
                chk_TodasParrq.Visible = True
                pan_CodLocal.Enabled = False
                pan_Secuencial.Visible = True
                rbt_Alfabetico.Checked = True
                cmb_AñoEmision.Visible = True
                lbl_AñoEmision.Visible = True
                pan_Cierre.Visible = True
                rbt_Cierre.Checked = True
                'Formato Papel
                lbl_Formatopag.Visible = True
                cmb_Formatopag.Visible = True
                ' This picks the first paper format. The format list itself comes from the
                ' designer.
                cmb_Formatopag.SelectedIndex = 0
                fnc_Cerrado()
            ' RVAL shows the value-range panel and also defaults to closed emission. It does not
            ' show the paper-format combo; RepRangoValores always passes "A4".
            Case "RVAL"
                chk_TodasParrq.Visible = True
                pan_Secuencial.Visible = False
                pan_rangovalores.Visible = True
                rbt_Alfabetico.Checked = True
                cmb_AñoEmision.Visible = True
                lbl_AñoEmision.Visible = True
                rbt_Cierre.Checked = True
                fnc_Cerrado()
            ' A single-parish report: the all-parishes box is hidden, and key order is the
            ' default, which enables the key-range panel through rbt_Clave_CheckedChanged.
            Case "FICHA"
                chk_TodasParrq.Visible = False
                pan_Secuencial.Visible = False
                pan_Cierre.Visible = False
                pan_rangovalores.Visible = False
                rbt_Clave.Checked = True
                cmb_AñoEmision.Visible = False
                lbl_AñoEmision.Visible = False
            Case "EXEN"
                pan_exenciones.Visible = True
                pan_Secuencial.Visible = True
                pan_Cierre.Visible = False
                pan_rangovalores.Visible = False
                cmb_AñoEmision.Visible = False
                lbl_AñoEmision.Visible = False
                rbt_Alfabetico.Checked = True
                cmb_rentas.SelectedIndex = 0
                chk_TodasParrq.Visible = True
        End Select
        ' The grid is filled after the layout, so its caption can read the canton name already
        ' loaded in Uc_DivPol.
        Call CargarParroquias()
        ''Asignar eventos
        Call AsignarEventos(Me) '-----------> "txt_parrq" objeto del Uc_DivPoli
    End Sub

    ''' <summary>
    ''' Sends the click to the routine for the current report code. Any exception from those
    ''' routines ends here as one generic message box. When that happens, no audit entry is written
    ''' for the branch that failed.
    ''' </summary>
    Private Sub btn_excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_excel.Click
        Try
            Me.stb_cantidad.Text = "Preparando..."
            Dim AuditorÍa As New Clas_Auditoria

            Select Case reporte.ToUpper
                ' Validation uses a separate builder for each property type. If the type text is
                ' neither "RURAL" nor "URBANO", no report is built, but the audit entry is still
                ' written.
                Case "VAL"
                    If cmb_TipoPredio.Text = "RURAL" Then
                        Call RepValidacionRural()
                    ElseIf cmb_TipoPredio.Text = "URBANO" Then
                        Call RepValidacionURBANO()
                    End If
                    Dim Accion As String = "Reporte Validación " & cmb_TipoPredio.Text
                    Dim Descripcion As String = "Se ha generado el reporte de Validación " & cmb_TipoPredio.Text & " de predios"
                    AuditorÍa.PistaAuditoria(Accion, Descripcion, "")

                Case "NOT"
                    Call RepNotificacion()
                    Dim Accion As String = "Reporte Notificación " & cmb_TipoPredio.Text
                    Dim Descripcion As String = "Se ha generado el reporte de Notificación " & cmb_TipoPredio.Text & " de predios"
                    AuditorÍa.PistaAuditoria(Accion, Descripcion, "")

                Case "DIG"
                    Call RepDigitacion()
                    Dim Accion As String = "Reporte Digitación " & cmb_TipoPredio.Text
                    Dim Descripcion As String = "Se ha generado el reporte de Digitación " & cmb_TipoPredio.Text & " de predios"
                    AuditorÍa.PistaAuditoria(Accion, Descripcion, "")

                ' Whole canton: blocked only when the general status is "-1". Single parish:
                ' blocked when the general emission is not closed and the parish status is "-1".
                ' Exit Select skips both the report and the audit entry.
                Case "GEN"
                    If chk_TodasParrq.Checked = True Then
                        '*********** REPORTE TE TESORERIA **********
                        Dim ObjTesoreria As New Clas_RepTesoreria
                        Dim TablaRet As DataTable
                        TablaRet = New DataTable
                        '***********************************************************
                        If emisionGeneral = -1 Then
                            MessageBox.Show("Para visualizar este reporte, primero debe ejecutar el proceso de Liquidación", "Registros Catastrales Generales", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Select
                        End If
                        ' Argument 0 asks RepCatastro for every parish, and 1 asks for the
                        ' selected parish. The audit line below runs once RepCatastro returns,
                        ' whether or not the user confirmed its prompt.
                        Call RepCatastro(0)
                        Dim Accion As String = "Reporte Catastro " & cmb_TipoPredio.Text
                        Dim Descripcion As String = "Se ha generado el registro secuencial de Catastro " & cmb_TipoPredio.Text & " del cantón"
                        AuditorÍa.PistaAuditoria(Accion, Descripcion, "")
                    Else
                        If emisionGeneral <> 2 And temp = -1 Then
                            MessageBox.Show("Para visualizar este reporte, primero debe ejecutar el proceso de Liquidación", "Registros Catastrales Generales", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Select
                        End If
                        Call RepCatastro(1)
                        Dim Accion As String = "Reporte Catastro " & cmb_TipoPredio.Text
                        Dim Descripcion As String = "Se ha generado el registro secuencial de Catastro " & cmb_TipoPredio.Text & " de Parroquia " & Uc_DivPol.cmb_parroquia.Text.ToString
                        AuditorÍa.PistaAuditoria(Accion, Descripcion, "")
                    End If

                Case "RVAL"
                    If chk_TodasParrq.Checked = True Then
                        '*********** REPORTE TE TESORERIA **********
                        Dim ObjTesoreria As New Clas_RepTesoreria
                        Dim TablaRet As DataTable
                        TablaRet = New DataTable
                        '***********************************************************
                        Call RepRangoValores(0)
                        Dim Accion As String = "Reporte Rango de Valores " & cmb_TipoPredio.Text
                        Dim Descripcion As String = "Se ha generado el registro de valores prediales " & cmb_TipoPredio.Text & " del cantón"
                        AuditorÍa.PistaAuditoria(Accion, Descripcion, "")
                    Else
                        ' Argument 1 limits the value-range register to the parish shown in
                        ' Uc_DivPol. Argument 0 above covers the whole canton.
                        Call RepRangoValores(1)
                        Dim Accion As String = "Reporte Rango de Valores " & cmb_TipoPredio.Text
                        Dim Descripcion As String = "Se ha generado el registro de valores prediales " & cmb_TipoPredio.Text & " de la Parroquia " & Uc_DivPol.cmb_parroquia.Text.ToString
                        AuditorÍa.PistaAuditoria(Accion, Descripcion, "")
                    End If
                Case "FICHA"
                    ' RepFicha catches its own exceptions, so the audit line below runs even when
                    ' the cards could not be shown.
                    Call RepFicha()
                    Dim Accion As String = "Reporte Impresión de Fichas " & cmb_TipoPredio.Text
                    Dim Descripcion As String = "Se ha generado el reporte de impresión de fichas  " & cmb_TipoPredio.Text & " de la Parroquia " & Uc_DivPol.cmb_parroquia.Text.ToString
                    AuditorÍa.PistaAuditoria(Accion, Descripcion, "")
                ' Exemptions go to a generic viewer. Order "N" is alphabetical and "C" is by key.
                ' If the builder returns no report, this form stays open and no audit entry is
                ' written.
                Case "EXEN"
                    Dim Rep As New Clas_RepExenciones
                    Dim visor As New CatTes_VerReportes("", Nothing)
                    ' MdiParent is copied before Me.Close(), so the viewer opens in the same MDI
                    ' container after this form is gone.
                    visor.MdiParent = Me.MdiParent
                    Dim AlfaClave As String
                    If rbt_Alfabetico.Checked = True Then
                        AlfaClave = "N"
                    Else
                        AlfaClave = "C"
                    End If
                    visor.crv_Diario.ReportSource = Rep.reporteExenciones(cmb_TipoPredio.Text, cmb_rentas.Text, stb_cantidad, pgb_Valorando, Me, AlfaClave)
                    If Not visor.crv_Diario.ReportSource Is Nothing Then
                        visor.crv_Diario.Zoom(0)
                        visor.WindowState = FormWindowState.Maximized
                        Me.Close()
                        visor.Show()
                        Dim Accion As String = "Reporte Exenciones, Afectaciones y recargos"
                        Dim Descripcion As String = "Se ha generado el reporte de Predios " & cmb_TipoPredio.Text & " para " & cmb_rentas.Text
                        AuditorÍa.PistaAuditoria(Accion, Descripcion, "")
                    End If
            End Select
        Catch ex As Exception
            MsgBox("No se pudo mostrar el reporte, consulte con su administrador")
        End Try
    End Sub

    ''' <summary>
    ''' kind is a String, but it is compared with numbers: 0 means all parishes and 1 means one
    ''' parish. Values 2 and 3 give value-range prompts, but this file never passes them. If kind
    ''' matches none of these, resp stays at its zero value and nothing is built.
    ''' </summary>
    Private Sub RepCatastro(ByVal kind As String) ' 0=Emitir todas; 
        Dim dp, dh, MsgTitle As String
        Dim resp As MsgBoxResult
        Dim dtConsulta As DataTable
        Try
            resp = Nothing
            dtConsulta = New DataTable
            ' Each range end is the parish code followed by the zone, sector, block and lot
            ' fields.
            dp = Uc_DivPol.txt_parrq.Text & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
            dh = Uc_DivPol.txt_parrq.Text & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text
            ' Padding brings each key to 19 characters: the lower bound is padded with "0" and the
            ' upper bound with "9", so empty fields cover every key. Example: parish "010150" plus
            ' zone "01" is 8 characters, so 11 zeros are added to the lower bound and 11 nines to
            ' the upper one. A key already 19 characters or longer is left unchanged.
            For i As Int16 = dp.Length To 18
                dp = dp & "0"
            Next i
            For j As Int16 = dh.Length To 18
                dh = dh & "9"
            Next j
            If kind = 0 Then
                resp = MsgBox("Se creará el Registro General de Catastro de todas las parroquias del cantón" & vbCrLf & _
                "Desea continuar?", MsgBoxStyle.YesNo)
                codParroquia = ""
            ElseIf kind = 1 Then
                resp = MsgBox("Se creará el Registro General de Catastro de la parroquia: " & Uc_DivPol.cmb_parroquia.Text.Trim & vbCrLf & _
                "Desea continuar?", MsgBoxStyle.YesNo)
                codParroquia = Uc_DivPol.txt_parrq.Text
            ElseIf kind = 2 Then
                resp = MsgBox("Se creará el Registro de valores por rango de todas las parroquias del cantón" & vbCrLf & _
                "Desea continuar?", MsgBoxStyle.YesNo)
                codParroquia = ""
            ElseIf kind = 3 Then
                resp = MsgBox("Se creará el Registro de valores por rango de la parroquia: " & Uc_DivPol.cmb_parroquia.Text.Trim & vbCrLf & _
                "Desea continuar?", MsgBoxStyle.YesNo)
                codParroquia = Uc_DivPol.txt_parrq.Text
            End If
            If resp = MsgBoxResult.Yes Then
                Me.Refresh()
                Dim Obj As New Clas_Titulo
                Dim MiVisor As New CatTes_VerReportes("REPGEN", Nothing)
                ' Key order takes precedence over the value-text check. If no radio is checked and
                ' both value boxes are empty, MsgTitle stays unassigned when it is passed on.
                If rbt_Alfabetico.Checked = True Then
                    MsgTitle = "ALFABETICO"
                ElseIf rbt_Clave.Checked = True Then
                    MsgTitle = "CLAVE"
                ElseIf txt_valorDesde.Text <> "" Or txt_valorHasta.Text <> "" Then
                    MsgTitle = "VALOR"
                End If
                ' The parish name, emission year, closed-emission flag and paper format all go to
                ' the register builder. Its two value-range arguments are empty, because only
                ' RepRangoValores fills them.
                MiVisor.crv_Diario.ReportSource = Obj.EjecutaRegistroGeneral(cmb_TipoPredio.Text, MsgTitle, codParroquia, pgb_Valorando, stb_cantidad, Me, dp, dh, Uc_DivPol.cmb_parroquia.Text, cmb_AñoEmision.Text, emisionCerrada, "", "", cmb_Formatopag.Text)
                MiVisor.MdiParent = Me.MdiParent
                MiVisor.WindowState = FormWindowState.Maximized
                ' This form is closed before the viewer is shown. The viewer already holds the
                ' report source and the MDI parent.
                Me.Close()
                MiVisor.Show()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same key-range padding and prompt flow as RepCatastro. The title is fixed at "VALOR", the
    ''' bounds come from the value boxes, the paper format is fixed at "A4", and the canton name is
    ''' passed where RepCatastro passes the parish name.
    ''' </summary>
    Private Sub RepRangoValores(ByVal kind As String) ' 0=Emitir todas
        Dim dp, dh, MsgTitle As String
        Dim resp As MsgBoxResult
        Dim dtConsulta As DataTable
        Try
            resp = Nothing
            dtConsulta = New DataTable
            dp = Uc_DivPol.txt_parrq.Text & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
            dh = Uc_DivPol.txt_parrq.Text & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text
            For i As Int16 = dp.Length To 18
                dp = dp & "0"
            Next i
            For j As Int16 = dh.Length To 18
                dh = dh & "9"
            Next j
            If kind = 0 Then
                resp = MsgBox("Se creará el Registro de valores por rango de todas las parroquias del cantón" & vbCrLf & _
                "Desea continuar?", MsgBoxStyle.YesNo)
                codParroquia = ""
            ElseIf kind = 1 Then
                resp = MsgBox("Se creará el Registro de valores por rango de la parroquia: " & Uc_DivPol.cmb_parroquia.Text.Trim & vbCrLf & _
                "Desea continuar?", MsgBoxStyle.YesNo)
                codParroquia = Uc_DivPol.txt_parrq.Text
            End If
            If resp = MsgBoxResult.Yes Then
                Me.Refresh()
                Dim Obj As New Clas_Titulo
                Dim MiVisor As New CatTes_VerReportes("RVAL", Nothing)
                MsgTitle = "VALOR"

                MiVisor.crv_Diario.ReportSource = Obj.EjecutaRegistroGeneral(cmb_TipoPredio.Text, MsgTitle, codParroquia, pgb_Valorando, stb_cantidad, Me, dp, dh, Uc_DivPol.cmb_canton.Text, cmb_AñoEmision.Text, emisionCerrada, txt_valorDesde.Text, txt_valorHasta.Text, "A4")
                MiVisor.MdiParent = Me.MdiParent
                MiVisor.WindowState = FormWindowState.Maximized
                Me.Close()
                MiVisor.Show()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Validation only works on one parish: codParroquia is always the selected parish, whatever
    ''' the state of the all-parishes box.
    ''' </summary>
    Private Sub RepValidacionRural()
        Dim dp, dh As String
        Dim resp As MsgBoxResult

        Dim dtConsulta As DataTable

        Try
            codParroquia = Uc_DivPol.txt_parrq.Text
            resp = Nothing
            dtConsulta = New DataTable

            dp = Uc_DivPol.txt_parrq.Text & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
            dh = Uc_DivPol.txt_parrq.Text & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text

            For i As Int16 = dp.Length To 18
                dp = dp & "0"
            Next i

            For j As Int16 = dh.Length To 18
                dh = dh & "9"
            Next j

            resp = MsgBox("Se creará el Reporte de Validación de la parroquia: " & Uc_DivPol.cmb_parroquia.Text & vbCrLf & _
                "Desea continuar?", MsgBoxStyle.YesNo)

            If resp = MsgBoxResult.Yes Then
                Me.Refresh()

                Dim Objclass As New Clas_ValidacionRural

                Objclass.DivPoCodigo = Uc_DivPol.txt_parrq.Text
                Objclass.DivPoNombre = Uc_DivPol.cmb_parroquia.Text

                ' ConsultarDatos must return True before CrearReporte is called. A False result
                ' means the key range holds no properties, and the user is told so. This form
                ' stays open on both paths.
                If Objclass.ConsultarDatos(dp, dh) = True Then
                    Objclass.CrearReporte(pgb_Valorando, stb_cantidad, Me)
                Else
                    MsgBox("No existen predios ingresados en esta parroquia")
                End If
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the rural version, the key range is built only after the user confirms. The report is
    ''' built by the form-level ObjClas instance, so its parish key and name must be set first.
    ''' </summary>
    Private Sub RepValidacionURBANO()
        Try
            Dim resp As MsgBoxResult
            resp = Nothing
            resp = MsgBox("Se creará el Reporte de Validación de la parroquia: " & Uc_DivPol.cmb_parroquia.Text & vbCrLf & _
            " Desea continuar?", MsgBoxStyle.YesNo)
            If resp = MsgBoxResult.Yes Then
                Me.Refresh()
                Dim dp As String = Uc_DivPol.txt_parrq.Text & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
                Dim dh As String = Uc_DivPol.txt_parrq.Text & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text
                For i As Int16 = dp.Length To 18
                    dp = dp & "0"
                Next i
                For j As Int16 = dh.Length To 18
                    dh = dh & "9"
                Next j
                ObjClas.ClaveParroquia = Uc_DivPol.txt_parrq.Text
                ObjClas.NombreParroquia = Uc_DivPol.cmb_parroquia.Text
                ObjClas.CrearReporteValidacionUrbano(dp, dh, pgb_Valorando, stb_cantidad, Me)
            End If
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' A single Clas_RepValidacion instance is shared across clicks, so the parish key and name set
    ''' by the last urban validation remain on it.
    ''' </summary>
    Dim ObjClas As New Clas_RepValidacion

    ''' <summary>
    ''' The prompt shows both padded bounds, so the user can check the range before loading.
    ''' </summary>
    Private Sub RepNotificacion()
        Dim dp, dh As String
        Dim resp As MsgBoxResult
        Dim dtConsulta As DataTable
        Dim _notifica As Clas_RepNotificacion
        Try
            codParroquia = Uc_DivPol.txt_parrq.Text
            resp = Nothing
            dtConsulta = New DataTable
            _notifica = New Clas_RepNotificacion
            dp = Uc_DivPol.txt_parrq.Text & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
            dh = Uc_DivPol.txt_parrq.Text & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text

            For i As Int16 = dp.Length To 18
                dp = dp & "0"
            Next i

            For j As Int16 = dh.Length To 18
                dh = dh & "9"
            Next j

            resp = MsgBox("Se creará el Reporte de Notificación de la parroquia: " & Uc_DivPol.cmb_parroquia.Text & vbCrLf & _
            "Desde: " & dp & "Hasta: " & dh & vbCrLf & _
            "Desea continuar?", MsgBoxStyle.YesNo)

            If resp = MsgBoxResult.Yes Then
                Me.Refresh()
                ' Data must be loaded with CargaDatos before CreaReporte is called. Both calls
                ' share the progress bar and the status label with this form.
                _notifica.CargaDatos(cmb_TipoPredio.Text, dp, dh, pgb_Valorando, stb_cantidad)
                _notifica.CreaReporte(pgb_Valorando, stb_cantidad, Me)
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the report directly with no confirmation prompt. Any exception goes back to the
    ''' caller, which shows its message and writes no audit entry.
    ''' </summary>
    Private Function RepDigitacion()
        Try
            Dim _RepDigitacion As New Clas_RepDigitacion
            Dim rep As New CatRep_ReporteDigitacion
            If chk_TodasParrq.Checked = True Then
                ' An empty code asks the digitization report for every parish.
                codParroquia = ""
            Else
                codParroquia = Uc_DivPol.txt_parrq.Text
            End If
            Dim miinforme As Object = _RepDigitacion.RepDigitacion(cmb_TipoPredio.Text, codParroquia)
            rep.MdiParent = Me.MdiParent
            rep.CrystalReportViewer1.ReportSource = miinforme
            rep.WindowState = FormWindowState.Maximized
            Me.Close()
            rep.Show()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Fichas are padded to 18 characters, not 19. Example: an 8-character prefix gets 10 zeros
    ''' added to the lower bound and 10 nines to the upper bound.
    ''' </summary>
    Private Function RepFicha()
        Dim rep As New CatRep_FichaCatastral
        Dim cFicha As New Clas_FichaCatastral
        Dim dtImpresion As New DataTable
        Dim d_Imp As New Bdd_FichaCatastral

        Try
            Dim resp As MsgBoxResult
            Dim dtConsulta As DataTable
            Dim dp, dh As String
            Dim _notificar As Clas_RepNotificacion

            codParroquia = Uc_DivPol.txt_parrq.Text
            resp = Nothing
            dtConsulta = New DataTable
            _notificar = New Clas_RepNotificacion
            dp = Uc_DivPol.txt_parrq.Text & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
            dh = Uc_DivPol.txt_parrq.Text & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text

            For i As Int16 = dp.Length To 17
                dp = dp & "0"
            Next i

            For j As Int16 = dh.Length To 17
                dh = dh & "9"
            Next j
            resp = MsgBox("Se visualizarán las fichas de la parroquia: " & Uc_DivPol.cmb_parroquia.Text & vbCrLf & _
                "Desde: " & dp & vbCrLf & "Hasta: " & dh & vbCrLf & "Desea continuar?", MsgBoxStyle.YesNo)

            If resp = MsgBoxResult.Yes Then
                Me.Refresh()
                cFicha.tipoPredio = cmb_TipoPredio.Text
                ' The card report is built first. The extra listing query below runs only when
                ' that report exists. When it does not, the progress bar and status label are
                ' reset and the form stays open.
                Dim miinforme As Object = cFicha.CrearFicha(dp, dh, pgb_Valorando, stb_cantidad, Me)
                If Not miinforme Is Nothing Then
                    Dim oADOH As New ManipulaDatos.ado

                    '*********** nueva version para ver en el crist report
                    oADOH.TipoBDD = Modulo.Nombrebdd
                    oADOH.DataSource = Modulo.servidor
                    oADOH.LimpiarParametro()
                    ' @maximo is 10 for urban and 9 for rural, and it is passed with the same
                    ' padded bounds to the individual-print procedure.
                    If cmb_TipoPredio.Text = "URBANO" Then
                        oADOH.agregaParametro("@maximo", OleDb.OleDbType.Integer, 10)
                    Else
                        oADOH.agregaParametro("@maximo", OleDb.OleDbType.Integer, 9)
                    End If

                    oADOH.agregaParametro("@desde", OleDb.OleDbType.VarChar, dp)
                    oADOH.agregaParametro("@hasta", OleDb.OleDbType.VarChar, dh)
                    dtImpresion = oADOH.EjecutaDataTable(d_Imp.sp_Consultar_ImpresionIndividual)
                    rep.lista = ""
                    If dtImpresion.Rows.Count > 0 Then
                        ' The first column of each row is joined with tabs, and a line break
                        ' follows each odd index, giving two values per line. Example: rows A, B,
                        ' C give "A<tab>B<tab><newline>C<tab>".
                        For i As Integer = 0 To dtImpresion.Rows.Count - 1
                            rep.lista = rep.lista & dtImpresion.Rows(i).Item(0) & vbTab
                            If (i Mod 2 <> 0) Then
                                rep.lista = rep.lista & vbCrLf
                            End If
                        Next
                    End If

                    '****************************************
                    rep.MdiParent = Me.MdiParent
                    rep.crpv_Ficha.ReportSource = miinforme
                    rep.WindowState = FormWindowState.Maximized
                    Me.Close()
                    rep.Show()
                Else
                    pgb_Valorando.Value = 0
                    stb_cantidad.Text = "Listo"
                End If
            End If
        Catch ex As Exception
            ' Errors are shown here with full details and are not passed on, so btn_excel_Click
            ' still writes its audit entry after a failure.
            MsgBox("No se puedo visualizar las fichas catastrales, consulte con su administrador." & vbCrLf & "Error: " & ex.ToString)
        End Try
    End Function

    Private Sub txt_zonaDsd_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zonaDsd.Validated
        validarzonas(txt_zonaDsd)
    End Sub
    Private Sub txt_zonaHst_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zonaHst.Validated
        validarzonas(txt_zonaHst)
    End Sub
    ''' <summary>
    ''' Urban zones must be 50 or less and rural zones must be above 50. An empty box is filled with
    ''' the first valid zone ("01" or "51"). An out-of-range value, such as "57" for urban, is
    ''' cleared and focus returns to the box. Other type texts skip the check.
    ''' </summary>
    Private Sub validarzonas(ByVal txt As TextBox)
        With txt
            If cmb_TipoPredio.Text.ToLower = "urbano" Then
                If .Text = "" Then
                    .Text = "01"
                ElseIf CInt(.Text) > 50 Then
                    MsgBox("Código de Zona equivocado, debe ser MENOR o IGUAL a 50", MsgBoxStyle.Exclamation, "Código de Zona")
                    .Text = ""
                    .Focus()
                End If
            ElseIf cmb_TipoPredio.Text.ToLower = "rural" Then
                If .Text = "" Then
                    .Text = "51"
                ElseIf CInt(.Text) <= 50 Then
                    MsgBox("Código de Zona equivocado, debe ser MAYOR a 50", MsgBoxStyle.Exclamation, "Código de Zona")
                    .Text = ""
                    .Focus()
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Each key part moves focus forward once it reaches its fixed width: two digits for zone,
    ''' sector and block, and three for the lot. The last lower-bound field jumps to the upper-bound
    ''' zone.
    ''' </summary>
    Private Sub txt_zonaDsd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zonaDsd.KeyUp
        If txt_zonaDsd.Text.Length = 2 Then
            txt_sectorDsd.Focus()
        End If
    End Sub
    Private Sub txt_sectorDsd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sectorDsd.KeyUp
        If txt_sectorDsd.Text.Length = 2 Then
            txt_manzDsd.Focus()
        End If
    End Sub
    Private Sub txt_manzDsd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_manzDsd.KeyUp
        If txt_manzDsd.Text.Length = 2 Then
            txt_predioDsd.Focus()
        End If
    End Sub
    Private Sub txt_predioDsd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_predioDsd.KeyUp
        If txt_predioDsd.Text.Length = 3 Then
            txt_zonaHst.Focus()
        End If
    End Sub
    Private Sub txt_zonaHst_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zonaHst.KeyUp
        If txt_zonaHst.Text.Length = 2 Then
            txt_sectorHst.Focus()
        End If
    End Sub
    Private Sub txt_sectorHst_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sectorHst.KeyUp
        If txt_sectorHst.Text.Length = 2 Then
            txt_manzHst.Focus()
        End If
    End Sub
    Private Sub txt_manzHst_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_manzHst.KeyUp
        If txt_manzHst.Text.Length = 2 Then
            txt_predioHst.Focus()
        End If
    End Sub

    ''' <summary>
    ''' One handler covers all eight key-part boxes, so both range ends get the same per-key
    ''' filtering.
    ''' </summary>
    Private Sub txt_zonaDsd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_predioDsd.KeyPress, txt_predioHst.KeyPress, txt_zonaHst.KeyPress, txt_zonaDsd.KeyPress, txt_sectorHst.KeyPress, txt_sectorDsd.KeyPress, txt_manzHst.KeyPress, txt_manzDsd.KeyPress
        Validarnumeros(e)
    End Sub
    ''' <summary>
    ''' The key-range panel is enabled only when key order is chosen and a single parish is
    ''' selected, because a range starts with the parish code.
    ''' </summary>
    Private Sub rbt_Clave_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Clave.CheckedChanged
        If rbt_Clave.Checked = True Then
            If chk_TodasParrq.Checked = True Then
                pan_CodLocal.Enabled = False
            Else
                pan_CodLocal.Enabled = True
            End If
        Else
            pan_CodLocal.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The label shows "Manz" for urban and "Polig" for rural. For GEN the closure is checked
    ''' again, because BuscaCierre is queried separately for the urban and rural types.
    ''' </summary>
    Private Sub cmb_TipoPredio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_TipoPredio.SelectedIndexChanged
        If cmb_TipoPredio.Text.ToUpper = "URBANO" Then
            lbl_ManzPolig.Text = "Manz"
        ElseIf cmb_TipoPredio.Text.ToUpper = "RURAL" Then
            lbl_ManzPolig.Text = "Polig"
        End If
        If reporte.ToUpper = "GEN" Then
            fnc_Cerrado(cmb_AñoEmision.Text.Trim)
        End If
    End Sub
    ''' <summary>
    ''' Checked: the grid of all parishes replaces the parish selector, and pan_Cierre is shown only
    ''' when the general emission is closed and the report is GEN or RVAL. Unchecked: the parish
    ''' status is looked up again. Both paths use the working year, not the year combo.
    ''' </summary>
    Private Sub chk_TodasParrq_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_TodasParrq.CheckedChanged
        Try
            If chk_TodasParrq.Checked = True Then
                pan_CodLocal.Enabled = False
                Uc_DivPol.Visible = False
                Dtg_Parroq.Visible = True
                fnc_Cerrado()
                ' This overrides the visibility that fnc_Cerrado just set from the parish status,
                ' because a parish status does not apply when every parish is selected.
                If emisionGeneral = "2" And (reporte.ToUpper = "GEN" Or reporte.ToUpper = "RVAL") Then
                    pan_Cierre.Visible = True
                Else
                    pan_Cierre.Visible = False
                End If
            Else
                Uc_DivPol.Visible = True
                Dtg_Parroq.Visible = False
                If rbt_Clave.Checked = True Then
                    pan_CodLocal.Enabled = True
                End If
                ' When the general status is "2", the parish lookup is skipped. The panel is then
                ' shown only for GEN, and any other report keeps its current visibility.
                If emisionGeneral <> "2" Then
                    If cmb_TipoPredio.Text.ToString.ToUpper = "URBANO" Then
                        temp = ObjCierre.BuscaCierre(Uc_DivPol.txt_parrq.Text, Modulo.AñoTrabajo, "Urbano")
                    Else
                        temp = ObjCierre.BuscaCierre(Uc_DivPol.txt_parrq.Text, Modulo.AñoTrabajo, "Rural")
                    End If
                    If temp = "2" And reporte.ToUpper = "GEN" Then
                        'Esta cerrado
                        pan_Cierre.Visible = True
                    Else
                        pan_Cierre.Visible = False
                    End If
                Else
                    '-1 -> En proceso de emision
                    ' 0 -> Emision Intacta
                    ' 1 -> Listo para emitir
                    ' 2 -> Emision Cerrada
                    If reporte.ToUpper = "GEN" Then
                        pan_Cierre.Visible = True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("Error Grave: " & ex.ToString, MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the parishes of the current canton into the grid. The query text comes from
    ''' Bdd_Parametros, built from the same Modulo.DP value and size that are also added as
    ''' parameters.
    ''' </summary>
    Private Sub CargarParroquias()
        Try
            Dim d As New ManipulaDatos.ado
            Dim dtConsulta As New DataTable
            Dim dBddParam As New Bdd_Parametros()
            d.TipoBDD = Modulo.Nombrebdd
            d.DataSource = Modulo.servidor
            d.agregaParametro("@dp", OleDb.OleDbType.VarChar, Modulo.DP)
            d.agregaParametro("@tamaño", OleDb.OleDbType.Integer, 6)
            dtConsulta = d.EjecutaDataTable(dBddParam.sp_cargarparroquia(Modulo.DP, 6)) 'Todo

            Dim dts As New DataGridTableStyle
            Dim cd As Clas_ColumnStyle
            ' A DataGrid applies a table style only when its MappingName equals the bound table's
            ' name, so this must be set from the result table itself.
            dts.MappingName = dtConsulta.TableName
            Dtg_Parroq.TableStyles.Clear()
            cd = New Clas_ColumnStyle
            dts.GridColumnStyles.Add(cd.Columna("Codigo", "Código", 60, Brushes.AliceBlue, Brushes.Navy, 0))
            dts.GridColumnStyles.Add(cd.Columna("Nombre", "Parroquia", 230, Brushes.AliceBlue, Brushes.Navy, 0))
            ' An error from adding the style is swallowed, so the grid is still bound, with its
            ' default columns if the style was rejected.
            Try
                Dtg_Parroq.TableStyles.Add(dts)
            Catch
            End Try
            Dtg_Parroq.DataSource = dtConsulta
            Dtg_Parroq.CaptionText = "CANTON " & Uc_DivPol.cmb_canton.Text & ": "
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' emisionCerrada starts False and changes only when one of the two radios becomes checked. Its
    ''' value goes to EjecutaRegistroGeneral in both the catastro and value-range reports.
    ''' </summary>
    Private Sub rbt_Cierre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Cierre.CheckedChanged
        If rbt_Cierre.Checked = True Then
            emisionCerrada = True
        End If
    End Sub
    Private Sub rbt_Nuevos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Nuevos.CheckedChanged
        If rbt_Nuevos.Checked = True Then
            emisionCerrada = False
        End If
    End Sub
    ''' <summary>
    ''' Both value boxes pass their current text, so the decimal check can take the characters
    ''' already typed into account.
    ''' </summary>
    Private Sub txt_valorDesde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valorDesde.KeyPress
        ValidarDecimales(e, txt_valorDesde.Text)
    End Sub
    Private Sub txt_valorHasta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valorHasta.KeyPress
        ValidarDecimales(e, txt_valorHasta.Text)
    End Sub
    ''' <summary>
    ''' Unlike the type and parish handlers, this one checks the closure state again for every
    ''' report code, using the newly chosen year.
    ''' </summary>
    Private Sub cmb_AñoEmision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_AñoEmision.SelectedIndexChanged
        fnc_Cerrado(cmb_AñoEmision.Text.Trim)
    End Sub
    Dim dtPredio As DataTable
    Dim dtTempIS As DataTable
    Dim dtTempEdif As DataTable
    Dim DtEdifBloque As DataTable
End Class
