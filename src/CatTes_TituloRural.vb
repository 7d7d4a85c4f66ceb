Partial Public Class CatTes_TituloRural
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the other controls this button is Public, so code outside the assembly can reach it;
    ''' making it Friend would break any such caller.
    ''' </summary>
    Public WithEvents btn_salir As System.Windows.Forms.Button
End Class
