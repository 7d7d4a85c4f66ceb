''' <summary>
''' Barra de botones general. La pantalla que la contiene busca los botones por su nombre
''' (btn_nuevo, btn_buscar, btn_eliminar, btn_grabar, btn_salir) y les asigna sus propios
''' manejadores.
''' </summary>
Public Class Uc_Cabecera

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private mForma As Form

    ''' <summary>
    ''' Pantalla a la que sirve la barra; Salir la cierra.
    ''' </summary>
    Public Property Forma() As Form
        Get
            Return mForma
        End Get
        Set(ByVal value As Form)
            mForma = value
        End Set
    End Property

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        If Not mForma Is Nothing Then mForma.Close()
    End Sub

End Class
