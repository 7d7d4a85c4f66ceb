''' <summary>
''' Barra de botones de las fichas urbana y rural: la de Uc_Cabecera con Imprimir en lugar de
''' Buscar. La ficha enlaza los botones por su nombre (btn_nuevo, btn_grabar, btn_eliminar,
''' btn_imprimir, btn_salir) con sus métodos nuevo, grabar, eliminar, imprimir y salir.
''' </summary>
Public Class Uc_botonesU_R
    Inherits Uc_Cabecera

    Public WithEvents btn_imprimir As System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        btn_buscar.Visible = False
        btn_imprimir = New System.Windows.Forms.Button
        btn_imprimir.Font = btn_buscar.Font
        btn_imprimir.ForeColor = btn_buscar.ForeColor
        btn_imprimir.Location = btn_buscar.Location
        btn_imprimir.Name = "btn_imprimir"
        btn_imprimir.Size = btn_buscar.Size
        btn_imprimir.TabIndex = btn_buscar.TabIndex
        btn_imprimir.Text = "Imprimir"
        Controls.Add(btn_imprimir)
    End Sub
End Class
