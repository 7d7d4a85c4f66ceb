Partial Public Class CatTes_CobroTitulos
    Inherits System.Windows.Forms.Form

End Class
