''' <summary>
''' Declares the class with an empty body, adding no members or behaviour in this declaration.
''' </summary>
Public Class CatRep_Notificacion

End Class
