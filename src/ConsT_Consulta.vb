Imports ManipulaDatos

''' <summary>
''' Consultas Técnicas: tras el ingreso de ConsT_ingreso, corre las consultas de solo lectura de
''' Bdd_ConsultasTecnicas sobre el código que se escribe.
''' </summary>
Public Class ConsT_Consulta
    Private Shared _me As ConsT_Consulta = Nothing

    ' Una sola pantalla abierta a la vez: la que quedó, o una nueva si se cerró.
    Public Shared ReadOnly Property DefInstance() As ConsT_Consulta
        Get
            If _me Is Nothing OrElse _me.IsDisposed Then
                _me = New ConsT_Consulta
            End If
            Return _me
        End Get
    End Property

    Private Sub btn_consultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_consultar.Click
        Dim ado As New ado
        Dim objSql As New Bdd_ConsultasTecnicas
        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor
        Try
            Select Case cmb_consulta.SelectedIndex
                Case 0
                    ado.agregaParametro("@clave", OleDb.OleDbType.VarChar, txt_codigo.Text.Trim)
                    Dtg_Resultado.DataSource = ado.EjecutaDataTable(objSql.BuscaPropietarioConsTec)
                Case 1
                    Dtg_Resultado.DataSource = ado.EjecutaDataTable(objSql.TerrenoRural(txt_codigo.Text.Trim))
                Case 2
                    ado.agregaParametro("@codigo", OleDb.OleDbType.VarChar, txt_codigo.Text.Trim)
                    Dtg_Resultado.DataSource = ado.EjecutaDataTable(objSql.BuscaNombreFactorTerreno)
                Case 3
                    ado.agregaParametro("@codigo", OleDb.OleDbType.VarChar, txt_codigo.Text.Trim)
                    Dtg_Resultado.DataSource = ado.EjecutaDataTable(objSql.BuscaNombreFactorInfraestructura)
                Case Else
                    MsgBox("Escoja la consulta", MsgBoxStyle.Exclamation)
            End Select
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
