''' <summary>
''' Emisión de los títulos del impuesto predial del tipo de predio de tipoPredialDeterminacion,
''' de todo el cantón o de una parroquia, para el año de trabajo o el siguiente: un título por
''' predio (Clas_Determinacion).
''' </summary>
Public Class CatDet_ProcesoEmitir

    Private Sub CatDet_ProcesoEmitir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_TipoPredio.Text = Modulo.tipoPredialDeterminacion
        cmb_anio.Items.Add(Modulo.AñoTrabajo)
        cmb_anio.Items.Add(CDbl(Modulo.AñoTrabajo) + 1.0)
        cmb_anio.Text = Modulo.AñoTrabajo
        ' Provincia y cantón fijos: solo se elige la parroquia.
        Uc_DivPo.txt_canton.Enabled = False
        Uc_DivPo.txt_prov.Enabled = False
        Uc_DivPo.cmb_canton.Enabled = False
        Uc_DivPo.cmb_prov.Enabled = False
        rbt_Todas_CheckedChanged(sender, e)
    End Sub

    Private Sub btn_emitir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_emitir.Click
        Dim codigo As String = ""
        If rbt_Parroq.Checked Then codigo = Uc_DivPo.txt_parrq.Text
        Try
            Dim oDeterminacion As New Clas_Determinacion
            oDeterminacion.TipoPredio_ProcesoLiq = lbl_TipoPredio.Text
            If oDeterminacion.EmitirTitulos(stb_Cantidad, pgb_Valorando, codigo, cmb_anio.Text) Then
                Dim Auditoria As New Clas_Auditoria
                Auditoria.PistaAuditoria("Proceso Emisión " & lbl_TipoPredio.Text, "Emisión de títulos del año " & cmb_anio.Text, codigo)
            End If
        Catch ex As Exception
            MsgBox("Error al emitir  -  " & ex.Message, MsgBoxStyle.Critical, "consulte con su Adminsitrador")
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    Private Sub rbt_Todas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Todas.CheckedChanged
        With Uc_DivPo
            .txt_parrq.Visible = Not rbt_Todas.Checked
            .cmb_parroquia.Visible = Not rbt_Todas.Checked
            .lbl_Parroquia.Visible = Not rbt_Todas.Checked
        End With
    End Sub
End Class
