''' <summary>
''' Closes the emission for the year chosen in cmb_anioEmsion, over either the whole canton or one
''' parish. On load, the form offers the working year and the year after it, and it locks the
''' province and canton selectors. The emit button builds a scope code and a place and passes them,
''' with the status control and the progress bar, to Clas_Determinacion.CierreEmision. Only if that
''' call returns True and Modulo.IntegradoArchivo is "B" does the form read the emission data
''' through Clas_CierreContable and save it. Any exception is shown in a critical message box.
''' </summary>
Public Class CatDet_CierreEmision

   Private Sub CatDet_CierreEmision_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      lbl_TipoPredio.Text = Modulo.tipoPredialDeterminacion
      Uc_DivPo.txt_canton.Enabled = False
      Uc_DivPo.txt_prov.Enabled = False
      Uc_DivPo.cmb_canton.Enabled = False
      Uc_DivPo.cmb_prov.Enabled = False
      cmb_anioEmsion.Items.Add(Modulo.AñoTrabajo)
      ' The next year is added as a Double, so a working year of 2 gives the item 3.
      cmb_anioEmsion.Items.Add(CDbl(Modulo.AñoTrabajo) + 1.0)
      cmb_anioEmsion.Text = Modulo.AñoTrabajo
      lbl_anio.Text = cmb_anioEmsion.Text
   End Sub

   Private Sub btn_emitir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_emitir.Click
      Dim Parroquia_Canton As String
      Dim rbtTexto As String 'G,P
      Dim Ds As DataTable
      Dim i As Int16
      Dim oCierreC As Clas_CierreContable

      pgb_Valorando.Value = 0

      If rbt_Todas.Checked = True Then
         rbtTexto = "G"
         Parroquia_Canton = Uc_DivPo.txt_canton.Text
      Else
         rbtTexto = "P"
         Parroquia_Canton = Uc_DivPo.txt_parrq.Text
      End If

      Try
         Dim oClPredio As New Clas_Determinacion
         oCierreC = New Clas_CierreContable
         'asignacion de valores
         oClPredio.TipoPredio_ProcesoLiq = lbl_TipoPredio.Text

         ' The status control and the progress bar are passed in so that the call can update them
         ' while it runs; a False result skips every later step.
         If oClPredio.CierreEmision(stb_Cantidad, pgb_Valorando, rbtTexto, Parroquia_Canton, cmb_anioEmsion.Text) Then
            Refresh()
            ' The query is filtered by the first character of the type label only.
            If Modulo.IntegradoArchivo = "B" Then
               'SELECCIONAMOS SOLO LOS DATOS PARA EMITIR
               Ds = oCierreC.ConsultarEmision(lbl_TipoPredio.Text.Substring(0, 1))

               If Not Ds Is Nothing Then
                  'PARA SIMULAR EL PROGRESOBAR
                  pgb_Valorando.Maximum = 1205
                  pgb_Valorando.Value = 1000
                  For i = 1000 To 1203
                     pgb_Valorando.Value += 1
                  Next
                  oCierreC.GrabarEmision(Ds)
               End If

            End If
            ' This runs whenever CierreEmision succeeded, even when the "B" branch was skipped or
            ' returned Nothing.
            pgb_Valorando.Value = pgb_Valorando.Maximum

         End If
      Catch ex As Exception
         MsgBox("Error al cerrar la emisión  -  " & ex.Message, MsgBoxStyle.Critical, "consulte con su Adminsitrador")
      End Try
   End Sub

   Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
      Me.Close()
   End Sub

   Private Sub rbt_Todas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Todas.CheckedChanged
      With Uc_DivPo
         ' The parish controls are shown only in the "P" scope, where txt_parrq supplies the
         ' place.
         If rbt_Todas.Checked = True Then
            .txt_parrq.Visible = False
            .cmb_parroquia.Visible = False
            .lbl_Parroquia.Visible = False
         Else
            .txt_parrq.Visible = True
            .cmb_parroquia.Visible = True
            .lbl_Parroquia.Visible = True
         End If
      End With
   End Sub

   Private Sub cmb_anioEmsion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_anioEmsion.SelectedIndexChanged
      lbl_anio.Text = cmb_anioEmsion.Text
   End Sub
End Class
