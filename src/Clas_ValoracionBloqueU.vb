''' <summary>
''' Valoración general de los predios urbanos (Cat_ValoracionBloque): cada predio con sus datos
''' grabados, por Clas_ValoracionBloque.
''' </summary>
Public Class Clas_ValoracionBloqueU
    Inherits Clas_ValoracionBloque

    ''' <summary>
    ''' Carga las tablas de valoración de la parroquia de codigo; tipo "U".
    ''' </summary>
    Public Sub fnc_ConsultaInicial(ByVal codigo As String, ByVal tipo As String, ByVal stb As StatusBar, ByVal pgb As ProgressBar)
        Mensaje(stb, "Preparando...")
        Preparar(codigo, tipo)
    End Sub

    ''' <summary>
    ''' Valora el predio ClaveCatastral.
    ''' </summary>
    Public Sub Valoracion()
        ValorarUrbano()
    End Sub

    ''' <summary>
    ''' Graba los valores de los predios valorados.
    ''' </summary>
    Public Sub GuardarValores(ByVal pgb As ProgressBar, ByVal stb As StatusBar, ByVal frm As Form)
        Grabar(pgb, stb)
        frm.Refresh()
    End Sub
End Class
