Option Explicit On

Partial Public Class CatTes_TituloUrbano
    Inherits System.Windows.Forms.Form

End Class
