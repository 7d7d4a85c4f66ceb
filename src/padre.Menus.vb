' Handles the main window's menu clicks. Each handler builds a new form and opens it either as a
' child window inside this one or as a modal dialog. Before opening, a handler passes a job code
' or an urban/rural choice to the form through constructor arguments, instance properties, or
' shared variables such as tipoPredial, tipoPredialDeterminacion, AcciónPredialFicha and
' tipoPredialArchivo. These values are set before Show or ShowDialog, so they are in place when
' the form loads. The title-query items route their setup through AbrirConsultaTitulos, and every
' click creates a fresh form instance, so repeated clicks open separate windows.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class padre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the property-record query for urban properties.
    ''' </summary>
    Private Sub mnu_consU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_consU.Click
        Try
            ' Both shared values are assigned before the form is constructed, so even the form's
            ' constructor sees the mode "Cons" and the type "Urbano".
            AcciónPredialFicha = "Cons"
            tipoPredial = "Urbano"

            Dim frmCr As New Cat_Consulta
            frmCr.MdiParent = Me
            frmCr.Show()
            ' Maximizing after Show fills this window's client area with the new child.
            frmCr.WindowState = FormWindowState.Maximized
        Catch ex2 As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors mnu_consU_Click except for tipoPredial = "Rural"; both handlers set the same two
    ''' shared values and should be kept in step.
    ''' </summary>
    Private Sub mnu_conR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_conR.Click
        Try
            AcciónPredialFicha = "Cons"
            tipoPredial = "Rural"
            Dim frmCr As New Cat_Consulta
            frmCr.MdiParent = Me
            frmCr.Show()
            frmCr.WindowState = FormWindowState.Maximized
        Catch ex2 As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try


    End Sub
    Private Sub mnu_modificaionGeneralUrbano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_modificaionGeneralUrbano.Click
        Try
            ' The first argument is the area code ("U" here, "R" in the rural handler) and the
            ' second is the report mode "M". mnu_ReporteGeneral_Click passes ("", "G") instead.
            Dim frmrep As New CatRep_General("U", "M")
            frmrep.MdiParent = Me
            ' tipoPredial is assigned after the constructor has run but before Show. Only code
            ' that reads it from Load onward sees "Urbano".
            tipoPredial = "Urbano"
            frmrep.Show()
        Catch ex As Exception
            MsgBox("No se ha podido mostrar el Reporte, consulte con su administrador")
        End Try
    End Sub
    Private Sub mnu_modificaionGeneralRural_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_modificaionGeneralRural.Click
        Try
            ' The rural modification report keeps the same order: construct with "R", attach to
            ' this window, set tipoPredial, then Show.
            Dim frmrep As New CatRep_General("R", "M")
            frmrep.MdiParent = Me
            tipoPredial = "Rural"
            frmrep.Show()
        Catch ex As Exception
            MsgBox("No se ha podido mostrar el Reporte, consulte con su administrador")
        End Try
    End Sub
    Private Sub mnu_respaldos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_respaldos.Click
        Try
            ' Opens the backup window as a child of this window.
            Dim frmrep As New Cat_SacarRespaldos
            frmrep.MdiParent = Me
            frmrep.Show()
            ' The state is set to Normal after Show, so the backup window opens at its designed
            ' size rather than maximized.
            frmrep.WindowState = FormWindowState.Normal
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_recuprarrespaldo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_recuprarrespaldo.Click
        Try
            ' The backup-restore window follows the same pattern as the backup window, also forced
            ' to Normal size after it appears.
            Dim frmRestRes As New Cat_recuperarRespaldo
            frmRestRes.MdiParent = Me
            frmRestRes.Show()
            frmRestRes.WindowState = FormWindowState.Normal
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_UsuariosSist_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_UsuariosSist.Click
        Try
            ' Opens the same user-parameter form as MenuItem8_Click. Each click opens a separate
            ' instance, so both can be open at once.
            Dim frmPU As New Cat_ParamUsu
            frmPU.MdiParent = Me
            frmPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_FichaReg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_FichaReg.Click
        Try
            ' Passes this window's municipality label and logo picture box as object references,
            ' so the parameter form can change what the main window displays without returning a
            ' value.
            Dim frmPU As New Cat_ParamMunicipio(Me.lbl_nombreMunicipio, Me.Pbx_logoMunic)
            frmPU.MdiParent = Me
            frmPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_admiDivPp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_admiDivPp.Click
        Try
            ' Only the municipality label is handed to the political-division form; the logo is
            ' not passed.
            Dim frmPU As New Cat_ParamAdmDivPo(Me.lbl_nombreMunicipio)
            frmPU.MdiParent = Me
            frmPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_AuditoriaControl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_AuditoriaControl.Click
        Try
            ' Opens the audit window as a non-modal child.
            Dim frmAud As New Cat_Auditoria
            frmAud.MdiParent = Me
            frmAud.Show()
        Catch ex2 As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ' Consultas Técnicas tiene su propio ingreso de usuario, que abre la consulta.
    Private Sub mnu_consTecnicas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_consTecnicas.Click
        Try
            ' Only the login step is opened from the menu; the query itself is reached from that
            ' form.
            Dim frmCT As New ConsT_ingreso
            frmCT.MdiParent = Me
            frmCT.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ' Seguridad: los usuarios del sistema, sus claves y perfiles.
    Private Sub MenuItem8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem8.Click
        Try
            ' Opens another instance of the same user-parameter form used by
            ' mnu_UsuariosSist_Click.
            Dim frmPU As New Cat_ParamUsu
            frmPU.MdiParent = Me
            frmPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub mnu_cambioanioemision_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_cambioanioemision.Click
        Try
            ' Opens the change-of-emission-year wizard modally with the status bar control
            ' stb_Usuario. No MdiParent is set because WinForms does not show a child window of
            ' this kind with ShowDialog.
            Dim frmPU As New CatCamA_Asistente(Me.stb_Usuario)
            ' Without a control box the dialog has no close button in its title bar, so it can
            ' only be closed through its own controls.
            frmPU.ControlBox = False

            frmPU.WindowState = FormWindowState.Normal

            ' ShowDialog blocks this handler until the wizard closes, which keeps the rest of the
            ' main window unusable while it runs.
            frmPU.ShowDialog()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub mnu_Edificación_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_Edificación.Click
        Try
            ' The empty code opens the building-parameter form without an area filter; mnu_edifU
            ' and mnu_edifR construct the same class with "U" and "R".
            Dim frmPED As New Cat_ParamEdificacion("")
            frmPED.MdiParent = Me
            frmPED.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_edifU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_edifU.Click
        Try
            Dim frmPED As New Cat_ParamEdificacion("U")
            frmPED.MdiParent = Me
            frmPED.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_edifR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_edifR.Click
        Try
            Dim frmPED As New Cat_ParamEdificacion("R")
            frmPED.MdiParent = Me
            frmPED.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the base-price parameter window as a non-modal child. The parameter handlers that
    ''' follow use the same pattern with a different form class and no arguments.
    ''' </summary>
    Private Sub Mnu_PrecioBase_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Mnu_PrecioBase.Click
        Try
            Dim frmIPU As New Cat_ParamPrecioBase
            frmIPU.MdiParent = Me
            frmIPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub Mnu_DescTerR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Mnu_DescTerR.Click
        Try
            ' Opens the rural land parameter window.
            Dim frmIPU As New Cat_ParamTerRural
            frmIPU.MdiParent = Me
            frmIPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub mnu_PlantForestal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_PlantForestal.Click
        Try
            ' Opens the forest-plantation parameter window.
            Dim frm As New Cat_ParamForestal
            frm.MdiParent = Me
            frm.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_PlantaPerennes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_PlantaPerennes.Click
        Try
            ' Opens the perennial-plantation window.
            Dim frmIPU As New Cat_Plantaciones
            frmIPU.MdiParent = Me
            frmIPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub mnu_Descterural_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_Descterural.Click
        Try
            ' Opens the rural land-discount parameter window; mnu_Descteu_Click opens the urban
            ' counterpart.
            Dim frmIPU As New Cat_ParamDescTerR
            frmIPU.MdiParent = Me
            frmIPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_Descteu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_Descteu.Click
        Try
            Dim frmIPU As New Cat_ParamDesTerU
            frmIPU.MdiParent = Me
            frmIPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub mnu_deprec_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_deprec.Click
        Try
            ' Opens the depreciation parameter window.
            Dim frmIPU As New Cat_ParamDepreciacion
            frmIPU.MdiParent = Me
            frmIPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub mnu_ObInternas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_ObInternas.Click
        Try
            ' Opens the internal-works parameter window.
            Dim frmIPU As New Cat_ParamOInt
            frmIPU.MdiParent = Me
            frmIPU.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_division_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_division.Click
        Try
            ' The horizontal-property form takes no constructor argument, so the rural or urban
            ' choice reaches it only through tipoPredial, which is set before construction.
            ' mnu_PUPropHorizontal_Click uses "Urbano".
            tipoPredial = "Rural"
            Dim frmCr As New Cat_PropiedadHorizontal
            frmCr.MdiParent = Me
            frmCr.Show()
            frmCr.WindowState = FormWindowState.Maximized
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub Mnu_PUValorGral_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Mnu_PUValorGral.Click
        Try
            tipoPredial = "Urbano"
            ' Block valuation is modal and gets its type only from tipoPredial. The same class
            ' serves Mnu_PRValorGral_Click with "Rural".
            Dim frmPU As New Cat_ValoracionBloque
            frmPU.WindowState = FormWindowState.Normal
            ' The control box is removed, so the valuation dialog has to be closed by its own
            ' buttons.
            frmPU.ControlBox = False
            frmPU.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub Mnu_PRValorGral_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Mnu_PRValorGral.Click
        Try
            tipoPredial = "Rural"
            ' Same modal block valuation as the urban handler, differing only in the shared type
            ' value set just before.
            Dim frmPU As New Cat_ValoracionBloque
            frmPU.WindowState = FormWindowState.Normal
            frmPU.ControlBox = False
            frmPU.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_PUPropHorizontal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_PUPropHorizontal.Click
        Try
            tipoPredial = "Urbano"
            ' Same form as mnu_division_Click, opened for urban properties and maximized once
            ' shown.
            Dim frmPH As New Cat_PropiedadHorizontal
            frmPH.MdiParent = Me
            frmPH.Show()
            frmPH.WindowState = FormWindowState.Maximized
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_ULiquidIPU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_ULiquidIPU.Click
        Try
            Dim frmPProces As New CatDet_ProcesoLiquidar
            ' The liquidation process receives its type through its own Tipo_predio property
            ' rather than a shared variable, so the value is set on this instance before
            ' ShowDialog.
            frmPProces.Tipo_predio = "Urbano"
            frmPProces.WindowState = FormWindowState.Normal
            frmPProces.ShowDialog()
        Catch ex2 As Exception
        End Try

    End Sub
    Private Sub mnu_RLiquidIPU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RLiquidIPU.Click
        Try
            Dim frmPProces As New CatDet_ProcesoLiquidar
            ' Rural liquidation differs from the urban handler only in the Tipo_predio value.
            frmPProces.Tipo_predio = "Rural"
            frmPProces.WindowState = FormWindowState.Normal
            frmPProces.ShowDialog()
        Catch ex2 As Exception
        End Try

    End Sub
    Private Sub mnu_emisionU_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_emisionU.Click
        Try
            Dim frmPProces As New CatDet_ProcesoEmitir
            ' Emission takes its type from the shared tipoPredialDeterminacion, assigned after
            ' construction. Only code that reads it from load onward sees "Urbano".
            tipoPredialDeterminacion = "Urbano"
            frmPProces.WindowState = FormWindowState.Normal
            frmPProces.ShowDialog()
        Catch ex2 As Exception
        End Try

    End Sub
    Private Sub mnu_emisionR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_emisionR.Click
        Try
            Dim frmPProces As New CatDet_ProcesoEmitir
            ' The rural emission sets the same shared variable to "Rural" before showing the
            ' dialog.
            tipoPredialDeterminacion = "Rural"
            frmPProces.WindowState = FormWindowState.Normal
            frmPProces.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub

    Private Sub mnu_CierreEmisionUrbano_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_CierreEmisionUrbano.Click
        Try
            ' Closing an emission uses the same shared tipoPredialDeterminacion as the emission
            ' handlers. Whichever of these four handlers ran last decides the value that remains
            ' afterwards.
            Dim frmCierreEmision As New CatDet_CierreEmision
            tipoPredialDeterminacion = "Urbano"
            frmCierreEmision.WindowState = FormWindowState.Normal
            frmCierreEmision.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_CierreEmisionRural_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_CierreEmisionRural.Click
        Try
            Dim frmCierreEmision As New CatDet_CierreEmision
            ' Rural closing differs from the urban handler only in the shared value.
            tipoPredialDeterminacion = "Rural"
            frmCierreEmision.WindowState = FormWindowState.Normal
            frmCierreEmision.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_paramGeneral_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_paramGeneral.Click
        Try
            ' Opens the general determination parameters as a non-modal child.
            Dim frmParam As New CatDet_Parametros
            frmParam.MdiParent = Me
            frmParam.Show()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_ConsultaVal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_ConsultaVal.Click
        Try
            Dim frmExenciones As New CatDet_Exenciones
            frmExenciones.MdiParent = Me
            ' WindowState is set before Show here, so the child appears maximized from the start
            ' instead of resizing after it opens.
            frmExenciones.WindowState = FormWindowState.Maximized
            frmExenciones.Show()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_UrbMarginal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_UrbMarginal.Click
        Try
            ' Opens the marginal-urban window as a child, maximized before it is first shown.
            Dim frmMarginal As New CatDet_UrbanoMarginal
            frmMarginal.MdiParent = Me
            frmMarginal.WindowState = FormWindowState.Maximized
            frmMarginal.Show()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_valoresadicionales_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_valoresadicionales.Click
        Try
            ' Opens the additional-values window as a non-modal child at its designed size.
            Dim frmValores As New CatDet_ValoresAdicionales
            frmValores.MdiParent = Me
            frmValores.Show()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_VisualizacionTitulo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_VisualizacionTitulo.Click
        Try
            Dim frmResult As New CatRep_Consulta
            frmResult.MdiParent = Me
            ' The report mode "TITU" and area code "I" are set on the instance before Show, so
            ' they are in place when the report form loads.
            frmResult.tipoReporte = "TITU"
            frmResult.PredioUR = "I"
            frmResult.WindowState = FormWindowState.Maximized
            frmResult.Show()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_cuadroRes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_cuadroRes.Click
        ' This handler has no Try block, so an exception while creating or showing the summary
        ' form propagates out of the Click event.
        Dim frmResult As New CatRep_ResumenResultados
        frmResult.MdiParent = Me
        frmResult.WindowState = FormWindowState.Maximized
        frmResult.Show()
    End Sub
    Private Sub mnu_RegCatastral_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RegCatastral.Click
        Try
            ' The parish selector is modal and takes a job code and a window title. In this file
            ' the same class serves the codes GEN, RVAL, VAL, NOT, DIG, FICHA and EXEN.
            Dim frmSelecParroq As New Cat_SelecParroquia("GEN", "Registro Catastral General")
            frmSelecParroq.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_valoresRango_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_valoresRango.Click
        Try
            ' Range-valuation job: same selector with the code "RVAL".
            Dim frmSelecParroq As New Cat_SelecParroquia("RVAL", "Valores Prediales por Rango")
            frmSelecParroq.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_consultas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_consultas.Click
        Try
            ' Opens the report-query window as a non-modal child.
            Dim frmCons As New Cat_ConsultasReportes
            frmCons.MdiParent = Me
            frmCons.Show()
        Catch ex2 As Exception
            ' A failure here shows a critical-style message instead of the exclamation used by the
            ' other handlers.
            MsgBox("Error al iniciar la aplicación.   consulte con el administrador", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub mnu_RepValidacion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RepValidacion.Click
        Try
            ' Validation report: the selector receives "VAL" and its own title text.
            Dim frmSelecParroq As New Cat_SelecParroquia("VAL", "reporte de Validación")
            frmSelecParroq.ShowDialog()
        Catch ex2 As Exception

        End Try
    End Sub
    Private Sub mnu_RepNotificacion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RepNotificacion.Click
        Try
            ' Notification report: the selector receives "NOT".
            Dim frmSelecParroq As New Cat_SelecParroquia("NOT", "Notificaciones")
            frmSelecParroq.ShowDialog()
        Catch ex2 As Exception

        End Try
    End Sub
    Private Sub mnu_ReporteGeneral_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_ReporteGeneral.Click
        Try
            ' Passes an empty area code with mode "G", unlike the "U"/"R" with "M" used by the
            ' modification reports. It also leaves tipoPredial unchanged.
            Dim frmrep As New CatRep_General("", "G")
            frmrep.MdiParent = Me
            frmrep.Show()
        Catch ex As Exception
            MsgBox("No se ha podido mostrar el Reporte, consulte con su administrador")
        End Try
    End Sub
    Private Sub mnu_Digitacion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_Digitacion.Click
        ' Data-entry report: the selector receives "DIG". This handler has no Try block, so errors
        ' reach the caller.
        Dim frmparr As New Cat_SelecParroquia("DIG", "Reporte de Ingreso de Predios")
        frmparr.ShowDialog()
    End Sub
    Private Sub mnu_PruebaTarifas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_PruebaTarifas.Click
        Try
            ' Opens the rate-test report as a non-modal child.
            Dim frmrep As New CatRep_RepTarifas
            frmrep.MdiParent = Me
            frmrep.Show()
        Catch ex As Exception
            MsgBox("No se ha podido mostrar el Reporte, consulte con su administrador")
        End Try
    End Sub
    'Tesoreria
    Private Sub mnu_prediosIngresados_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_prediosIngresados.Click
        Try
            ' The date-range selector receives a job code (INGRESOS, EMITIDOS, NO_COBRADOS,
            ' COBRO_RANGO, BAJAS_RANGO or DESMARCADOS). Through FormaLlama it also gets a
            ' reference back to this main window, assigned before ShowDialog so it is available
            ' the whole time the dialog runs.
            Dim frmfechas As New CatTes_SeleccionFechas("INGRESOS")
            frmfechas.WindowState = FormWindowState.Normal
            frmfechas.FormaLlama = Me
            frmfechas.ControlBox = False
            frmfechas.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_prediosEmitidosFcha_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_prediosEmitidosFcha.Click
        Try
            ' Same modal date selector, configured for emitted titles.
            Dim frmfechas As New CatTes_SeleccionFechas("EMITIDOS")
            frmfechas.WindowState = FormWindowState.Normal
            frmfechas.FormaLlama = Me
            frmfechas.ControlBox = False
            frmfechas.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_ImpresionFichas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_ImpresionFichas.Click
        Try
            Dim frmSelecParroq As New Cat_SelecParroquia("FICHA", "Impresión de Fichas")
            frmSelecParroq.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_excenciones_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_excenciones.Click
        Try
            Dim frmSelecParroq As New Cat_SelecParroquia("EXEN", "Reporte de Exenciones, Afec. y Rec.")
            frmSelecParroq.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_TitulosNoCobrados_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_TitulosNoCobrados.Click
        Try
            ' Same modal date selector, configured for uncollected titles.
            Dim frmfechas As New CatTes_SeleccionFechas("NO_COBRADOS")
            frmfechas.WindowState = FormWindowState.Normal
            frmfechas.FormaLlama = Me
            frmfechas.ControlBox = False
            frmfechas.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_cobradosporFechas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_cobradosporFechas.Click
        Try
            ' Same modal date selector, configured for collections in a date range.
            Dim frmfechas As New CatTes_SeleccionFechas("COBRO_RANGO")
            frmfechas.WindowState = FormWindowState.Normal
            frmfechas.FormaLlama = Me
            frmfechas.ControlBox = False
            frmfechas.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_bajasporFechas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_bajasporFechas.Click
        Try
            ' Same modal date selector, configured for write-offs in a date range.
            Dim frmfechas As New CatTes_SeleccionFechas("BAJAS_RANGO")
            frmfechas.WindowState = FormWindowState.Normal
            frmfechas.FormaLlama = Me
            frmfechas.ControlBox = False
            frmfechas.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_titulosdesmarcados_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_titulosdesmarcados.Click
        Try
            ' Same modal date selector, configured for unmarked titles.
            Dim frmfechas As New CatTes_SeleccionFechas("DESMARCADOS")
            frmfechas.WindowState = FormWindowState.Normal
            frmfechas.FormaLlama = Me
            frmfechas.ControlBox = False
            frmfechas.ShowDialog()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_interesmora_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_interesmora.Click
        Try
            ' Opens the late-interest window modally, without a close button in its title bar.
            Dim frminteresesmora As New CatTes_IntMora
            frminteresesmora.ControlBox = False
            frminteresesmora.WindowState = FormWindowState.Normal
            frminteresesmora.ShowDialog()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_BajaTitulo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_BajaTitulo.Click
        Try
            Dim frmCr As New CatTes_ConsultaUnica
            frmCr.MdiParent = Me
            ' This inline setup sets tipoReporte "BAJA" but never assigns PredioUR.
            ' mnu_RBajaTitulo_Click, by contrast, passes "R" through AbrirConsultaTitulos.
            frmCr.tipoReporte = "BAJA"
            frmCr.WindowState = FormWindowState.Maximized
            frmCr.Show()
        Catch ex2 As Exception
        End Try
    End Sub
    Private Sub mnu_RBajaTitulo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RBajaTitulo.Click
        ' Rural write-off: the helper sets PredioUR to "R" along with the job code.
        AbrirConsultaTitulos(New CatTes_ConsultaUnica, "BAJA", "R")
    End Sub
    Private Sub mnu_RepTitulo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RepTitulo.Click
        ' The area code comes from the shared tipoPredialArchivo as it stands at the moment of the
        ' click; mnu_RTitulo_Click fixes it to "R".
        AbrirConsultaTitulos(New CatTes_Consulta, "TITU", tipoPredialArchivo)
    End Sub
    Private Sub mnu_RTitulo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RTitulo.Click
        AbrirConsultaTitulos(New CatTes_Consulta, "TITU", "R")
    End Sub
    Private Sub mnu_UDesmarcar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_UDesmarcar.Click
        ' Unmarking a title uses the single-title query with the code "DESMARCA" for urban
        ' properties; the next handler passes "R".
        AbrirConsultaTitulos(New CatTes_ConsultaUnica, "DESMARCA", "U")
    End Sub
    Private Sub mnu_RDesmarcar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RDesmarcar.Click
        AbrirConsultaTitulos(New CatTes_ConsultaUnica, "DESMARCA", "R")
    End Sub
    Private Sub mnu_CopiaBaja_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_CopiaBaja.Click
        ' An empty PredioUR is passed for jobs not split by urban or rural. NOMBRES below does the
        ' same.
        AbrirConsultaTitulos(New CatTes_ConsultaUnica, "COPIABAJA", "")
    End Sub
    Private Sub mnu_UImpresion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_UImpresion.Click
        ' Reprinting a title uses the code "COPIA" with "U"; mnu_RImpresion_Click passes "R".
        AbrirConsultaTitulos(New CatTes_ConsultaUnica, "COPIA", "U")
    End Sub
    Private Sub mnu_RImpresion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_RImpresion.Click
        AbrirConsultaTitulos(New CatTes_ConsultaUnica, "COPIA", "R")
    End Sub
    Private Sub mnu_NombresCartera_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_NombresCartera.Click
        AbrirConsultaTitulos(New CatTes_ConsultaUnica, "NOMBRES", "")
    End Sub
    ''' <summary>
    ''' Opens the treasury title query for one job, configured before Show as in mnu_BajaTitulo.
    ''' </summary>
    Private Sub AbrirConsultaTitulos(ByVal frmCr As CatTes_Consulta, ByVal tipoReporte As String, ByVal PredioUR As String)
        ' Callers pass both CatTes_Consulta and CatTes_ConsultaUnica instances through this
        ' parameter, each newly created, so every click opens its own window.
        Try
            ' Properties are assigned in the same order as in mnu_BajaTitulo_Click: parent, job
            ' code, area code, then maximized state, all before Show, so the form's Load sees
            ' them.
            frmCr.MdiParent = Me
            frmCr.tipoReporte = tipoReporte
            frmCr.PredioUR = PredioUR
            frmCr.WindowState = FormWindowState.Maximized
            frmCr.Show()
        Catch ex2 As Exception
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves the two menu items listed in Handles, so both menus open the same modal
    ''' title-status window.
    ''' </summary>
    Private Sub mnu_estadotitulos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_estadotitulos.Click, mnu_estadotitulosTeso.Click
        Try
            Dim frmEstado As New CatTes_EstadoTitulos
            frmEstado.ControlBox = False
            frmEstado.WindowState = FormWindowState.Normal
            frmEstado.ShowDialog()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    'Reportes contables diarios y cierre de caja: el perfil elige entre todas las cajas y la del usuario
    Private Sub mnu_ResumenContable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_ResumenContable.Click, mnu_CajaResumenCobro.Click
        Try
            ' The code "DIARIO_TDS_G" asks for the summary and "DIARIO_TDS_D" in the next handler
            ' for the detail. Each handler is also reached from the cash-desk menu through its
            ' second Handles entry.
            Dim frmRep As New CatTes_VerReportes("DIARIO_TDS_G")
            frmRep.MdiParent = Me
            frmRep.WindowState = FormWindowState.Maximized
            frmRep.Show()
        Catch ex As Exception
            MsgBox("No se ha podido mostrar el Reporte, consulte con su administrador")
        End Try
    End Sub
    Private Sub mnu_DetalleContable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_DetalleContable.Click, mnu_CajaDetalleCobro.Click
        Try
            ' The detail report is opened the same way as the summary: as a maximized non-modal
            ' child of this window.
            Dim frmRep As New CatTes_VerReportes("DIARIO_TDS_D")
            frmRep.MdiParent = Me
            frmRep.WindowState = FormWindowState.Maximized
            frmRep.Show()
        Catch ex As Exception
            MsgBox("No se ha podido mostrar el Reporte, consulte con su administrador")
        End Try
    End Sub
    Private Sub mnu_CierreContable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_CierreContable.Click
        Try
            ' The accounting close receives the value of tipoPredialArchivo at the time of the
            ' click through its constructor, then runs modally without a close button.
            Dim frmCierre As New CatTes_CierreContable(tipoPredialArchivo)
            frmCierre.ControlBox = False
            frmCierre.WindowState = FormWindowState.Normal
            frmCierre.ShowDialog()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    'Menú prueba
    Private Sub MenuItem2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem2.Click
        Try
            ' Opens the prototipo2 form as a non-modal child, with the usual error message on
            ' failure.
            Dim frmProto As New prototipo2
            frmProto.MdiParent = Me
            frmProto.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub MenuItem5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem5.Click
        Try
            ' Opens the prueba form the same way as the prototype entry above.
            Dim frmPrueba As New prueba
            frmPrueba.MdiParent = Me
            frmPrueba.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub


End Class
