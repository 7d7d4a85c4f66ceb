''' <summary>
''' Barra de botones de la pantalla de descripción de terreno: la de Uc_Cabecera. La pantalla
''' que la contiene busca los botones por su nombre y les asigna sus propios manejadores.
''' </summary>
Public Class Uc_CabeceraDT
    Inherits Uc_Cabecera
End Class
