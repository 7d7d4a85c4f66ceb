Imports ManipulaDatos

''' <summary>
''' Ficha municipal (FICHA_MUNICIPAL): una sola fila con los datos y el logo del municipio.
''' </summary>
Public Class Clas_municipio

    ' La ficha por posición: 0 RUC, 2 a 6 nombre, dirección, teléfono, fax y correo, 7 logo.
    Public Function llenartxt_ruc() As DataTable
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Return con.EjecutaDataTable(New Bdd_Parametros().sp_consultar_municipio)
    End Function

End Class
