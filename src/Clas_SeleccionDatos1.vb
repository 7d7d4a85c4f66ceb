Imports ManipulaDatos

''' <summary>
''' Consultas de la ficha urbana: si una clave catastral ya existe y la búsqueda de ciudadanos
''' por apellido que llena la lista de sugerencias.
''' </summary>
Public Class Clas_SeleccionDatos1

    ''' <summary>
    ''' True si la clave pertenece a un predio activo.
    ''' </summary>
    Public Function confirmar_codigo(ByVal codigo As String) As Boolean
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, codigo)
        Return con.EjecutaDataTable(New bdd_SeleccionDatos1U().sp_confirmar_codigo()).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Ciudadanos cuyo apellido empieza por texto: la lista muestra "apellidos - nombres" y se ve
    ''' mientras la caja tenga texto y haya coincidencias. Devuelve las filas (cédula, apellidos,
    ''' nombres, ciudad, dirección, teléfono, correo).
    ''' </summary>
    Public Function llenarlistaProCiudadano(ByVal texto As String, ByVal lst As ListBox, ByVal txt As TextBox) As DataView
        Dim con As New ado
        Dim dv As DataView
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        dv = con.EjecutaDataViewR(New Bdd_DatosPrincipalesI().sp_BuscaCiudadano(texto))
        lst.Items.Clear()
        For Each fila As DataRowView In dv
            lst.Items.Add(fila(1) & " - " & fila(2))
        Next
        lst.Visible = txt.Text <> "" And dv.Count > 0
        Return dv
    End Function
End Class
