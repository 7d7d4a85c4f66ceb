''' <summary>
''' Barra de botones de las pantallas forestales y de plantaciones: la de Uc_Cabecera con
''' Deshacer en lugar de Buscar (btn_nuevo, btn_Deshacer, btn_eliminar, btn_grabar, btn_salir).
''' </summary>
Public Class Uc_CabeceraPl
    Inherits Uc_Cabecera

    Public Sub New()
        MyBase.New()
        btn_buscar.Name = "btn_Deshacer"
        btn_buscar.Text = "Deshacer"
    End Sub

End Class
