Imports ManipulaDatos

''' <summary>
''' Notificación a los propietarios del avalúo de sus predios: una por predio valorado de un
''' rango de claves, en el visor CatRep_Notificacion.
''' </summary>
Public Class Clas_RepNotificacion
    Private dtNotificacion As DataTable
    Private tipoPredio As String

    ''' <summary>
    ''' Lee los predios valorados del tipo entre las dos claves.
    ''' </summary>
    Public Sub CargaDatos(ByVal tipo As String, ByVal desde As String, ByVal hasta As String, ByVal pgb As ProgressBar, ByVal stb As StatusBar)
        Dim con As New ado
        stb.Text = "Consultando predios..."
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipo)
        con.agregaParametro("@desde", OleDb.OleDbType.VarChar, desde)
        con.agregaParametro("@hasta", OleDb.OleDbType.VarChar, hasta)
        dtNotificacion = con.EjecutaDataTable(New Bdd_Reportes().sp_Notificacion)
        dtNotificacion.TableName = "Notificacion"
        tipoPredio = tipo
        pgb.Value = 0
        stb.Text = dtNotificacion.Rows.Count & " predios a notificar"
    End Sub

    ''' <summary>
    ''' Muestra las notificaciones de lo leído en CargaDatos en el visor, en la ventana madre de
    ''' frm, y cierra frm. Sin predios solo avisa.
    ''' </summary>
    Public Sub CreaReporte(ByVal pgb As ProgressBar, ByVal stb As StatusBar, ByVal frm As Form)
        If dtNotificacion.Rows.Count = 0 Then
            MsgBox("No existen predios valorados en este rango de claves")
            Exit Sub
        End If
        Dim rep As New Crp_Notificacion
        Dim visor As New CatRep_Notificacion
        rep.SetDataSource(dtNotificacion)
        rep.SetParameterValue("Param_Municipio", NombreMunicipio)
        rep.SetParameterValue("Param_Año", AñoTrabajo)
        rep.SetParameterValue("Param_TipoPredio", tipoPredio)
        visor.crv_Notificacion.ReportSource = rep
        visor.MdiParent = frm.MdiParent
        visor.WindowState = FormWindowState.Maximized
        frm.Close()
        visor.Show()
    End Sub

End Class
