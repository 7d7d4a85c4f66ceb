Imports System.Windows.Forms
Imports System.Data.OleDb
Imports ManipulaDatos
''' <summary>
''' Each instance builds its own helper objects, grids and tables on construction, so no state is
''' shared between instances.
''' </summary>
Public Class Clas_ValoracionBloque
    Public Objval As New Clas_ValoracionU
    Private Objmodi As New Clas_ModificacionUrbano
    Private MODIFICAR As New Clas_ModificacionRural
    ''''''''''VARIABLES DE VALORACION'''''''''''''''''
    Private txt_AreaTotal As New TextBox
    Private txt_AreaConst As New TextBox
    Private txt_FrentePrincipal As New TextBox
    Private txt_FondoRelativo As New TextBox
    Private txt_FactorFf As New TextBox
    ''' <summary>
    ''' Fields declared without New, like this one and the con connection, stay Nothing until
    ''' assigned; reading them first throws NullReferenceException.
    ''' </summary>
    Private DT_AreasCons As DataTable
    Private txt_NBloques As New TextBox
    Private dtg_Bloques As New DataGrid

    Public dtBloques As New DataTable

    Private DtValTerr As DataTable
    Private DtValIS As DataTable
    Private DtEdificacion As DataTable
    Private RdtOtrasInver As DataTable
    Private dtg_OtrasInver As New DataGrid
    Private gridInOInv As Int16
    Private dtg_Rterreno As New DataGrid
    Private dtg_Cultivos As New DataGrid
    Private dtg_ObrasInternas As New DataGrid
    Private txt_RTotalSup As New TextBox
    Private txt_MCTotalSup As New TextBox
    Private RdtTerreno As New DataTable
    Private RdtCultivos As New DataTable
    Private RdtObrasInt As New DataTable

    Private gridIni As Int16
    Private gridInMC As Int16
    Private gridInOI As Int16

    ''' <summary>
    ''' Stays Nothing until the caller sets it.
    ''' </summary>
    Public ClaveCatastral As String
    Private con As ado
    Private Objsp As New Bdd_ValoracionUrb
    Private VAL_RURAL As New Clas_ValoracionRural


    ' La barra de estado muestra el texto en su primer panel, si lo tiene.
    Protected Shared Sub Mensaje(ByVal stb As StatusBar, ByVal texto As String)
        If stb.Panels.Count > 0 Then
            stb.Panels(0).Text = texto
        Else
            stb.Text = texto
        End If
    End Sub

    ''' <summary>
    ''' Año de los valores (PerCa_Codigo) y las tablas que comparten los predios valorados.
    ''' </summary>
    Protected Año As String
    Private Valores As New DataTable("Valores")

    ''' <summary>
    ''' Carga las tablas de valoración de la edificación, y las del terreno urbano de la parroquia
    ''' de codigo (tipo "U"), que comparten todos los predios, y deja vacía la tabla de valores.
    ''' </summary>
    Protected Sub Preparar(ByVal codigo As String, ByVal tipo As String)
        con = New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDbType.VarChar, tipo)
        Objval.Dt_factoresRangos = con.EjecutaDataTable(Objsp.sp_VBfactoresDrangos(tipo))
        con.LimpiarParametro()
        Objval.DT_DepreciacionT = con.EjecutaDataTable(Objsp.sp_Depreciacion)
        If tipo = "U" Then
            Objval.DT_FrenteFondo = con.EjecutaDataSet(Objsp.sp_FrenteFondo)
            con.agregaParametro("@parroquia", OleDbType.VarChar, Mid(codigo, 1, 6))
            Objval.Dt_PrecioBaseTotal = con.EjecutaDataSet(Objsp.sp_VBPrecioBase(Mid(codigo, 1, 6)))
            con.LimpiarParametro()
        End If
        Valores = New DataTable("Valores")
        For Each columna As String In New String() {"Pre_CodigoCatastral", "CoefAfecTerr", "ValM2TerrAfec", "ValTerreno", "ValEdificacion", _
                "ValCultivos", "ValForestales", "ValObrasInter", "ValOtrasInver", "ValComercial"}
            Valores.Columns.Add(columna, If(columna = "Pre_CodigoCatastral", GetType(String), GetType(Double)))
        Next
    End Sub

    ' Los bloques y sus rubros de edificación del predio, como los carga la ficha.
    Private Sub CargarEdificacion(ByVal tipo As String)
        Dim grilla As New CustomGrid.CustomGrid
        MODIFICAR.ClaveCatastral = ClaveCatastral
        Objmodi.ClaveCatastralModi = ClaveCatastral
        MODIFICAR.Cons_Areas(txt_AreaTotal, txt_AreaConst, txt_FrentePrincipal, txt_FondoRelativo, txt_FactorFf)
        dtBloques = MODIFICAR.Cons_bloques(grilla, txt_NBloques)
        DtEdificacion = Objmodi.Fnc_Edificacion(tipo)
        Edades()
        Objval.ClaveCatastral = ClaveCatastral
        Objval.NumBloques = txt_NBloques.Text
        Objval.DtEdBloque = dtBloques
        Objval.DTvalEdificacion = DtEdificacion
    End Sub

    ''' <summary>
    ''' Pone en los rubros de cada bloque su edad y sus años de reparación, como la ficha. Con
    ''' Objval.tipoVal "Bl" empieza un bienio: la edad crece en los años que van del año de valoración
    ''' (AñoValoracion) al que se valora (Objval.añoValoracionCombo).
    ''' </summary>
    Private Sub Edades()
        Dim listas As New Clas_UrbanoRural
        Dim edificacion As New Clas_Edificacion
        Dim años As Integer = 0
        If Objval.tipoVal = "Bl" Then años = CInt(Val(Objval.añoValoracionCombo) - Val(AñoValoracion))
        Dim edades As DataTable = listas.llenarlistas("0102", "Ed", "Ed")
        Dim reparaciones As DataTable = listas.llenarlistas("0104", "Ed", "Ed")
        For Each bloque As DataRow In Objmodi.Fnc_EdadEdificacion.Rows
            Dim caja As New TextBox
            caja.Text = CStr(CInt(DatoAValor(bloque(1))) + años)
            edificacion.años_pisos(edades, DtEdificacion, caja, CStr(bloque(0)))
            caja.Text = If(CInt(DatoAValor(bloque(2))) > 0, CStr(bloque(2)), "")
            edificacion.años_pisos(reparaciones, DtEdificacion, caja, CStr(bloque(0)))
        Next
    End Sub

    ' Coeficientes (columna 2) de la descripción del terreno y de la infraestructura del predio.
    Private Function Coeficientes(ByVal sentencia As String, ByVal columna As Integer, ByVal ParamArray valores() As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Orden") : dt.Columns.Add("Codigo") : dt.Columns.Add("Factor")
        con.LimpiarParametro()
        For Each valor As String In valores
            con.agregaParametro("@p", OleDbType.VarChar, valor)
        Next
        For Each fila As DataRow In con.EjecutaDataTable(sentencia).Rows
            dt.Rows.Add(dt.Rows.Count + 1, fila(columna - 1), fila(columna))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Valora el predio urbano ClaveCatastral con sus datos grabados (áreas, frente/fondo,
    ''' coeficientes del terreno y de la infraestructura, bloques y otras inversiones) y agrega su
    ''' fila de valores.
    ''' </summary>
    Protected Sub ValorarUrbano()
        CargarEdificacion("U")
        DtValTerr = Coeficientes(New Bdd_Determinacion().sp_CoeficientesTerrenoPredio, 1, ClaveCatastral, "U")
        DtValIS = Coeficientes(New Bdd_ValoracionRural().sp_InfraServ, 1, ClaveCatastral, "U")
        RdtOtrasInver = MODIFICAR.OtrasInversiones(dtg_OtrasInver, gridInOInv)
        Objval.DtValTerreno = DtValTerr
        Objval.DtvalInfraestServ = DtValIS
        Objval.SuperficieTerreno = CDbl(DatoACero(txt_AreaTotal.Text))
        Objval.CantFrenteFondo = CDbl(DatoACero(txt_FactorFf.Text))
        Objval.DTOtrasInver = RdtOtrasInver
        Objval.Valoracion("ind", 2)
        Valores.Rows.Add(ClaveCatastral, Objval.CoefAfectacion, Objval.Valorm2Terreno, Objval.ValorTerreno, _
                         Objval.ValorComercialEdificacion, 0, 0, 0, Objval.Val_OtrasInver, Objval.ValorPredial)
    End Sub

    ''' <summary>
    ''' Valora el predio rural ClaveCatastral con sus lotes, cultivos, obras internas, otras
    ''' inversiones y bloques grabados (Clas_ValoracionRural) y agrega su fila de valores; los
    ''' lotes de terreno quedan con su subtotal.
    ''' </summary>
    Protected Sub ValorarRural()
        CargarEdificacion("R")
        RdtTerreno = MODIFICAR.Terrenos(dtg_Rterreno, gridIni, txt_RTotalSup)
        RdtCultivos = MODIFICAR.Cultivos(dtg_Cultivos, gridInMC, txt_MCTotalSup)
        RdtObrasInt = MODIFICAR.ObrasInternas(dtg_ObrasInternas, gridInOI)
        RdtOtrasInver = MODIFICAR.OtrasInversiones(dtg_OtrasInver, gridInOInv)
        VAL_RURAL.CodigoCatastral = ClaveCatastral
        VAL_RURAL.superficieTerreno = CDbl(DatoACero(txt_AreaTotal.Text))
        VAL_RURAL.Terrenos = RdtTerreno
        VAL_RURAL.Cultivos = RdtCultivos
        VAL_RURAL.ObrasInternas = RdtObrasInt
        VAL_RURAL.OtrasInver = RdtOtrasInver
        VAL_RURAL.objedif = Objval
        VAL_RURAL.fnc_ConfigDTvaloresPredio()
        VAL_RURAL.ValorPredioRural()
        Valores.Rows.Add(ClaveCatastral, 0, 0, VAL_RURAL.Val_TerrenoAfectado, VAL_RURAL.Val_Edificacion, VAL_RURAL.Val_Cultivos, _
                         VAL_RURAL.Val_Forestales, VAL_RURAL.Val_ObrasInternas, VAL_RURAL.Val_OtrasInver, VAL_RURAL.Val_PredioRural)
        con.LimpiarParametro()
        For Each lote As DataRow In RdtTerreno.Rows
            con.LimpiarParametro()
            con.agregaParametro("@valor", OleDbType.Double, DatoAValor(lote("VT")))
            con.agregaParametro("@clave", OleDbType.VarChar, ClaveCatastral)
            con.agregaParametro("@clase", OleDbType.VarChar, lote("CS_cod"))
            con.agregaParametro("@uso", OleDbType.VarChar, lote("US_cod"))
            con.EjecutaNonQuery(New Bdd_ValoracionRural().sp_Actualizar_Tierras)
        Next
    End Sub

    ''' <summary>
    ''' Graba en VALORES_PREDIO los valores de cada predio valorado para el año: actualiza su fila
    ''' del año o la agrega.
    ''' </summary>
    Protected Sub Grabar(ByVal pgb As ProgressBar, ByVal stb As StatusBar)
        Dim sp As New Bdd_ValoracionRural
        Año = If(DatoNulo(Objval.añoValoracionCombo) = "", AñoTrabajo, Objval.añoValoracionCombo)
        pgb.Minimum = 0
        pgb.Maximum = Valores.Rows.Count + 1
        pgb.Value = 0
        For Each fila As DataRow In Valores.Rows
            con.LimpiarParametro()
            con.agregaParametro("@clave", OleDbType.VarChar, fila(0))
            con.agregaParametro("@periodo", OleDbType.Integer, Año)
            Dim existe As Boolean = con.EjecutaDataTable(sp.sp_Consultar_Valoracion).Rows.Count > 0
            con.LimpiarParametro()
            If Not existe Then
                con.agregaParametro("@periodo", OleDbType.Integer, Año)
                con.agregaParametro("@clave", OleDbType.VarChar, fila(0))
            End If
            For i As Integer = 1 To 9
                con.agregaParametro("@valor", OleDbType.Double, fila(i))
            Next
            If existe Then
                con.agregaParametro("@clave", OleDbType.VarChar, fila(0))
                con.agregaParametro("@periodo", OleDbType.Integer, Año)
                con.EjecutaNonQuery(sp.sp_Actualizar_Valoracion)
            Else
                con.EjecutaNonQuery(sp.sp_Grabar_Valoracion)
            End If
            pgb.Value += 1
            Mensaje(stb, "Grabando: " & fila(0))
        Next
        pgb.Value = pgb.Maximum
    End Sub

End Class
