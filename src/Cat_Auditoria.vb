Imports ManipulaDatos

''' <summary>
''' Auditoría y Control: lista la pista de auditoría por acción, descripción y rango de fechas, y
''' borra la de un rango de fechas.
''' </summary>
Public Class Cat_Auditoria
    Dim objSql As New Bdd_AuditoriaControl

    Private Function Conexion() As ado
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Return con
    End Function

    Private Sub btn_consultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_consultar.Click
        Try
            Dtg_Pistas.DataSource = Conexion().EjecutaDataTable(objSql.sp_ConsultaPistasAcciones(txt_accion.Text.Trim, txt_descripcion.Text.Trim, "", _
                                                                  dtp_desde.Value.ToString, dtp_hasta.Value.ToString))
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Borra las pistas desde el primer instante del primer día hasta el último del último día.
    ''' </summary>
    Private Sub btn_eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_eliminar.Click
        Dim con As ado = Conexion()
        If MsgBox("¿Está seguro que desea eliminar las pistas de auditoría del " & dtp_desde.Value.ToShortDateString & " al " & _
                  dtp_hasta.Value.ToShortDateString & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Try
            con.agregaParametro("@desde", OleDb.OleDbType.Date, dtp_desde.Value.Date)
            con.agregaParametro("@hasta", OleDb.OleDbType.Date, dtp_hasta.Value.Date.AddDays(1).AddSeconds(-1))
            MsgBox(con.EjecutaNonQuery(objSql.sp_EliminarPistas) & " pistas eliminadas", MsgBoxStyle.Information)
            Dtg_Pistas.DataSource = Nothing
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
