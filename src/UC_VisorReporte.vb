''' <summary>
''' User control whose copies text box gets a value of 1 whenever it loses focus while empty, and
''' whose every keystroke is passed to Validarnumeros before it reaches the box.
''' </summary>
Public Class UC_VisorReporte
    Inherits System.Windows.Forms.UserControl

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

#End Region

#Region "configurar numero de copias"
    Private Sub txt_Copias_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Copias.LostFocus
        If txt_Copias.Text = "" Then
            ' Only an exactly empty string is replaced; the Integer 1 is implicitly converted to
            ' the text "1", while whitespace-only text is kept.
            txt_Copias.Text = 1
        End If
    End Sub
    Private Sub txt_Copias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Copias.KeyPress
        Call Validarnumeros(e)
    End Sub
#End Region

End Class
