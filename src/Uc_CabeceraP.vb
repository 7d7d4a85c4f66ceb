''' <summary>
''' Barra de botones de las pantallas de parámetros: la de Uc_Cabecera. La pantalla que la
''' contiene busca los botones por su nombre y les asigna sus propios manejadores.
''' </summary>
Public Class Uc_CabeceraP
    Inherits Uc_Cabecera
End Class
