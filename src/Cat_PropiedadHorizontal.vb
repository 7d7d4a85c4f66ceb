Imports ManipulaDatos
Imports System.Data.OleDb

''' <summary>
''' Alícuotas (ALICUOTA_PREDIO) de las unidades de una propiedad horizontal urbana o de una división
''' rural (tipoPredial): las unidades de una matriz son las claves con sus mismos 15 primeros
''' dígitos. Las alícuotas se escriben o se calculan en proporción a los valores de cada unidad, y
''' cada columna que se graba suma 100, o 0 si no hay nada que repartir (la edificación de un
''' terreno sin construir).
''' </summary>
Public Class Cat_PropiedadHorizontal

    Private con As New ado
    Private Objsp As New Bdd_PropiedadHorizontal
    Private DtPadres As DataTable
    Private DtUnidades As DataTable

    ' Columnas de alícuotas que graba cada tipo de cmb_Alicuotas (sp_AcualizarAlicuotas 0, 1 y 2).
    Private Shared ReadOnly Columnas()() As String = { _
        New String() {"AliPr_TerrCom", "AliPr_TerrPriv", "AliPr_EdifCom", "AliPr_EdifPriv"}, _
        New String() {"AliPr_TerrPriv", "AliPr_EdifPriv"}, _
        New String() {"AliPr_General"}}

    Private Sub Cat_PropiedadHorizontal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        lbl_Titulo.Text = If(tipoPredial = "Rural", "DIVISIÓN DE PREDIOS RURALES", "PROPIEDAD HORIZONTAL")
        cmb_Alicuotas.SelectedIndex = 0
        cmb_TipoPH.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Matrices con unidades del tipo de propiedad horizontal elegido ("1", "2" o "3").
    ''' </summary>
    Private Sub cmb_TipoPH_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_TipoPH.SelectedIndexChanged
        Try
            con.LimpiarParametro()
            DtPadres = con.EjecutaDataTable(Objsp.ConsultaPadre(CStr(cmb_TipoPH.SelectedIndex + 1), tipoPredial))
            cmb_Padre.Items.Clear()
            For Each fila As DataRow In DtPadres.Rows
                cmb_Padre.Items.Add(fila("codigo") & "  " & DatoNulo(fila("Nombre")))
            Next
            dtg_Unidades.DataSource = Nothing
            If cmb_Padre.Items.Count > 0 Then cmb_Padre.SelectedIndex = 0
        Catch ex As Exception
            MsgBox("Error al consultar las matrices  -  " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Function CodigoParcial() As String
        Return "'" & DatoComillaText(CStr(DtPadres.Rows(cmb_Padre.SelectedIndex)("codigo")).Substring(0, 15)) & "'"
    End Function

    Private Sub cmb_Padre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Padre.SelectedIndexChanged
        con.LimpiarParametro()
        DtUnidades = con.EjecutaDataTable(Objsp.ConsultaCondominos1(CodigoParcial(), CStr(cmb_TipoPH.SelectedIndex + 1)))
        DtUnidades.TableName = "Unidades"
        DtUnidades.DefaultView.AllowNew = False
        dtg_Unidades.DataSource = DtUnidades
        stb_Cantidad.Text = DtUnidades.Rows.Count & " unidades"
    End Sub

    ''' <summary>
    ''' Alícuotas en proporción a los valores de cada unidad: las de terreno al terreno más otras
    ''' inversiones, las de edificación a la edificación más obras internas y la general a la suma.
    ''' A cuatro decimales; la última unidad se lleva el resto para que cada columna sume 100.
    ''' </summary>
    Private Sub btn_calcular_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_calcular.Click
        If DtUnidades Is Nothing OrElse DtUnidades.Rows.Count = 0 Then Exit Sub
        Dim valores As DataTable
        con.LimpiarParametro()
        valores = con.EjecutaDataTable(Objsp.ConsultaCondominos2(CodigoParcial(), CStr(cmb_TipoPH.SelectedIndex + 1)))
        Dim terreno(DtUnidades.Rows.Count - 1), edificacion(DtUnidades.Rows.Count - 1), general(DtUnidades.Rows.Count - 1) As Double
        For i As Integer = 0 To DtUnidades.Rows.Count - 1
            Dim fila() As DataRow = valores.Select("Pre_CodigoCatastral = '" & DatoComillaText(DtUnidades.Rows(i)("Pre_CodigoCatastral")) & "'")
            If fila.Length > 0 Then
                terreno(i) = CDbl(DatoAValor(fila(0)(2)))
                edificacion(i) = CDbl(DatoAValor(fila(0)(3)))
                general(i) = terreno(i) + edificacion(i)
            End If
        Next
        Repartir(terreno, "AliPr_TerrCom", "AliPr_TerrPriv")
        Repartir(edificacion, "AliPr_EdifCom", "AliPr_EdifPriv")
        Repartir(general, "AliPr_General")
    End Sub

    Private Sub Repartir(ByVal valores() As Double, ByVal ParamArray columnas() As String)
        Dim total As Double = 0
        Dim acumulado As Double = 0
        For Each valor As Double In valores
            total += valor
        Next
        If total = 0 Then Exit Sub
        For i As Integer = 0 To valores.Length - 1
            Dim alicuota As Double = Math.Round(valores(i) * 100 / total, 4, MidpointRounding.AwayFromZero)
            If i = valores.Length - 1 Then alicuota = Math.Round(100 - acumulado, 4)
            acumulado += alicuota
            For Each columna As String In columnas
                DtUnidades.Rows(i)(columna) = alicuota
            Next
        Next
    End Sub

    ''' <summary>
    ''' Graba las alícuotas del tipo elegido en cmb_Alicuotas si cada una de sus columnas suma 100
    ''' (o 0, si las unidades no tienen valor que repartir en ella).
    ''' </summary>
    Private Sub btn_grabar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        If DtUnidades Is Nothing OrElse DtUnidades.Rows.Count = 0 Then Exit Sub
        Dim Transac As Object = Nothing
        Me.Validate()
        For Each columna As String In Columnas(cmb_Alicuotas.SelectedIndex)
            Dim suma As Double = 0, valor As Double = 0
            For Each fila As DataRow In DtUnidades.Rows
                suma += CDbl(DatoAValor(fila(columna)))
                ' Lo que reparte la columna: el terreno, la edificación o los dos (la general).
                If Not columna.Contains("Edif") Then valor += CDbl(DatoAValor(fila("ValPr_ValTotalTerrPredio")))
                If Not columna.Contains("Terr") Then valor += CDbl(DatoAValor(fila("ValPr_ValTotalEdifPredio")))
            Next
            If Math.Abs(suma - 100) > 0.00005 And (suma <> 0 Or valor <> 0) Then
                MsgBox("Las alícuotas de " & columna & " suman " & Format(suma, "n4") & ": deben sumar 100", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next
        Try
            If Not con.FncConexion Then Exit Sub
            Transac = con.IniciaTrans
            For Each fila As DataRow In DtUnidades.Rows
                con.LimpiarParametro()
                For Each columna As String In Columnas(cmb_Alicuotas.SelectedIndex)
                    con.agregaParametro("@" & columna, OleDbType.Double, DatoAValor(fila(columna)))
                Next
                con.agregaParametro("@clave", OleDbType.VarChar, fila("Pre_CodigoCatastral"))
                con.EjecutaNonQueryTrans(Objsp.sp_AcualizarAlicuotas(cmb_Alicuotas.SelectedIndex))
            Next
            Transac.Commit()
            Dim Auditoria As New Clas_Auditoria
            Auditoria.PistaAuditoria("Alícuotas " & tipoPredial, DtPadres.Rows(cmb_Padre.SelectedIndex)("codigo"), cmb_Alicuotas.Text)
            MsgBox("Alícuotas guardadas exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            If Not Transac Is Nothing Then Transac.Rollback()
            MsgBox("Las alícuotas no se han guardado  -  " & ex.Message, MsgBoxStyle.Critical)
        Finally
            con.FncCierreConexion()
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub
End Class
