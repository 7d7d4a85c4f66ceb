' Builds the print preview for an urban property title from the values shown on this form. A
' confirmation message is built first, and its wording depends on which radio option is checked. A
' Clas_Titulo report method matching that option then produces the report object. The report
' object, the message, a numeric type code and DT_OTROS all go to a new CatTes_Titulo preview, and
' this form is hidden. The print button stays disabled while the work runs.
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class CatTes_TituloUrbano
    Inherits System.Windows.Forms.Form

    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        ' P_Sello is never filled in, so the seal argument of both the individual and unified
        ' report calls is always an empty string.
        Dim P_Sello As String = ""

        Dim tipTit As Short
        Dim MsgP As String
        Dim variPrint As New PrinterSettings
        Dim clsTit As New Clas_Titulo
        Dim ReportOb As Object
        Dim frmT As CatTes_Titulo
        Try
            ' Disabling the button first stops a second click from building another report while
            ' this one is still being prepared.
            Me.btn_imprimir.Enabled = False
            If rbt_Individual.Checked = True Then
                ' The single-title message names only the claveCatastral field of this form.
                MsgP = "El título del predio: " & claveCatastral & " será enviado a la impresora" & vbNewLine & "¿Desea continuar?"
            ElseIf rbt_TitIndiv.Checked = True Then
                Dim k As Short
                ' Column 0 of each DT_OTROS row is listed on its own line, so three rows produce
                ' three property lines before the closing question.
                MsgP = "Los títulos de los predios:" & vbNewLine
                ' k is a Short, so more than 32767 rows overflows and lands in the Catch. DT_OTROS
                ' must be set for this option, or the Catch shows the error.
                For k = 0 To DT_OTROS.Rows.Count - 1
                    MsgP += DT_OTROS.Rows(k).Item(0) & vbNewLine
                Next
                MsgP += " será enviado a la impresora" & vbNewLine & "¿Desea continuar?"
            Else
                Dim k As Short
                ' This Else covers rbt_TitUnico and also the case where none of the first two
                ' options is checked, so its message is always the unified wording.
                MsgP = "El título unificado correspondiente a los títulos de los predios:" & vbNewLine
                For k = 0 To DT_OTROS.Rows.Count - 1
                    MsgP += DT_OTROS.Rows(k).Item(0) & vbNewLine
                Next
                MsgP += " será enviado a la impresora" & vbNewLine & "¿Desea continuar?"
            End If
            clsTit.tipoUR = "URBANO" 'esto es para diferenciar que tipo de titulo es y asi cambiar el texto del PAGO DE TASAS
            If rbt_Individual.Checked = True Then
                ' tipTit tells CatTes_Titulo which of the three report kinds it receives: 1
                ' individual, 2 several separate titles, 3 unified.
                tipTit = 1
                ReportOb = clsTit.EjecutaRepTitulo(Me.lbl_NumeroTitulo.Text, Me.lbl_ClaveCatastral.Text, Me.lbl_fechaEmision.Text, Me.lbl_FechaRecaudacion.Text, Me.lbl_Hora.Text, Me.lbl_Procontribuyente.Text, Me.lbl_Proruc_ci.Text, Me.lbl_ProDir.Text, Me.lbl_Presitio.Text, Me.lbl_Precalle_Nombre.Text, Me.lbl_preNumero.Text, Me.lbl_ValorTerreno.Text, Me.lbl_ValorConstrucción.Text, Me.lbl_ValorOInversiones.Text, Me.lbl_ValorPropiedad.Text, Me.lbl_BaseImponible.Text, Me.lbl_RebajaHip.Text, Me.lbl_IPU.Text, Me.lbl_ServAdministrativos.Text, Me.lbl_SNEdificado.Text, Me.lbl_Bomberos.Text, Me.lbl_ValorEmitido.Text, Me.lbl_descuentos.Text, Me.lbl_Recargos.Text, Me.lbl_Interes.Text, Me.lbl_TotalCobrado.Text, P_Sello, Me.lbl_ValConstObsoleta.Text, Me.lbl_ValRecargoSNE.Text, "", "", "")
            ElseIf rbt_TitIndiv.Checked = True Then
                tipTit = 2
                ' The multi-title report takes its property values from the DT_OTROS rows. Only
                ' the payment date and time and the owner and location labels come from this form.
                ReportOb = clsTit.EjecutaRepTituloVarios(Me.DT_OTROS, Me.lbl_FechaRecaudacion.Text, Me.lbl_Hora.Text, Me.lbl_Procontribuyente.Text, Me.lbl_Proruc_ci.Text, Me.lbl_ProDir.Text, Me.lbl_Presitio.Text, Me.lbl_Precalle_Nombre.Text, Me.lbl_preNumero.Text, "", "", "")
            ElseIf rbt_TitUnico.Checked = True Then
                tipTit = 3
                ' The unified call uses the same arguments as the individual one, except that
                ' DT_OTROS goes in the 31st position instead of an empty string.
                ReportOb = clsTit.EjecutaRepTituloUnificado(Me.lbl_NumeroTitulo.Text, Me.lbl_ClaveCatastral.Text, Me.lbl_fechaEmision.Text, Me.lbl_FechaRecaudacion.Text, Me.lbl_Hora.Text, Me.lbl_Procontribuyente.Text, Me.lbl_Proruc_ci.Text, Me.lbl_ProDir.Text, Me.lbl_Presitio.Text, Me.lbl_Precalle_Nombre.Text, Me.lbl_preNumero.Text, Me.lbl_ValorTerreno.Text, Me.lbl_ValorConstrucción.Text, Me.lbl_ValorOInversiones.Text, Me.lbl_ValorPropiedad.Text, Me.lbl_BaseImponible.Text, Me.lbl_RebajaHip.Text, Me.lbl_IPU.Text, Me.lbl_ServAdministrativos.Text, Me.lbl_SNEdificado.Text, Me.lbl_Bomberos.Text, Me.lbl_ValorEmitido.Text, Me.lbl_descuentos.Text, Me.lbl_Recargos.Text, Me.lbl_Interes.Text, Me.lbl_TotalCobrado.Text, P_Sello, Me.lbl_ValConstObsoleta.Text, Me.lbl_ValRecargoSNE.Text, "", Me.DT_OTROS, "")
            End If

            ' If none of the three options is checked, ReportOb is Nothing and tipTit is 0 when
            ' the preview is built. Me is passed so the preview keeps a reference to this hidden
            ' form.
            frmT = New CatTes_Titulo(Me, Nothing, "URBANO", tipTit, ReportOb, Me.EstadoTitulo, Me.DT_OTROS, MsgP, 0)
            frmT.Crv_Titulo.ReportSource = ReportOb
            frmT.MdiParent = Me.MdiParent
            frmT.Show()
            ' Hiding instead of closing keeps this form and its labels alive for the preview,
            ' which holds a reference to it.
            Me.Hide()
            Me.Refresh()
            ' Reached only when the preview opened; after an exception the Catch re-enables the button.
            Me.btn_imprimir.Enabled = True
        Catch ex As Exception
            ' Re-enabling the button lets the user retry after the error message.
            Me.btn_imprimir.Enabled = True
            MsgBox("Error al visualizar el titulo" & vbNewLine & ex.Message)
        End Try
    End Sub

End Class
