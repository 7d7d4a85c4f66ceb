Imports ManipulaDatos

''' <summary>
''' Graba la ficha del predio: los datos que la pantalla pone en los campos de Clas_IngresoUrbano
''' y las tablas de la ficha. Aquí también están las comprobaciones de la clave.
''' </summary>
Public Class Clas_IngresoU_R
    Inherits Clas_IngresoUrbano

    ''' <summary>
    ''' Código (TraDo_Codigo) del traslado de dominio elegido.
    ''' </summary>
    Public TrasDominio As String

    ''' <summary>
    ''' Los elementos marcados de la lista, separados por coma.
    ''' </summary>
    Public Function verSeleccionados(ByVal ckl As CheckedListBox) As String
        Dim marcados As New List(Of String)
        For Each elemento As Object In ckl.CheckedItems
            marcados.Add(CStr(elemento))
        Next
        Return String.Join(", ", marcados.ToArray)
    End Function

    ''' <summary>
    ''' Una clave de propiedad horizontal (unidad distinta de "000") vale si existe el predio
    ''' matriz: la misma clave terminada en "000".
    ''' </summary>
    Public Function codigo_propiedadH(ByVal codigo As String) As Boolean
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, Left(codigo, 15) & "000")
        Return con.EjecutaDataTable(New Bdd_IngresoUrbano().sp_confirmar_codigo()).Rows.Count > 0
    End Function
End Class
