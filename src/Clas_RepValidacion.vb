Imports ManipulaDatos

''' <summary>
''' Reporte de validación de los predios urbanos: los datos de cada predio de un rango de claves
''' en una hoja de Excel, con lo que le falta en la columna de observaciones.
''' </summary>
Public Class Clas_RepValidacion
    Public ClaveParroquia As String
    Public NombreParroquia As String

    Public Sub CrearReporteValidacionUrbano(ByVal desde As String, ByVal hasta As String, ByVal pgb As ProgressBar, ByVal stb As StatusBar, ByVal frm As Form)
        Dim dt As DataTable = ConsultarValidacion("URBANO", desde, hasta)
        If dt.Rows.Count = 0 Then
            MsgBox("No existen predios ingresados en esta parroquia")
            Exit Sub
        End If
        EscribirHoja("URBANO", NombreParroquia, dt, New String() {"Clave Catastral", "Propietario", "RUC/CI", "Área Terreno", _
            "Área Construcción", "Frente", "Bloques", "Avalúo Terreno", "Avalúo Edificación", "Avalúo Propiedad"}, pgb, stb, frm)
    End Sub

    ''' <summary>
    ''' Predios del tipo entre las dos claves (sp_Validacion).
    ''' </summary>
    Friend Shared Function ConsultarValidacion(ByVal tipo As String, ByVal desde As String, ByVal hasta As String) As DataTable
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipo)
        con.agregaParametro("@desde", OleDb.OleDbType.VarChar, desde)
        con.agregaParametro("@hasta", OleDb.OleDbType.VarChar, hasta)
        Return con.EjecutaDataTable(New Bdd_Reportes().sp_Validacion(tipo))
    End Function

    ''' <summary>
    ''' Lo que le falta a un predio. Las columnas 0 a 4 y la última son las de sp_Validacion para
    ''' los dos tipos: clave, nombre, RUC/CI, área de terreno, área construida ... avalúo.
    ''' </summary>
    Friend Shared Function Observaciones(ByVal tipo As String, ByVal fila As DataRow) As String
        Dim obs As New List(Of String)
        Dim construida As Double = CDbl(DatoACero(fila.Item(4)))
        If IsDBNull(fila.Item(1)) Then obs.Add("Sin propietario")
        If CDbl(DatoACero(fila.Item(3))) <= 0 Then obs.Add("Sin área de terreno")
        If IsDBNull(fila.Item(fila.Table.Columns.Count - 1)) Then obs.Add("Sin avalúo")
        If tipo = "URBANO" Then
            If construida > 0 And CInt(fila.Item(6)) = 0 Then obs.Add("Área construida sin bloques")
            If construida = 0 And CInt(fila.Item(6)) > 0 Then obs.Add("Bloques sin área construida")
        ElseIf construida > 0 And CDbl(DatoACero(fila.Item(8))) = 0 Then
            obs.Add("Construcción sin avalúo")
        End If
        Return String.Join(", ", obs.ToArray)
    End Function

    ''' <summary>
    ''' Escribe en Excel el título, la parroquia, los encabezados y una fila por predio con sus
    ''' observaciones, y muestra el libro.
    ''' </summary>
    Friend Shared Sub EscribirHoja(ByVal tipo As String, ByVal parroquia As String, ByVal dt As DataTable, ByVal encabezados() As String, ByVal pgb As ProgressBar, ByVal stb As StatusBar, ByVal frm As Form)
        Dim Libro As New Excel.Application
        Dim Sheet As Excel.Worksheet
        Dim i, j As Integer
        Libro.DisplayAlerts = False
        Sheet = Libro.Workbooks.Add.Worksheets(1)
        Sheet.Cells(1, 1) = NombreMunicipio
        Sheet.Cells(2, 1) = "REPORTE DE VALIDACION DE REGISTROS PREDIALES - " & tipo
        Sheet.Cells(3, 1) = "Parroquia: " & parroquia
        For j = 0 To encabezados.Length - 1
            Sheet.Cells(5, j + 1) = encabezados(j)
        Next
        Sheet.Cells(5, encabezados.Length + 1) = "Observaciones"
        Sheet.Range("A5:L5").Font.Bold = True
        pgb.Minimum = 0
        pgb.Maximum = dt.Rows.Count
        pgb.Value = 0
        For i = 0 To dt.Rows.Count - 1
            For j = 0 To dt.Columns.Count - 1
                Sheet.Cells(i + 6, j + 1) = DatoNulo(dt.Rows(i).Item(j))
            Next
            Sheet.Cells(i + 6, dt.Columns.Count + 1) = Observaciones(tipo, dt.Rows(i))
            pgb.Value += 1
            stb.Text = "Escribiendo en Excel: " & pgb.Value & " de " & pgb.Maximum & " predios"
            frm.Refresh()
        Next
        Sheet.Range("A:C").NumberFormat = "@"
        Sheet.Columns.AutoFit()
        Libro.Visible = True
        stb.Text = "Listo"
    End Sub

End Class
