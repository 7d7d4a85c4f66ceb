' Recomputes this form's payment labels when the first-installment box is toggled. When checked,
' it shows half of each stored amount from the first row of dtTemp; when unchecked, it restores
' the full amounts. Discount and surcharge amounts come from ObjTitulo.CalcularDescRec, whose
' result rows pair an amount with a "D" or "R" flag, while interest and surcharge may also be read
' from ObjTitulo fields. Every label ends as "n2" text that later steps parse back with CDbl, so
' the labels must hold numeric text.
Partial Public Class CatTes_SeleccionTitulo
    Inherits System.Windows.Forms.Form

    Private dtTemp As DataTable
    Private ObjTitulo As Clas_Titulo

    Private Sub chk_Dividendo1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Dividendo1.CheckedChanged
        Dim a(2, 2) As Object
        ' This uses the IPU and issued-value labels as they stand before this handler rewrites
        ' them, so the checked branch applies a result based on the previous amounts.
        a = ObjTitulo.CalcularDescRec(CDbl(lbl_IPU.Text), CDbl(lbl_ValorEmitido.Text), tipoUR, CDate(lbl_FechaRecaudacion.Text), "")
        If chk_Dividendo1.Checked = True Then
            ' Halves columns 12, 10, 13 and 14 of the first row; for example, a stored 100 in
            ' column 14 shows as 50.00.
            lbl_ServAdministrativos.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(12))) / 2, "n2")
            lbl_IPU.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(10))) / 2, "n2")
            lbl_Bomberos.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(13))) / 2, "n2")
            lbl_ValorEmitido.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(14))) / 2, "n2")
            lbl_descuentos.Text = 0
            lbl_Recargos.Text = 0
            lbl_Interes.Text = 0

            ' Only the first result row is applied here. "D" adds to discounts, "R" adds to
            ' surcharges, and any other flag adds nothing.
            If a(0, 1) = "D" Then
                lbl_descuentos.Text = CDbl(lbl_descuentos.Text) + CDbl(a(0, 0))
            ElseIf a(0, 1) = "R" Then
                lbl_Recargos.Text = CDbl(lbl_Recargos.Text) + CDbl(a(0, 0))
            End If

            lbl_descuentos.Text = Format(CDbl(lbl_descuentos.Text), "n2")
            lbl_Recargos.Text = Format(CDbl(lbl_Recargos.Text), "n2")
            lbl_Interes.Text = Format(CDbl(lbl_Interes.Text), "n2")
            ' Interest is zero in this branch, so an issued value of 50.00 with a discount of 2.00
            ' and no surcharge gives a total of 48.00.
            lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text) + CDbl(lbl_Interes.Text), "n2")
            lbl_TotalPagar.Text = lbl_TotalCobrado.Text
        Else
            lbl_ServAdministrativos.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(12))), "n2")
            lbl_IPU.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(10))), "n2")
            lbl_Bomberos.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(13))), "n2")
            lbl_ValorEmitido.Text = Format(CDbl(DatoACero(dtTemp.Rows(0).Item(14))), "n2")

            lbl_descuentos.Text = 0
            lbl_Recargos.Text = 0
            If rbt_Dividendos.Checked = True Then
                'CALCULAR LOS DESCUENTOS AQUI 
                a = ObjTitulo.CalcularDescRec(CDbl(lbl_IPU.Text), CDbl(lbl_ValorEmitido.Text), tipoUR, CDate(lbl_FechaRecaudacion.Text), "")
                If a(0, 1) = "D" Then
                    lbl_descuentos.Text = CDbl(lbl_descuentos.Text) + CDbl(a(0, 0))
                ElseIf a(0, 1) = "R" Then
                    lbl_Recargos.Text = CDbl(lbl_Recargos.Text) + CDbl(a(0, 0))
                End If
                ' Both result rows are applied in this branch.
                If a(1, 1) = "D" Then
                    lbl_descuentos.Text = CDbl(lbl_descuentos.Text) + CDbl(a(1, 0))
                ElseIf a(1, 1) = "R" Then
                    lbl_Recargos.Text = CDbl(lbl_Recargos.Text) + CDbl(a(1, 0))
                End If
                lbl_descuentos.Text = Format(CDbl(lbl_descuentos.Text), "n2")
                lbl_Recargos.Text = Format(CDbl(lbl_Recargos.Text), "n2")
                lbl_Interes.Text = Format(ObjTitulo._interes, "n2")

                lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text) + ObjTitulo._interes, "n2")
                lbl_TotalPagar.Text = lbl_TotalCobrado.Text
            Else
                ' When rbt_Dividendos is not checked, no discount is taken, and the surcharge and
                ' interest come straight from ObjTitulo fields.
                lbl_descuentos.Text = Format(CDbl(lbl_descuentos.Text), "n2")
                lbl_Recargos.Text = Format(ObjTitulo._recargo, "n2")
                lbl_Interes.Text = Format(ObjTitulo._interes, "n2")

                lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text) + ObjTitulo._interes, "n2")
                lbl_TotalPagar.Text = lbl_TotalCobrado.Text

            End If
        End If
    End Sub

End Class
