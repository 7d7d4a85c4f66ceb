''' <summary>
''' Usos del suelo del predio urbano. DtSuelo lleva una fila por uso marcado: CodigoPadre, codigo,
''' nombre y coeficiente; las listas muestran "código  descripción".
''' </summary>
Public Class Clas_SueloU

    ''' <summary>
    ''' Marca en la lista los usos que ya están en DtSuelo.
    ''' </summary>
    Public Sub CheckedList(ByVal ckl As CheckedListBox, ByVal dtSuelo As DataTable)
        If Not dtSuelo.Columns.Contains("codigo") Then Exit Sub
        For i As Integer = 0 To ckl.Items.Count - 1
            If dtSuelo.Select("codigo = '" & Replace(Codigo(ckl.Items(i)), "'", "''") & "'").Length > 0 Then
                ckl.SetItemChecked(i, True)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fila nueva de DtSuelo con el uso elegido en la lista (dt son las filas de la lista:
    ''' código, descripción, coeficiente); padre es la categoría (1 producción, 2 consumo,
    ''' 3 intercambio, 4 gestión).
    ''' </summary>
    Public Function llenarDTSuelo(ByVal ckl As CheckedListBox, ByVal dt As DataTable, ByVal padre As String, ByVal dtSuelo As DataTable) As DataRow
        Dim uso As DataRow = dt.Rows(ckl.SelectedIndex)
        Dim fila As DataRow = dtSuelo.NewRow
        fila(0) = padre
        fila(1) = uso(0)
        fila(2) = uso(1)
        fila(3) = uso(2)
        Return fila
    End Function

    ''' <summary>
    ''' Quita de DtSuelo el uso elegido en la lista y la devuelve.
    ''' </summary>
    Public Function BorrarDT(ByVal ckl As CheckedListBox, ByVal dtSuelo As DataTable) As DataTable
        For Each fila As DataRow In dtSuelo.Select("codigo = '" & Replace(Codigo(ckl.SelectedItem), "'", "''") & "'")
            dtSuelo.Rows.Remove(fila)
        Next
        Return dtSuelo
    End Function

    ' Código del elemento de la lista: el texto antes del primer espacio.
    Private Function Codigo(ByVal elemento As Object) As String
        Dim texto As String = CStr(elemento)
        If InStr(texto, " ") = 0 Then Return texto
        Return Left(texto, InStr(texto, " ") - 1)
    End Function
End Class
