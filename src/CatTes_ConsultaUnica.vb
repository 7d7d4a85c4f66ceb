''' <summary>
''' La consulta de títulos que abren la baja, la desmarca y las copias (tipoReporte "BAJA",
''' "DESMARCA", "COPIA" o "COPIABAJA"): la misma pantalla de CatTes_Consulta.
''' </summary>
Public Class CatTes_ConsultaUnica
    Inherits CatTes_Consulta
End Class
