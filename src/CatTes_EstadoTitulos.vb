''' <summary>
''' Muestra el estado de un título de crédito por su número (Bdd_Tesoreria.sp_ConsultaEstado).
''' </summary>
Public Class CatTes_EstadoTitulos

    Private Sub btn_consultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_consultar.Click
        Dim dt As DataTable
        Try
            dt = New Clas_RepTesoreria().ConsultaReporte(New Bdd_Tesoreria().sp_ConsultaEstado, "Estado", txt_NumTitulo.Text.Trim)
            If dt.Rows.Count = 0 Then
                lbl_estado.Text = "No existe el título " & txt_NumTitulo.Text.Trim
            Else
                ' E y N (emisión nueva) pasan a C y Q al cobrarse, y a B y J al darse de baja.
                Select Case DatoNulo(dt.Rows(0)(0))
                    Case "E", "N" : lbl_estado.Text = "EMITIDO, POR COBRAR"
                    Case "C", "Q" : lbl_estado.Text = "COBRADO"
                    Case "B", "J" : lbl_estado.Text = "DADO DE BAJA"
                    Case Else : lbl_estado.Text = "Estado: " & DatoNulo(dt.Rows(0)(0))
                End Select
            End If
        Catch ex As Exception
            MsgBox("No se pudo consultar el título, consulte con su administrador")
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
