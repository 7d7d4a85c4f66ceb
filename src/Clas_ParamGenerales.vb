Imports ManipulaDatos

''' <summary>
''' Carga y graba las tablas de las pantallas de parámetros de valoración que se editan en
''' grilla: descripción del terreno e infraestructura, edificación, precio base, depreciación y
''' sectores homogéneos rurales.
''' </summary>
Public Class Clas_ParamGenerales

    ''' <summary>
    ''' Ejecuta la consulta con los valores como parámetros, en orden.
    ''' </summary>
    Public Function Consultar(ByVal sentencia As String, ByVal ParamArray valores() As Object) As DataTable
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        For Each valor As Object In valores
            Parametro(con, valor)
        Next
        Return con.EjecutaDataTable(sentencia)
    End Function

    ''' <summary>
    ''' Rubros activos de un grupo de descripción del terreno (código, ficha, descripción y
    ''' coeficiente) del tipo de predio dado, para la grilla.
    ''' </summary>
    Public Function llenargridterren(ByVal grilla As DataGrid, ByVal grupo As String, Optional ByVal tipoPredio As String = "R") As DataTable
        Return Consultar(New bdd_SeleccionDatos1U().sp_llenar_listas, tipoPredio, grupo)
    End Function

    ''' <summary>
    ''' Lo mismo para infraestructura y servicios.
    ''' </summary>
    Public Function llenargridinfra(ByVal grilla As DataGrid, ByVal grupo As String, Optional ByVal tipoPredio As String = "R") As DataTable
        Return Consultar(New bdd_SeleccionDatos1U().sp_llenar_listasinfraest, tipoPredio, grupo)
    End Function

    ''' <summary>
    ''' Pasa el código, la descripción y el coeficiente de cada fila de origen a destino (código,
    ''' descripción, valor) y devuelve destino sin cambios pendientes.
    ''' </summary>
    Public Function pasargrid(ByVal destino As DataTable, ByVal origen As DataTable) As DataTable
        For Each fila As DataRow In origen.Rows
            destino.Rows.Add(fila(0), fila(2), fila(3))
        Next
        destino.AcceptChanges()
        Return destino
    End Function

    ''' <summary>
    ''' True si algún predio usa el código (uso: consulta de Bdd_Parametros; cada ? es el código).
    ''' </summary>
    Public Function EnUso(ByVal uso As String, ByVal codigo As Object) As Boolean
        If uso = "" Then Return False
        Dim valores(UBound(Split(uso, "?")) - 1) As Object
        For i As Integer = 0 To valores.Length - 1
            valores(i) = codigo
        Next
        Return Consultar(uso, valores).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Agrega una fila a la tabla de la grilla y pone en ella el cursor; su código, si lo genera
    ''' GrabarCambios, se da al grabar.
    ''' </summary>
    Public Sub AgregarFila(ByVal grilla As DataGrid)
        Dim dt As DataTable = CType(grilla.DataSource, DataTable)
        dt.Rows.Add(dt.NewRow)
        grilla.CurrentCell = New DataGridCell(dt.DefaultView.Count - 1, 0)
        grilla.Focus()
    End Sub

    ''' <summary>
    ''' Quita la fila actual de la grilla si ningún predio usa su código (columna 0, consulta uso);
    ''' la baja se graba con GrabarCambios.
    ''' </summary>
    Public Sub QuitarFila(ByVal grilla As DataGrid, ByVal uso As String)
        Dim dt As DataTable = CType(grilla.DataSource, DataTable)
        If grilla.CurrentRowIndex < 0 Or grilla.CurrentRowIndex >= dt.DefaultView.Count Then Return
        Dim fila As DataRow = dt.DefaultView(grilla.CurrentRowIndex).Row
        If EnUso(uso, fila(0)) Then
            MsgBox("Este valor no puede ser borrado, lo tienen los predios", MsgBoxStyle.Information)
        Else
            fila.Delete()
        End If
    End Sub

    ''' <summary>
    ''' Enlaza la lista con la tabla: muestra la columna 1 y da como valor la 0.
    ''' </summary>
    Public Sub LlenarLista(ByVal lista As ListControl, ByVal dt As DataTable)
        lista.DisplayMember = dt.Columns(1).ColumnName
        lista.ValueMember = dt.Columns(0).ColumnName
        lista.DataSource = dt
    End Sub

    ''' <summary>
    ''' Graba en una transacción los cambios de la tabla de una grilla y deja cada uno en la pista
    ''' de auditoría. sentencias: insertar, actualizar, borrar y mayor código (Bdd_Parametros). Las
    ''' columnas 0 a nClaves-1 son la clave y se graban las columnas hasta nColumnas-1: insertar
    ''' recibe esas columnas y luego fijos; actualizar, las que no son clave y luego la clave
    ''' original; borrar, la clave original. Las filas nuevas sin código (columna 0) reciben los
    ''' siguientes bajo prefijo, en orden.
    ''' </summary>
    Public Sub GrabarCambios(ByVal dt As DataTable, ByVal nClaves As Integer, ByVal nColumnas As Integer, ByVal sentencias() As String, _
                             ByVal prefijo As String, ByVal fijos() As Object, ByVal accion As String)
        Dim lote As New ArrayList
        Dim pistas As New ArrayList
        Dim ultimo As Integer = -1
        For Each fila As DataRow In dt.Rows
            Dim sentencia As New ArrayList
            Select Case fila.RowState
                Case DataRowState.Added
                    If sentencias(3) <> "" And DatoNulo(fila(0)).Trim = "" Then
                        If ultimo < 0 Then ultimo = UltimoCodigo(sentencias(3), prefijo)
                        ultimo += 1
                        fila(0) = prefijo & Format(ultimo, "00")
                    End If
                    sentencia.Add(sentencias(0))
                    Columnas(sentencia, fila, DataRowVersion.Current, 0, nColumnas - 1)
                    If Not fijos Is Nothing Then sentencia.AddRange(fijos)
                    pistas.Add(New String() {"", Valores(fila, DataRowVersion.Current)})
                Case DataRowState.Modified
                    sentencia.Add(sentencias(1))
                    Columnas(sentencia, fila, DataRowVersion.Current, nClaves, nColumnas - 1)
                    Columnas(sentencia, fila, DataRowVersion.Original, 0, nClaves - 1)
                    pistas.Add(New String() {Valores(fila, DataRowVersion.Original), Valores(fila, DataRowVersion.Current)})
                Case DataRowState.Deleted
                    sentencia.Add(sentencias(2))
                    Columnas(sentencia, fila, DataRowVersion.Original, 0, nClaves - 1)
                    pistas.Add(New String() {Valores(fila, DataRowVersion.Original), ""})
                Case Else
                    Continue For
            End Select
            lote.Add(sentencia.ToArray)
        Next
        If lote.Count > 0 Then EjecutarTransaccion(lote)
        dt.AcceptChanges()
        Dim audi As New Clas_Auditoria
        For Each pista As String() In pistas
            audi.PistaAuditoria(accion, pista(0), pista(1))
        Next
    End Sub

    ''' <summary>
    ''' Ejecuta en una transacción cada sentencia del lote: un arreglo con la sentencia y sus
    ''' valores en orden.
    ''' </summary>
    Public Sub EjecutarTransaccion(ByVal lote As ArrayList)
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        If Not con.FncConexion() Then Throw New ApplicationException("No hay conexión con la base de datos")
        Dim trans = con.IniciaTrans()
        Try
            For Each sentencia As Object() In lote
                con.LimpiarParametro()
                For i As Integer = 1 To sentencia.Length - 1
                    Parametro(con, sentencia(i))
                Next
                con.EjecutaNonQueryTrans(CStr(sentencia(0)))
            Next
            trans.Commit()
        Catch
            trans.Rollback()
            Throw
        Finally
            con.FncCierreConexion()
        End Try
    End Sub

    ' Número del mayor código bajo el prefijo: "06" y el mayor "0602" dan 2; 0 si no hay.
    Private Function UltimoCodigo(ByVal maximo As String, ByVal prefijo As String) As Integer
        Dim dt As DataTable = Consultar(maximo, prefijo)
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0).Item(0)) Then Return 0
        Return CInt(Val(Mid(CStr(dt.Rows(0).Item(0)), prefijo.Length + 1)))
    End Function

    Private Sub Columnas(ByVal valores As ArrayList, ByVal fila As DataRow, ByVal version As DataRowVersion, ByVal desde As Integer, ByVal hasta As Integer)
        For i As Integer = desde To hasta
            valores.Add(fila(i, version))
        Next
    End Sub

    ' La fila en una línea, para la pista de auditoría.
    Private Function Valores(ByVal fila As DataRow, ByVal version As DataRowVersion) As String
        Dim texto As String = ""
        For i As Integer = 0 To fila.Table.Columns.Count - 1
            texto &= Convert.ToString(fila(i, version)) & " "
        Next
        Return texto.Trim
    End Function

    ' Los números van como números: su texto dependería de la cultura de la máquina.
    Private Sub Parametro(ByVal con As ado, ByVal valor As Object)
        If TypeOf valor Is String OrElse valor Is Nothing OrElse IsDBNull(valor) Then
            con.agregaParametro("@valor", OleDb.OleDbType.VarChar, valor)
        Else
            con.agregaParametro("@valor", OleDb.OleDbType.Double, valor)
        End If
    End Sub

End Class
