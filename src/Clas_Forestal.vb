Imports ManipulaDatos

''' <summary>
''' Maneja la lista de especies forestales y la matriz de valores por rango de edad de
''' Cat_ParamForestal, y la graba en FORESTALES.
''' </summary>
Public Class Clas_Forestal

    ''' <summary>
    ''' Rangos de edad de la matriz (mayor que desde y hasta hasta, en años), en el orden de las
    ''' columnas 2 a 6 de la grilla.
    ''' </summary>
    Public Shared ReadOnly EdadDesde() As Integer = {0, 2, 6, 15, 20}
    Public Shared ReadOnly EdadHasta() As Integer = {2, 6, 15, 20, 100}

    ''' <summary>
    ''' Matriz que graba Guardar_forestal: código, descripción y un valor por rango de edad.
    ''' </summary>
    Public DTForestalIng As DataTable

    Private Function NuevoAdo() As ado
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Return con
    End Function

    ''' <summary>
    ''' Llena la lista con las especies forestales y devuelve su tabla (código, descripción) en el
    ''' mismo orden que los elementos de la lista.
    ''' </summary>
    Public Overridable Function llenarlistas(ByVal lista As CheckedListBox) As DataTable
        Return Listar(lista, New Bdd_Parametros().sp_listas_plantacion(True))
    End Function

    Friend Function Listar(ByVal lista As CheckedListBox, ByVal sentencia As String) As DataTable
        Dim dt As DataTable = NuevoAdo().EjecutaDataTable(sentencia)
        For Each fila As DataRow In dt.Rows
            lista.Items.Add(fila(1))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Marca en la lista las especies que ya están en la matriz (por su descripción, columna 1).
    ''' </summary>
    Public Sub CheckedList(ByVal lista As CheckedListBox, ByVal matriz As DataTable)
        For i As Integer = 0 To lista.Items.Count - 1
            For Each fila As DataRow In matriz.Rows
                If CStr(fila(1)) = CStr(lista.Items(i)) Then lista.SetItemChecked(i, True)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fila nueva de la matriz para la especie seleccionada en la lista, con sus valores en cero.
    ''' </summary>
    Public Function llenarDTForestal(ByVal lista As CheckedListBox, ByVal especies As DataTable, ByVal matriz As DataTable) As DataRow
        Dim fila As DataRow = matriz.NewRow
        fila(0) = especies.Rows(lista.SelectedIndex)(0)
        fila(1) = especies.Rows(lista.SelectedIndex)(1)
        For j As Integer = 2 To matriz.Columns.Count - 1
            fila(j) = 0
        Next
        Return fila
    End Function

    ''' <summary>
    ''' Quita de la matriz la especie seleccionada en la lista.
    ''' </summary>
    Public Function BorrarDTForestal(ByVal lista As CheckedListBox, ByVal matriz As DataTable) As DataTable
        For i As Integer = matriz.Rows.Count - 1 To 0 Step -1
            If CStr(matriz.Rows(i)(1)) = CStr(lista.SelectedItem) Then matriz.Rows.RemoveAt(i)
        Next
        Return matriz
    End Function

    ''' <summary>
    ''' Reescribe en FORESTALES los valores de las especies de la lista con la matriz DTForestalIng,
    ''' en una transacción: una fila por especie y rango de edad.
    ''' </summary>
    Public Sub Guardar_forestal()
        Dim bdd As New Bdd_Parametros
        Dim lote As New ArrayList
        lote.Add(New Object() {bdd.sp_borrar_valoresplantacion(True)})
        For Each fila As DataRow In DTForestalIng.Rows
            For j As Integer = 0 To EdadDesde.Length - 1
                lote.Add(New Object() {bdd.sp_grabar_forestal, fila(0), EdadDesde(j), EdadHasta(j), CDbl(DatoACero(fila(j + 2)))})
            Next
        Next
        Call New Clas_ParamGenerales().EjecutarTransaccion(lote)
    End Sub

End Class
