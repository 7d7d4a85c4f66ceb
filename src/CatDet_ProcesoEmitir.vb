''' <summary>
''' Emisión de los títulos del impuesto predial del tipo de predio de tipoPredialDeterminacion,
''' para el año de trabajo o el siguiente: un título por predio (Clas_Determinacion).
''' </summary>
Public Class CatDet_ProcesoEmitir

    Private Sub CatDet_ProcesoEmitir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_TipoPredio.Text = Modulo.tipoPredialDeterminacion
        cmb_anio.Items.Add(Modulo.AñoTrabajo)
        cmb_anio.Items.Add(CDbl(Modulo.AñoTrabajo) + 1.0)
        cmb_anio.Text = Modulo.AñoTrabajo
    End Sub

    Private Sub btn_emitir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_emitir.Click
        Try
            Dim oDeterminacion As New Clas_Determinacion
            oDeterminacion.TipoPredio_ProcesoLiq = lbl_TipoPredio.Text
            If oDeterminacion.EmitirTitulos(stb_Cantidad, pgb_Valorando, cmb_anio.Text) Then
                Dim Auditoria As New Clas_Auditoria
                Auditoria.PistaAuditoria("Proceso Emisión " & lbl_TipoPredio.Text, "Emisión de títulos del año " & cmb_anio.Text, "")
            End If
        Catch ex As Exception
            MsgBox("Error al emitir  -  " & ex.Message, MsgBoxStyle.Critical, "consulte con su Adminsitrador")
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub
End Class
