''' <summary>
''' Form that, once the caller has filled lista, tells the user which properties must be printed
''' individually, both when it loads and on each later button click.
''' </summary>
Public Class CatRep_FichaCatastral
    ''' <summary>
    ''' Must be set before the form loads; Nothing counts as empty in the comparisons, so no message
    ''' appears.
    ''' </summary>
    Public lista As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btn_Boton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Boton.Click
        If lista <> "" Then
            MessageBox.Show("Los siguientes predios deben ser impresos individualmente: " + vbCrLf + vbCrLf + lista, "Impresión de fichas", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Private Sub CatRep_FichaCatastral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If lista <> "" Then
            ' Shown only when there is a list, letting the user recall the same message later.
            Me.btn_Boton.Visible = True
            MessageBox.Show("Los siguientes predios deben ser impresos individualmente: " + vbCrLf + vbCrLf + lista, "Impresión de fichas", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub
End Class
