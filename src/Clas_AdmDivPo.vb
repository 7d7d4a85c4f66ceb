Imports ManipulaDatos

''' <summary>
''' División política del municipio: el cantón de DP y sus parroquias (DIVISION_POLITICA).
''' </summary>
Public Class Clas_AdmDivPo
    Dim sp As New Bdd_Parametros

    Private Function Conexion() As ado
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Return con
    End Function

    ''' <summary>
    ''' Nombre del cantón DP (columna 0). Con llenar, deja el código y el nombre en las cajas.
    ''' </summary>
    Public Function llenarcanton(ByVal txtcod As TextBox, ByVal txtnom As TextBox, ByVal llenar As Boolean) As DataView
        Dim con As ado = Conexion()
        Dim dv As DataView
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, DP)
        dv = con.EjecutaDataViewR(sp.sp_consultar_canton)
        If llenar And dv.Count > 0 Then
            txtcod.Text = DP
            txtnom.Text = dv.Table.Rows(0).Item(0)
        End If
        Return dv
    End Function

    ' Parroquias del cantón DP en la grilla: columna 0 el código, 1 el nombre.
    Public Sub llenarparroquia(ByVal grilla As DataGrid)
        Dim con As ado = Conexion()
        con.agregaParametro("@dp", OleDb.OleDbType.VarChar, DP)
        con.agregaParametro("@tamaño", OleDb.OleDbType.Integer, 6)
        grilla.DataSource = con.EjecutaDataTable(sp.sp_cargarparroquia(DP, 6))
    End Sub

    Public Sub actcanton(ByVal codigo As String, ByVal nombre As String)
        Dim con As ado = Conexion()
        con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, nombre)
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, codigo)
        con.EjecutaNonQuery(sp.sp_actualizar_divpol)
    End Sub

    ' Parroquias del cantón DP con ese código o con ese nombre.
    Public Function buscarparroqcodnom(ByVal codigo As String, ByVal nombre As String) As DataView
        Dim con As ado = Conexion()
        con.agregaParametro("@canton", OleDb.OleDbType.VarChar, DP)
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, codigo)
        con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, nombre)
        Return con.EjecutaDataViewR(sp.sp_buscar_parroquia)
    End Function

    ' ubicacion: 'U' urbana, 'R' rural.
    Public Sub nuevaparro(ByVal codigo As String, ByVal canton As String, ByVal nombre As String, ByVal ubicacion As String)
        Dim con As ado = Conexion()
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, codigo)
        con.agregaParametro("@canton", OleDb.OleDbType.VarChar, canton)
        con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, nombre)
        con.agregaParametro("@ubicacion", OleDb.OleDbType.VarChar, ubicacion)
        con.EjecutaNonQuery(sp.sp_grabar_parroquia)
    End Sub

    ' Cambia solo el nombre: la parroquia conserva su código, su cantón y su ubicación.
    Public Sub actparro(ByVal codigo As String, ByVal canton As String, ByVal nombre As String, ByVal ubicacion As String)
        actcanton(codigo, nombre)
    End Sub

End Class
