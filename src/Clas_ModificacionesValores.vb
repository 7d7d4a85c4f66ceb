''' <summary>
''' Compara los datos de la ficha al abrirla con los de ahora (la lista de "campo: valor" y las
''' tablas de bloques, edificación, otras inversiones, terrenos, cultivos y obras internas). Con
''' una acción, cada diferencia queda en la pista de auditoría con la clave del predio.
''' </summary>
Public Class Clas_ModificacionesValores

    Private pista As New Clas_Auditoria

    ''' <summary>
    ''' True si algo cambió. Con accion vacía solo compara.
    ''' </summary>
    Public Function ComparacionModificaciones(ByVal antes As ArrayList, ByVal despues As ArrayList, ByVal accion As String, _
                                              ByVal clave As String, ByVal edifAntes As DataTable, ByVal edifDespues As DataTable, _
                                              ByVal oInvAntes As DataTable, ByVal oInvDespues As DataTable, _
                                              ByVal bloqAntes As DataTable, ByVal bloqDespues As DataTable) As Boolean
        Dim cambios As Boolean = False
        For i As Integer = 0 To Math.Min(antes.Count, despues.Count) - 1
            If CStr(antes(i)) <> CStr(despues(i)) Then
                cambios = True
                If accion <> "" Then pista.PistaAuditoria(accion, clave & " " & CStr(antes(i)), clave & " " & CStr(despues(i)))
            End If
        Next
        cambios = CompararTablas("Edificación", edifAntes, edifDespues, accion, clave) Or cambios
        cambios = CompararTablas("Otras inversiones", oInvAntes, oInvDespues, accion, clave) Or cambios
        cambios = CompararTablas("Bloques", bloqAntes, bloqDespues, accion, clave) Or cambios
        Return cambios
    End Function

    ''' <summary>
    ''' Lo mismo para las tablas propias de la ficha rural.
    ''' </summary>
    Public Function PistasComparacionModificacionesRural(ByVal accion As String, ByVal clave As String, _
                                                         ByVal terrAntes As DataTable, ByVal terrDespues As DataTable, _
                                                         ByVal cultAntes As DataTable, ByVal cultDespues As DataTable, _
                                                         ByVal obrasAntes As DataTable, ByVal obrasDespues As DataTable) As Boolean
        Dim cambios As Boolean = CompararTablas("Terrenos", terrAntes, terrDespues, accion, clave)
        cambios = CompararTablas("Cultivos", cultAntes, cultDespues, accion, clave) Or cambios
        cambios = CompararTablas("Obras internas", obrasAntes, obrasDespues, accion, clave) Or cambios
        Return cambios
    End Function

    ' Compara las dos tablas como texto, fila por fila; una tabla que falta vale vacía.
    Private Function CompararTablas(ByVal nombre As String, ByVal antes As DataTable, ByVal despues As DataTable, _
                                    ByVal accion As String, ByVal clave As String) As Boolean
        Dim textoAntes As String = Texto(antes)
        Dim textoDespues As String = Texto(despues)
        If textoAntes = textoDespues Then Return False
        If accion <> "" Then
            pista.PistaAuditoria(accion, Left(clave & " " & nombre & ": " & textoAntes, 255), Left(clave & " " & nombre & ": " & textoDespues, 255))
        End If
        Return True
    End Function

    Private Function Texto(ByVal dt As DataTable) As String
        Dim sb As New System.Text.StringBuilder
        If dt Is Nothing Then Return ""
        For Each fila As DataRow In dt.Rows
            If fila.RowState = DataRowState.Deleted Then Continue For
            sb.Append(String.Join("|", Array.ConvertAll(fila.ItemArray, Function(v) Convert.ToString(v)))).Append("; ")
        Next
        Return sb.ToString
    End Function
End Class
