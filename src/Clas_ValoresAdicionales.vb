Imports ManipulaDatos
Imports System.Data.OleDb

''' <summary>
''' Valores adicionales de los predios (los dos que nombran los parámetros 0213 a 0216): la lista
''' de predios para la hoja de Excel, la lectura de la hoja llena y su grabación en VALORES_PREDIO.
''' </summary>
Public Class Clas_ValoresAdicionales
    Private con As New ado
    Private Objsp As New Bdd_Determinacion

    Public Sub New()
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
    End Sub

    ''' <summary>
    ''' Predios del tipo ("URBANO" o "RURAL") cuya clave empieza con codigo (cantón o parroquia),
    ''' con su dueño y el valor de la propiedad.
    ''' </summary>
    Public Function SelectValoresAdicionales(ByVal tipo As String, ByVal codigo As String) As DataTable
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDbType.VarChar, tipo)
        con.agregaParametro("@codigo", OleDbType.VarChar, codigo & "%")
        Return con.EjecutaDataTable(Objsp.sp_SelectValoresAdicionales)
    End Function

    ''' <summary>
    ''' Lee la hoja que arma CatDet_ValoresAdicionales, ya llena: desde la fila 6, clave, nombre,
    ''' RUC/CI, valor de la propiedad y el valor adicional, hasta la primera fila sin clave.
    ''' </summary>
    Public Function Excel_a_DtgVA(ByVal archivo As String) As DataTable
        Dim oExcel As New Excel.Application
        Dim hoja As Excel.Worksheet
        Dim fila As Integer = 6
        Dim dt As New DataTable("ValoresAdicionales")
        dt.Columns.Add("Clave_Catastral", GetType(String))
        dt.Columns.Add("nombres", GetType(String))
        dt.Columns.Add("RUC_CI", GetType(String))
        dt.Columns.Add("V_Prop", GetType(Double))
        dt.Columns.Add("Valor", GetType(Double))
        Try
            hoja = oExcel.Workbooks.Open(archivo).Worksheets(1)
            While DatoNulo(hoja.Cells(fila, 1).Value).Trim <> ""
                dt.Rows.Add(DatoNulo(hoja.Cells(fila, 1).Value).Trim, DatoNulo(hoja.Cells(fila, 2).Value), DatoNulo(hoja.Cells(fila, 3).Value), _
                            CDbl(DatoACero(hoja.Cells(fila, 4).Value)), CDbl(DatoACero(hoja.Cells(fila, 5).Value)))
                fila += 1
            End While
        Finally
            oExcel.Quit()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Graba la columna Valor de la hoja importada como el valor adicional giro ("valor1" o
    ''' "valor2") de cada predio, todo en una transacción.
    ''' </summary>
    Public Function grabarValores(ByVal dt As DataTable, ByVal giro As String) As Boolean
        Dim Transac As Object = Nothing
        Try
            If Not con.FncConexion Then Return False
            Transac = con.IniciaTrans
            For Each fila As DataRow In dt.Rows
                con.LimpiarParametro()
                con.agregaParametro("@valor", OleDbType.Double, CDbl(DatoACero(fila("Valor"))))
                con.agregaParametro("@clave", OleDbType.VarChar, fila("Clave_Catastral"))
                con.EjecutaNonQueryTrans(Objsp.sp_GrabarValorAdicional(giro))
            Next
            Transac.Commit()
            Return True
        Catch ex As Exception
            If Not Transac Is Nothing Then Transac.Rollback()
            MsgBox("Los valores no se han guardado: importe la hoja llena y vuelva a grabar", MsgBoxStyle.Information)
            Return False
        Finally
            con.FncCierreConexion()
        End Try
    End Function
End Class
