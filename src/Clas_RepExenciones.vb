Imports ManipulaDatos
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Reporte de los predios con una exención, afectación o recargo (Reportes › Rentas).
''' </summary>
Public Class Clas_RepExenciones

    ''' <summary>
    ''' Opción de cmb_rentas, columna de Bdd_Vistas que la marca y la vista que la trae (1:
    ''' VISTA_EX_RECARGOS_AFECT, 2: VISTA_EX_RECARGOS_AFECT2). Comunas son las exenciones rurales.
    ''' </summary>
    Private Shared ReadOnly Rentas(,) As String = { _
        {"Artesanos", "Artesanos", "1"}, {"Comunas", "exencionesR", "1"}, {"Construcciones Obsoletas", "ConsObs", "1"}, _
        {"Culto, Templos y E. Priv", "Culto", "1"}, {"Desastres", "Desas", "2"}, {"Impuesto Solar No Edificado", "SNEImp", "1"}, _
        {"Ley de Anciano", "LeyA", "1"}, {"Ley de Anciano al 50%", "LeyA50", "2"}, {"Minusválido", "minusvalido", "1"}, _
        {"Patrimonio Cultural", "PatrimonioC", "1"}, {"Prestamos Hipotecarios", "PrestamosH", "1"}, _
        {"Propiedad Terreno Municipal", "PTM", "2"}, {"Recargo Solar No Edificado", "SolarNE", "1"}, _
        {"Riesgos con Afectaciones", "Riesgo", "2"}, {"Terrenos agrícolas en Urbanos", "terrAgrU", "2"}, {"Turismo", "Turismo", "1"}}

    ''' <summary>
    ''' Informe de los predios del tipo marcados con la renta elegida, por nombre (AlfaClave "N")
    ''' o por clave ("C"). Devuelve Nothing, tras avisar, si la renta no es una de la lista o no
    ''' hay predios.
    ''' </summary>
    Public Function reporteExenciones(ByVal tipo As String, ByVal renta As String, ByVal stb As StatusBar, ByVal pgb As ProgressBar, ByVal frm As Form, ByVal AlfaClave As String) As ReportDocument
        Dim i As Integer
        Dim vista As New Bdd_Vistas
        For i = 0 To Rentas.GetUpperBound(0)
            If Rentas(i, 0) = renta Then Exit For
        Next
        If i > Rentas.GetUpperBound(0) Then
            MsgBox("Seleccione una exención, afectación o recargo", MsgBoxStyle.Exclamation)
            Return Nothing
        End If
        stb.Text = "Consultando predios..."
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipo)
        Dim dt As DataTable = con.EjecutaDataTable(New Bdd_Reportes().sp_Exenciones( _
            If(Rentas(i, 2) = "1", vista.VISTA_EX_RECARGOS_AFECT, vista.VISTA_EX_RECARGOS_AFECT2), Rentas(i, 1), AlfaClave))
        stb.Text = "Listo"
        If dt.Rows.Count = 0 Then
            MsgBox("No existen predios " & tipo & " con " & renta)
            Return Nothing
        End If
        dt.TableName = "Exenciones"
        Dim rep As New Crp_Exenciones
        rep.SetDataSource(dt)
        rep.SetParameterValue("Param_Municipio", NombreMunicipio)
        rep.SetParameterValue("Param_Titulo", "PREDIOS " & tipo & " - " & renta.ToUpper)
        Return rep
    End Function

End Class
