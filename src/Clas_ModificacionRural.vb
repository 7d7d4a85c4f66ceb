Imports ManipulaDatos

''' <summary>
''' Carga en la ficha (rural y urbana) los datos grabados del predio ClaveCatastral: alícuotas,
''' localización, áreas, dominio, observaciones, traslados de dominio, bloques, y del predio
''' rural sus lotes de terreno, descripción del terreno, infraestructura, cultivos, obras
''' internas y otras inversiones. Las consultas son las de Bdd_Rural.
''' </summary>
Public Class Clas_ModificacionRural

    Private con As New ado
    Private sp As New Bdd_Rural

    Public ClaveCatastral As String

    Public Sub New()
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
    End Sub

    ''' <summary>
    ''' Ejecuta una consulta de Bdd_Rural cuyo primer parámetro es la clave catastral; tipo, si
    ''' viene, es el segundo ("R" predio rural, "T"/"E" tipo de traslado).
    ''' </summary>
    Private Function Consultar(ByVal sentencia As String, Optional ByVal tipo As String = Nothing) As DataTable
        con.LimpiarParametro()
        con.agregaParametro("@clave", OleDb.OleDbType.VarChar, ClaveCatastral)
        If Not tipo Is Nothing Then con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipo)
        Return con.EjecutaDataTable(sentencia)
    End Function

    ''' <summary>
    ''' Selecciona en la lista el elemento igual a texto; devuelve False si no está.
    ''' </summary>
    Private Function Seleccionar(ByVal lst As ListBox, ByVal texto As String) As Boolean
        Dim i As Integer = lst.FindStringExact(texto)
        If i < 0 Then Return False
        lst.SetSelected(i, True)
        Return True
    End Function

    ''' <summary>
    ''' Alícuotas del predio en propiedad horizontal. cmb queda en "GENERAL" cuando hay alícuota
    ''' general (se muestra en la caja del terreno privado), en "PRIVADA" cuando no hay partes
    ''' comunes y si no en la primera opción. Devuelve False si el predio no tiene alícuotas.
    ''' </summary>
    Public Function Alicuotas(ByVal txtTerrPriv As TextBox, ByVal txtTerrCom As TextBox, ByVal txtEdifPriv As TextBox, _
                              ByVal txtEdifCom As TextBox, ByVal cmb As ComboBox) As Boolean
        Dim dt As DataTable = Consultar(sp.sp_Consultar_Alicuotas)
        If dt.Rows.Count = 0 Then Return False
        With dt.Rows(0)
            txtTerrCom.Text = DatoNulo(.Item(0))
            txtTerrPriv.Text = DatoNulo(.Item(1))
            txtEdifCom.Text = DatoNulo(.Item(2))
            txtEdifPriv.Text = DatoNulo(.Item(3))
            If CDbl(DatoAValor(.Item(4))) <> 0 Then
                cmb.SelectedIndex = 2
                txtTerrPriv.Text = DatoNulo(.Item(4))
            ElseIf CDbl(DatoAValor(.Item(0))) = 0 And CDbl(DatoAValor(.Item(2))) = 0 Then
                cmb.SelectedIndex = 1
            Else
                cmb.SelectedIndex = 0
            End If
        End With
        Return True
    End Function

    Public Sub Cons_Localizacion(ByVal txtCTopografica As TextBox, ByVal txtFotoAerea As TextBox, ByVal txtOtros As TextBox, _
                                 ByVal txtCoordEste As TextBox, ByVal txtCoordNorte As TextBox, ByVal txtLNorte As TextBox, _
                                 ByVal txtLSur As TextBox, ByVal txtLEste As TextBox, ByVal txtLOeste As TextBox)
        Dim dt As DataTable = Consultar(sp.sp_Consultar_Localizacion)
        Dim cajas() As TextBox = {txtCTopografica, txtFotoAerea, txtOtros, txtCoordEste, txtCoordNorte, txtLNorte, txtLSur, txtLEste, txtLOeste}
        If dt.Rows.Count = 0 Then Exit Sub
        For i As Integer = 0 To cajas.Length - 1
            cajas(i).Text = DatoNulo(dt.Rows(0).Item(i))
        Next
    End Sub

    ''' <summary>
    ''' Área de terreno, de construcción, frente principal (en la ficha rural la ocupación en planta
    ''' baja), fondo relativo y factor frente/fondo.
    ''' </summary>
    Public Sub Cons_Areas(ByVal txtAreaTotal As TextBox, ByVal txtAreaConst As TextBox, ByVal txtFrente As TextBox, _
                          ByVal txtFondoRelativo As TextBox, ByVal txtFactorFf As TextBox)
        Dim dt As DataTable = Consultar(sp.sp_Consultar_Areas)
        Dim cajas() As TextBox = {txtAreaTotal, txtAreaConst, txtFrente, txtFondoRelativo, txtFactorFf}
        If dt.Rows.Count = 0 Then Exit Sub
        For i As Integer = 0 To cajas.Length - 1
            cajas(i).Text = DatoACero(dt.Rows(0).Item(i))
        Next
    End Sub

    ''' <summary>
    ''' Dominio ("1" público, "2" privado) y escritura: Pre_Escritura "SI" trae notaría, fechas,
    ''' lugar y registro; otro valor es el código (TRAS_DOMINIO tipo "E") del motivo sin
    ''' escritura, que se selecciona en lstEscrNO ("código ficha  descripción").
    ''' </summary>
    Public Sub Cons_Dominio(ByVal rbtPublico As RadioButton, ByVal rbtPrivado As RadioButton, ByVal rbtEscrSi As RadioButton, _
                            ByVal rbtEscrNo As RadioButton, ByVal txtNotaria As TextBox, ByVal mskFechaNotaria As AxMSMask.AxMaskEdBox, _
                            ByVal txtLugar As TextBox, ByVal txtRPropiedad As TextBox, ByVal mskFechaProp As AxMSMask.AxMaskEdBox, _
                            ByVal lstEscrNO As ListBox)
        Dim dt As DataTable = Consultar(sp.sp_Consultar_Dominio)
        If dt.Rows.Count = 0 Then Exit Sub
        With dt.Rows(0)
            If DatoNulo(.Item(0)).Trim = "1" Then
                rbtPublico.Checked = True
            Else
                rbtPrivado.Checked = True
            End If
            If DatoNulo(.Item(1)).Trim.ToUpper = "SI" Then
                rbtEscrSi.Checked = True
                txtNotaria.Text = DatoNulo(.Item(2))
                If Not IsDBNull(.Item(3)) Then mskFechaNotaria.CtlText = Format(.Item(3), "dd/MM/yyyy")
                txtLugar.Text = DatoNulo(.Item(4))
                txtRPropiedad.Text = DatoNulo(.Item(5))
                If Not IsDBNull(.Item(6)) Then mskFechaProp.CtlText = Format(.Item(6), "dd/MM/yyyy")
            ElseIf DatoNulo(.Item(1)).Trim <> "" Then
                rbtEscrNo.Checked = True
                For Each fila As DataRow In Consultar(sp.sp_Consultar_TrasDominio, "E").Rows
                    Seleccionar(lstEscrNO, DatoNulo(fila(0)))
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Observaciones y de dónde se tomó la superficie: Pre_DimTomadoPlanos "E" escritura, "C"
    ''' cartografía (rbtPlanos, si la ficha la tiene) y otro valor lo que dijo el propietario.
    ''' </summary>
    Public Sub Cons_Observ(ByVal txtObservaciones As TextBox, ByVal rbtEscritura As RadioButton, ByVal rbtPropietario As RadioButton, _
                           ByVal rbtPlanos As Object)
        Dim dt As DataTable = Consultar(sp.sp_Consultar_Obser)
        If dt.Rows.Count = 0 Then Exit Sub
        txtObservaciones.Text = DatoNulo(dt.Rows(0).Item(0))
        Select Case DatoNulo(dt.Rows(0).Item(1)).Trim.ToUpper
            Case "C"
                If Not rbtPlanos Is Nothing Then rbtPlanos.Checked = True
            Case "E"
                rbtEscritura.Checked = True
            Case Else
                rbtPropietario.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Selecciona en la lista los traslados de dominio (tipo "T") del predio.
    ''' </summary>
    Public Sub TrasDominio(ByVal lst As ListBox)
        For Each fila As DataRow In Consultar(sp.sp_Consultar_TrasDominio, "T").Rows
            Seleccionar(lst, DatoNulo(fila(0)))
        Next
    End Sub

    ''' <summary>
    ''' Bloques del predio (Bloque, Area) en la grilla; txtNBloques queda con su número.
    ''' </summary>
    Public Function Cons_bloques(ByVal dtg As CustomGrid.CustomGrid, ByVal txtNBloques As TextBox) As DataTable
        Dim dt As DataTable = Enlazar(dtg, Consultar(sp.sp_Consultar_Bloques))
        txtNBloques.Text = dt.Rows.Count
        dtg.Enabled = dt.Rows.Count > 0
        Return dt
    End Function

    ''' <summary>
    ''' La tabla toma el nombre del estilo que la carga de la ficha ya puso en la grilla, para
    ''' que se muestre con él, y queda enlazada.
    ''' </summary>
    Private Function Enlazar(ByVal dtg As DataGrid, ByVal dt As DataTable) As DataTable
        If dtg.TableStyles.Count > 0 Then dt.TableName = dtg.TableStyles(0).MappingName
        dtg.DataSource = dt
        Return dt
    End Function

    ''' <summary>
    ''' Copia las filas leídas en la tabla de la grilla, columna por columna del mismo nombre, para
    ''' que los lotes cargados tengan los tipos de los que se agregan en la ficha.
    ''' </summary>
    Private Function Pasar(ByVal dtGrilla As DataTable, ByVal dtLeida As DataTable) As DataTable
        Dim fila As DataRow
        For Each leida As DataRow In dtLeida.Rows
            fila = dtGrilla.NewRow
            For Each col As DataColumn In dtGrilla.Columns
                If dtLeida.Columns.Contains(col.ColumnName) AndAlso Not IsDBNull(leida(col.ColumnName)) Then fila(col) = leida(col.ColumnName)
            Next
            dtGrilla.Rows.Add(fila)
        Next
        Return dtGrilla
    End Function

    ''' <summary>
    ''' Suma de la columna Superficie de la grilla.
    ''' </summary>
    Friend Shared Function Superficie(ByVal dt As DataTable) As Double
        Dim total As Double = 0
        For Each fila As DataRow In dt.Rows
            total += CDbl(DatoACero(fila("Superficie")))
        Next
        Return total
    End Function

    ''' <summary>
    ''' Lotes de terreno rural en la grilla; txtTotal queda con la superficie total y grid en 1
    ''' cuando hay lotes (el primer lote agregado ya no vacía la grilla).
    ''' </summary>
    Public Function Terrenos(ByVal dtg As DataGrid, ByRef grid As Integer, ByVal txtTotal As TextBox) As DataTable
        Dim terreno As New Clas_SeleccionRural1
        Dim dt As DataTable = Pasar(terreno.GrillaTerrenos, Consultar(sp.sp_Consultar_Terrenos))
        terreno.EstiloGrillaTerrenos(dtg, dt)
        txtTotal.Text = Superficie(dt)
        grid = If(dt.Rows.Count > 0, 1, 0)
        Return dt
    End Function

    Public Function Cultivos(ByVal dtg As DataGrid, ByRef grid As Integer, ByVal txtTotal As TextBox) As DataTable
        Dim inversiones As New Clas_InversionesPermanentes
        Dim dt As DataTable = Pasar(inversiones.GrillaCultivos, Consultar(sp.sp_Consultar_Cultivos))
        inversiones.EstiloGrillaCultivos(dtg, dt)
        txtTotal.Text = Superficie(dt)
        grid = If(dt.Rows.Count > 0, 1, 0)
        Return dt
    End Function

    Public Function ObrasInternas(ByVal dtg As DataGrid, ByRef grid As Integer) As DataTable
        Dim inversiones As New Clas_InversionesPermanentes
        Dim dt As DataTable = Pasar(inversiones.GrillaObrasInt, Consultar(sp.sp_Consultar_ObrasInternas))
        inversiones.EstiloGrillaObrasInternas(dtg, dt)
        grid = If(dt.Rows.Count > 0, 1, 0)
        Return dt
    End Function

    ''' <summary>
    ''' Otras inversiones (Inversion_cod, Inversion_desc, Unidad, Codigos_cod, Codigos_desc, VU,
    ''' VT) con el estilo que ya tiene la grilla.
    ''' </summary>
    Public Function OtrasInversiones(ByVal dtg As DataGrid, ByRef grid As Integer) As DataTable
        Dim dt As DataTable = Enlazar(dtg, Consultar(sp.sp_Consultar_OtrasInversiones))
        grid = If(dt.Rows.Count > 0, 1, 0)
        Return dt
    End Function

    ''' <summary>
    ''' Selecciona en las listas de descripción del terreno las opciones grabadas del predio
    ''' rural; cada opción está en una sola de las listas.
    ''' </summary>
    Public Sub DescripcionTerreno(ByVal lstTopografia As ListBox, ByVal lstErosion As ListBox, ByVal lstRiesgos As ListBox, _
                                  ByVal lstForma As ListBox, ByVal lstDrenaje As ListBox)
        Dim listas() As ListBox = {lstTopografia, lstErosion, lstRiesgos, lstForma, lstDrenaje}
        For Each fila As DataRow In Consultar(sp.sp_Consultar_DescTerrenos, "R").Rows
            For Each lst As ListBox In listas
                If Seleccionar(lst, DatoNulo(fila(1))) Then Exit For
            Next
        Next
    End Sub

    ''' <summary>
    ''' Como DescripcionTerreno para poblaciones cercanas, vías y riego; los servicios básicos se
    ''' marcan en la lista de casillas.
    ''' </summary>
    Public Sub InfraServ(ByVal lstPoblaciones As ListBox, ByVal lstVias As ListBox, ByVal lstRiego As ListBox, _
                         ByVal cklServicios As CheckedListBox)
        Dim listas() As ListBox = {lstPoblaciones, lstVias, lstRiego}
        Dim i As Integer
        For Each fila As DataRow In Consultar(sp.sp_Consultar_InfraServ, "R").Rows
            i = cklServicios.FindStringExact(DatoNulo(fila(1)))
            If i >= 0 Then
                cklServicios.SetItemChecked(i, True)
            Else
                For Each lst As ListBox In listas
                    If Seleccionar(lst, DatoNulo(fila(1))) Then Exit For
                Next
            End If
        Next
    End Sub

End Class
