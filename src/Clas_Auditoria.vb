Imports ManipulaDatos

''' <summary>
''' Pista de auditoría: cada acción deja una fila en PISTA_AUDITORIA con el usuario que ingresó,
''' la fecha, la IP y la máquina.
''' </summary>
Public Class Clas_Auditoria

    ''' <summary>
    ''' Graba la acción con sus dos descripciones (por ejemplo "COBRO TITULO", clave catastral,
    ''' número de título).
    ''' </summary>
    Public Sub PistaAuditoria(ByVal accion As Object, ByVal descripcion As Object, ByVal descripcion2 As Object)
        Dim con As New ado
        Dim objSp As New Bdd_PistaAuditoria
        Dim dt As DataTable
        Dim id As Integer = 1

        con.TipoBDD = Nombrebdd
        con.DataSource = servidor

        'PisAu_id no es autonumérico: se toma el siguiente al mayor
        dt = con.EjecutaDataTable("select max(PisAu_id) from PISTA_AUDITORIA")
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then id = CInt(dt.Rows(0).Item(0)) + 1

        con.LimpiarParametro()
        con.agregaParametro("@id", OleDb.OleDbType.Integer, id)
        con.agregaParametro("@usuario", OleDb.OleDbType.Integer, UsuCodigo)
        con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, Usunombre)
        con.agregaParametro("@fecha", OleDb.OleDbType.Date, Now)
        con.agregaParametro("@ip", OleDb.OleDbType.VarChar, DireccionIP())
        con.agregaParametro("@maquina", OleDb.OleDbType.VarChar, Environment.MachineName)
        con.agregaParametro("@accion", OleDb.OleDbType.VarChar, accion)
        con.agregaParametro("@desc", OleDb.OleDbType.VarChar, descripcion)
        con.agregaParametro("@desc2", OleDb.OleDbType.VarChar, descripcion2)
        con.EjecutaNonQuery(objSp.sp_insertar_pista)
    End Sub

    ''' <summary>
    ''' Compara las dos listas posición por posición ("Nombre: valor") y graba una fila por cada
    ''' valor cambiado: el anterior en la descripción y el nuevo en la descripción 2.
    ''' </summary>
    Public Sub PistasComparacionModificaciones(ByVal antes As ArrayList, ByVal despues As ArrayList, ByVal accion As String)
        Dim i As Integer
        For i = 0 To Math.Min(antes.Count, despues.Count) - 1
            If CStr(antes(i)) <> CStr(despues(i)) Then
                PistaAuditoria(accion, antes(i), despues(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Igual que la anterior para dos tablas: las filas se emparejan por la columna del código y
    ''' se compara la columna del valor; la descripción sale de su columna.
    ''' </summary>
    Public Sub PistasComparacionModificacionesDT(ByVal dtAntes As DataTable, ByVal dtDespues As DataTable, ByVal accion As Object, _
                                                 ByVal colCodigo As Integer, ByVal colDescripcion As Integer, ByVal colValor As Integer)
        Dim filaAntes, filaDespues As DataRow
        Dim nombre As String
        For Each filaDespues In dtDespues.Rows
            For Each filaAntes In dtAntes.Rows
                If Convert.ToString(filaAntes(colCodigo)) = Convert.ToString(filaDespues(colCodigo)) Then
                    If Convert.ToString(filaAntes(colValor)) <> Convert.ToString(filaDespues(colValor)) Then
                        nombre = Convert.ToString(filaDespues(colCodigo)) & " " & Convert.ToString(filaDespues(colDescripcion)) & ": "
                        PistaAuditoria(accion, nombre & Convert.ToString(filaAntes(colValor)), nombre & Convert.ToString(filaDespues(colValor)))
                    End If
                    Exit For
                End If
            Next
        Next
    End Sub

    ' Primera dirección IPv4 de la máquina; sin red queda la local
    Private Function DireccionIP() As String
        Try
            For Each ip As System.Net.IPAddress In System.Net.Dns.GetHostAddresses(System.Net.Dns.GetHostName())
                If ip.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then Return ip.ToString
            Next
        Catch ex As Exception
        End Try
        Return "127.0.0.1"
    End Function

End Class
