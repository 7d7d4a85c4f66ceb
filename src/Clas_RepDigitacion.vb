Imports ManipulaDatos

''' <summary>
''' Resumen de los predios ingresados (digitados) por parroquia, zona y sector.
''' </summary>
Public Class Clas_RepDigitacion

    ''' <summary>
    ''' Arma el informe de los predios del tipo dado ("URBANO" o "RURAL") de la parroquia, o de
    ''' todas si codParroquia está vacío. Param_Total lleva el número de predios.
    ''' </summary>
    Public Function RepDigitacion(ByVal tipo As String, ByVal codParroquia As String) As Object
        Dim con As New ado
        Dim dt As DataTable
        Dim rep As New Crp_Digitacion
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipo)
        con.agregaParametro("@parroquia", OleDb.OleDbType.VarChar, codParroquia & "%")
        dt = con.EjecutaDataTable(New Bdd_Reportes().sp_RepDigitacion)
        dt.TableName = "Digitacion"
        rep.SetDataSource(dt)
        rep.SetParameterValue("Param_Municipio", NombreMunicipio)
        rep.SetParameterValue("Param_Titulo", "PREDIOS " & tipo.ToUpper & "S INGRESADOS")
        rep.SetParameterValue("Param_Total", dt.Compute("sum(Predios)", ""))
        Return rep
    End Function

End Class
