''' <summary>
''' Runs the year-change wizard. On the save button it takes a backup and builds a historical
''' database for Access or SQL. It then moves the current year's portfolio to overdue, prints
''' closing reports, deletes tables and stores the new working year. Each task is delegated to a
''' Clas_AsistenteCambioAnio object and reports its outcome by showing a check picture (pcb_N) or an
''' error picture (pcb_erN). From the overdue-portfolio step on, each step runs only while its check
''' is hidden, so pressing the button again after a partial failure retries just the unfinished
''' ones. The parent window's status bar, received in the constructor, shows the new year once it is
''' stored.
''' </summary>
Public Class CatCamA_Asistente

    ''' <summary>
    ''' Takes the main window's status bar so the wizard can write the new working year into its
    ''' third panel after the year is stored.
    ''' </summary>
    Public Sub New(ByVal stb As StatusBar)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregue cualquier código de inicialización después de llamar a InitializeComponent
        stb_padre = stb
    End Sub

    ''' <summary>
    ''' Set only in the constructor and read only after a successful year change, so it must not be
    ''' Nothing when that step succeeds.
    ''' </summary>
    Dim stb_padre As StatusBar

#Region " Acciones - Click "

    ''' <summary>
    ''' Closing stays disabled until the click handler confirms all eight steps succeeded.
    ''' </summary>
    Private Sub CatCamA_Asistente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbl_anio.Text = AñoTrabajo
        btn_cerrar.Enabled = False
    End Sub

    ''' <summary>
    ''' Every step runs on the UI thread inside this handler, which is why Refresh is called between
    ''' steps to repaint labels and pictures while the long tasks run.
    ''' </summary>
    Private Sub btn_grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        Dim objTarea As New Clas_AsistenteCambioAnio
        Dim objRespaldo As New Cat_SacarRespaldos
        Dim resultado As MsgBoxResult

        ' Eight is the most increments a run can make: two in the historical-data block, then one
        ' for each of the six later steps. Resetting to 0 on every press keeps a retry within that
        ' maximum.
        pgb_general.Maximum = 8
        pgb_general.Value = 0

        MessageBox.Show("Se va a ejecutar el cambio de año en el sistema." & vbCrLf & "Por favor tenga la impresora lista para imprimir los reportes del Sistema." & vbCrLf & _
        "En el caso del Reporte de Titulos no cobrados Ud. podrá decidir si desea o no imprmir dicho reporte." & vbCrLf & vbCrLf & _
        "Presione Aceptar para continuar con este proceso.", "Cambio de Año - SIC", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        '===================================================================================
        'Respaldar información
        'Almacenar en una carpeta especial todos los respaldos de las tablas que se van a modificar
        '===================================================================================
        Try
            ' The backup is not guarded by any check picture, so it repeats on every press of the
            ' button, including retries.
            objRespaldo.Sacar_respaldo()
            lbl_1.Visible = False

            ' Nombrebdd selects which historical-database routine runs. Both branches update the
            ' same pictures and progress counters.
            If Nombrebdd = "ACCESS" Then
                lbl_errores.Visible = True
                lbl_errores.Text = "El SIC se encuentra funcionando con una Base de Datos en ACCESS"

                'Ejecutar Asistente de cambio de año de Emisión
                stb_Cantidad.Panels(0).Text = "Preparando requerimientos para almacenamiento de información histórica"
                ' pcb_1 is passed in so the routine can work with it directly. The check is made
                ' visible here only on a True result.
                If objTarea.crearBaseDatosACCESS_historico(pcb_1) Then
                    pcb_1.Visible = True
                    stb_Cantidad.Panels(0).Text = "Almacenando información histórica"
                    ' Step 2 (storing history) has no separate call here; it is marked done
                    ' together with step 1 unless its check is already showing from an earlier
                    ' run.
                    If pcb_2.Visible = False Then
                        lbl_2.Visible = False
                        pcb_2.Visible = True
                        pgb_progreso.Value = pgb_progreso.Maximum
                    End If
                    pgb_general.Value += 1
                Else
                    pcb_er1.Visible = True
                    pcb_er2.Visible = True
                End If
                ' Together with the increment inside the success branch, this advances the bar by
                ' two on success (steps 1 and 2) and by one on failure.
                pgb_general.Value += 1
                Refresh()

            Else
                Refresh()
                lbl_errores.Visible = True
                lbl_errores.Text = "El SIC se encuentra funcionando con una Base de Datos en SQL"

                'Ejecutar Asistente de cambio de año de Emisión
                stb_Cantidad.Panels(0).Text = "Preparando requerimientos para almacenamiento de información histórica"
                If objTarea.crearBaseDatosSQL_historico(pcb_1) Then
                    pcb_1.Visible = True
                    stb_Cantidad.Panels(0).Text = "Almacenando información histórica"
                    If pcb_2.Visible = False Then
                        lbl_2.Visible = False
                        pcb_2.Visible = True
                        pgb_progreso.Value = pgb_progreso.Maximum
                    End If
                    pgb_general.Value += 1
                Else
                    pcb_er1.Visible = True
                    pcb_er2.Visible = True
                End If
                pgb_general.Value += 1
                Refresh()


            End If
            Refresh()
        Catch ex As Exception
            ' The catch covers both database types but keeps the two progress increments, so the
            ' bar still advances as if both steps had run.
            lbl_errores.Text = "Ha ocurrido un error en el acceso a la base de datos en SQL"
            pgb_general.Value += 1
            pgb_general.Value += 1
        End Try
        Refresh()

        '===================================================================================
        'Mover la cartera de año actual a cartera vencida
        '===================================================================================
        Try
            ' From here on, a visible check means the step already succeeded in an earlier press
            ' and is skipped. Its label is hidden only when the step actually runs.
            If pcb_3.Visible = False Then

                Try

                    lbl_3.Visible = False
                    stb_Cantidad.Panels(0).Text = "Generando Cartera vencida"

                    ' The routine receives the status bar, the detail progress bar and this form
                    ' so it can report its own progress while it runs.
                    If objTarea.cambioACarteraVencida(stb_Cantidad, pgb_progreso, Me) Then
                        pcb_3.Visible = True
                    Else
                        pcb_er3.Visible = True
                    End If

                Catch ex As Exception
                    lbl_errores.Text = "Ha ocurrido un error en la generación de Cartera Vencida"
                End Try
                pgb_general.Value += 1
            End If
            Refresh()

        Catch ex As Exception
        End Try

        '===================================================================================
        'Emitir el reporte Final de cobro anual
        '===================================================================================

        Try
            If pcb_5.Visible = False Then

                lbl_5.Visible = False
                stb_Cantidad.Panels(0).Text = "Creación del reporte final de cobro anual"

                ' The reports run before tables are deleted and before the year is changed, so
                ' they still read the data of the year being closed.
                If objTarea.ReporteDiarios() = True Then
                    pcb_5.Visible = True
                Else
                    pcb_er5.Visible = True
                End If
                pgb_general.Value += 1

            End If

            '===================================================================================
            'Creación del reporte de Títulos no cobrados
            '===================================================================================

            If pcb_6.Visible = False Then
                lbl_6.Visible = False

                stb_Cantidad.Panels(0).Text = "Creación del reporte de títulos no cobrados"

                ' If the user answers No, the step is counted as done (pcb_6 shown) without
                ' printing, so declining never blocks overall success.
                resultado = MessageBox.Show("¿Desea imprimir el reporte de Títulos cobrados? " & vbCrLf & _
                                "Tome en cuenta que este reporte puede necesitar varias hojas para su impresión, dependiendo del número de impuestos prediales no cobrados", "Reportes - SIC", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resultado = MsgBoxResult.Yes Then
                    If objTarea.ReporteTituloNoCobrados() = True Then
                        pcb_6.Visible = True
                    Else
                        pcb_er6.Visible = True
                    End If
                Else
                    pcb_6.Visible = True
                End If

                pgb_general.Value += 1
            End If
            Refresh()

            'CREACION DEL REPORTE DE CIERRE DE EMISIÓN
            If pcb_7.Visible = False Then
                lbl_7.Visible = False

                stb_Cantidad.Panels(0).Text = "Creación del reporte de Cierre de Emisión"
                If objTarea.ReporteCierre_de_emision() = True Then
                    pcb_7.Visible = True
                Else
                    pcb_er7.Visible = True
                End If
                pgb_general.Value += 1
            End If
            Refresh()

            '================================================================================
            'Eliminación de tablas temporales
            '================================================================================
            If pcb_8.Visible = False Then
                lbl_8.Visible = False

                stb_Cantidad.Panels(0).Text = "Eliminación de reportes"
                ' This runs after all three reports, so any tables they depend on still exist when
                ' they are produced.
                If objTarea.EliminacionTablas() Then
                    pcb_8.Visible = True
                Else
                    pcb_er8.Visible = True
                End If
                pgb_general.Value += 1
            End If
            Refresh()

            'Cambio de año de Emisión
            If pcb_4.Visible = False Then
                ' The year change runs last, even though it uses the number-4 pictures, so the
                ' earlier steps all work under the old year.
                Try
                    lbl_4.Visible = False
                    stb_Cantidad.Panels(0).Text = "Cambio de año de Emisión"
                    ' After a True result AñoTrabajo holds the new year, which is copied to this
                    ' form's label and to the parent status bar.
                    If objTarea.almacenar_AnioTrab() = True Then
                        pcb_4.Visible = True
                        lbl_anio.Text = AñoTrabajo
                        stb_padre.Panels(2).Text = "Año de Emisión: " & AñoTrabajo
                    Else
                        pcb_er4.Visible = True
                    End If

                Catch ex As Exception
                    lbl_errores.Text = "Ha ocurrido un error en la cambio de año de Emision"
                End Try
                pgb_general.Value += 1
            End If
            Refresh()

            ' Success requires all eight checks, whether set in this press or a previous one. For
            ' example, a run where only the closing report failed leaves pcb_7 hidden, reaches the
            ' Else branch, and the next press runs only that step.
            If pcb_1.Visible = True And pcb_2.Visible = True And pcb_3.Visible = True And pcb_4.Visible = True _
            And pcb_5.Visible = True And pcb_6.Visible = True And pcb_7.Visible = True And pcb_8.Visible = True Then
                lbl_errores.Text = "Cambio de año con éxito"
                btn_grabar.Enabled = False
                stb_Cantidad.Panels(0).Text = "Proceso Concluido con éxito"
                lbl_procesoConcluido.Text = "Proceso concluido con éxito"
                lbl_procesoConcluido.Visible = True
                ' Enabled only here, so the wizard can be closed through this button only after a
                ' fully successful run. The save button is disabled at the same time to stop the
                ' sequence from running again.
                btn_cerrar.Enabled = True
            Else
                lbl_errores.Text = "Ha ocurrido un error en este proceso, por favor verifque su información"
                stb_Cantidad.Panels(0).Text = "Revise las posibles causas del error, y vuelva a ejecutar este proceso"
                lbl_procesoConcluido.Text = "Proceso concluido con errores"
                lbl_procesoConcluido.Visible = True
            End If

        Catch ex As Exception
            lbl_errores.Text = "Ha ocurrido un error en la ejecución de este proceso"
        End Try

    End Sub

#End Region

#Region " Evento Clic Padre "
    Private Sub GradientPanelXP1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GradientPanelXP1.Click

    End Sub
#End Region

End Class
