''' <summary>
''' Tasas mensuales de interés en porcentaje: la de mora, una por año (mes "00"), que usa el cobro
''' de los títulos vencidos, y la de financiamiento, una por año y mes.
''' </summary>
Public Class CatTes_IntMora
    Private ObjInteres As New Clas_IntMensual
    ''' <summary>
    ''' Stays Nothing until the first Cargar, so the radio-button handler can tell whether the form
    ''' has finished loading.
    ''' </summary>
    Private dtIntereses As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub CatTes_IntMora_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cargar()
        Catch ex As Exception
            MsgBox("Error al cargar la pantalla")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the late-payment or the financing table according to the radio button and binds it to
    ''' the grid. The late-payment rate is one per year, so its month is locked to "00"; the
    ''' financing month is cleared and left editable.
    ''' </summary>
    Private Sub Cargar()
        dtIntereses = If(rbt_Mora.Checked, ObjInteres.cargar_tabla_mora(), ObjInteres.cargar_tabla_finan())
        dtg_Intereses.DataSource = dtIntereses
        txt_Mes.Enabled = rbt_Financiamiento.Checked
        txt_Mes.Text = If(rbt_Mora.Checked, "00", "")
    End Sub

    Private Sub rbt_Mora_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Mora.CheckedChanged
        ' CheckedChanged can fire before Load, while dtIntereses is still Nothing, and then
        ' nothing is loaded.
        If dtIntereses IsNot Nothing Then Cargar()
    End Sub

    ''' <summary>
    ''' La fila elegida pasa a las cajas para cambiarla o eliminarla.
    ''' </summary>
    Private Sub dtg_Intereses_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_Intereses.CurrentCellChanged
        Dim i As Integer = dtg_Intereses.CurrentRowIndex
        ' Skips index -1 (no current row) and any index past the end of the table. Columns 0, 1
        ' and 2 hold the year, month and rate.
        If i < 0 Or i >= dtIntereses.Rows.Count Then Exit Sub
        txt_Año.Text = DatoNulo(dtIntereses.Rows(i).Item(0))
        txt_Mes.Text = DatoNulo(dtIntereses.Rows(i).Item(1))
        txt_Valor.Text = DatoNulo(dtIntereses.Rows(i).Item(2))
    End Sub

    Private Sub txt_Valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Valor.KeyPress
        ValidarDecimales(e, txt_Valor.Text)
    End Sub

    Private Sub txt_Año_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Año.KeyPress, txt_Mes.KeyPress
        Validarnumeros(e)
    End Sub

    ''' <summary>
    ''' Graba la tasa del año y mes: la cambia si ya existe, si no la agrega.
    ''' </summary>
    Private Sub btn_grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        ' Pads single-digit months, so "3" becomes "03" and an empty box becomes "00".
        Dim mes As String = txt_Mes.Text.PadLeft(2, "0"c)
        ' The year must be exactly four characters. Only the financing month is range-checked, so
        ' "13" or "00" is rejected there, while the late-payment "00" passes.
        If txt_Año.Text.Length <> 4 Or Not IsNumeric(txt_Valor.Text) Or (rbt_Financiamiento.Checked And (Val(mes) < 1 Or Val(mes) > 12)) Then
            MsgBox("Ingrese el año (cuatro dígitos), el mes y el porcentaje", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ' Late-payment rates are checked for existence first, then updated or inserted.
            ' Financing rates are inserted first, and when that returns False the existing rate is
            ' updated.
            If rbt_Mora.Checked Then
                If ObjInteres.comprobar_interes_mora(txt_Año.Text, mes) Then
                    ObjInteres.act_interes_mora(txt_Año.Text, mes, txt_Valor.Text)
                Else
                    ObjInteres.nuevo_interes_mora(txt_Año.Text, mes, txt_Valor.Text)
                End If
            ElseIf Not ObjInteres.nuevo_interes_finan(txt_Año.Text, mes, txt_Valor.Text) Then
                ObjInteres.act_interes_finan(txt_Año.Text, mes, txt_Valor.Text)
            End If
            ' Reloads so the grid shows the saved rate.
            Cargar()
            MsgBox("La tasa de interés ha sido guardada", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Error al guardar la tasa de interés, revise los valores ingresados")
        End Try
    End Sub

    Private Sub btn_eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_eliminar.Click
        Dim mes As String = txt_Mes.Text.PadLeft(2, "0"c)
        Dim eliminado As Boolean
        If rbt_Mora.Checked Then
            eliminado = ObjInteres.eliminar_interes_mora(txt_Año.Text, mes)
        Else
            eliminado = ObjInteres.eliminar_interes_finan(txt_Año.Text, mes)
        End If
        If Not eliminado Then MsgBox("No existe una tasa de ese año y mes", MsgBoxStyle.Exclamation)
        ' Reloads whether or not a row was deleted.
        Cargar()
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
