''' <summary>
''' Valoración general de los predios rurales (Cat_ValoracionBloque): cada predio con sus datos
''' grabados, por Clas_ValoracionBloque y Clas_ValoracionRural.
''' </summary>
Public Class Clas_ValRuralBloque
    Inherits Clas_ValoracionBloque

    ''' <summary>
    ''' Carga las tablas de valoración de las edificaciones rurales; False si no se pudo.
    ''' </summary>
    Public Function SubirInformación(ByVal codigo As String, ByVal stb As StatusBar, ByVal pgb As ProgressBar) As Boolean
        Try
            Mensaje(stb, "Preparando...")
            Preparar(codigo, "R")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Valora cada predio de dt (la clave en la primera columna).
    ''' </summary>
    Public Sub Valorar(ByVal dt As DataTable, ByVal stb As StatusBar, ByVal pgb As ProgressBar, ByVal frm As Form)
        pgb.Minimum = 0
        pgb.Maximum = dt.Rows.Count + 1
        pgb.Value = 0
        For Each fila As DataRow In dt.Rows
            frm.Refresh()
            ClaveCatastral = fila(0)
            ValorarRural()
            pgb.Value += 1
            Mensaje(stb, "Predio: " & ClaveCatastral & "            " & pgb.Value & " de " & dt.Rows.Count)
        Next
    End Sub

    ''' <summary>
    ''' Graba los valores de los predios valorados.
    ''' </summary>
    Public Sub InsertarValores(ByVal stb As StatusBar, ByVal pgb As ProgressBar, ByVal frm As Form)
        Grabar(pgb, stb)
        frm.Refresh()
    End Sub
End Class
