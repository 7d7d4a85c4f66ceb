' Sustituto de DirectX 7 para Visual Basic (DxVBLib): una versión sencilla escrita a partir de
' quien la llama. Cambiar el modo de pantalla no hace nada aquí.
Namespace DxVBLib

    Public Enum CONST_DDSDMFLAGS
        DDSDM_DEFAULT = 0
    End Enum

    Public Interface DirectDraw7
        Sub SetDisplayMode(ByVal w As Integer, ByVal h As Integer, ByVal bpp As Integer, ByVal ref As Integer, ByVal mode As CONST_DDSDMFLAGS)
    End Interface

    Public Interface DirectX7
        Function DirectDrawCreate(ByVal guid As String) As DirectDraw7
    End Interface

    Public Class DirectX7Class
        Implements DirectX7

        Public Function DirectDrawCreate(ByVal guid As String) As DirectDraw7 Implements DirectX7.DirectDrawCreate
            Return New DirectDraw7Class
        End Function
    End Class

    Friend Class DirectDraw7Class
        Implements DirectDraw7

        Public Sub SetDisplayMode(ByVal w As Integer, ByVal h As Integer, ByVal bpp As Integer, ByVal ref As Integer, ByVal mode As CONST_DDSDMFLAGS) Implements DirectDraw7.SetDisplayMode
            ' El modo de pantalla se deja como está.
        End Sub
    End Class

End Namespace
