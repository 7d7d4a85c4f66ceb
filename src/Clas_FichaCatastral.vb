Imports ManipulaDatos

''' <summary>
''' Impresión de las fichas catastrales de un rango de claves: llena DsFichaCatastral con las
''' consultas de Bdd_FichaCatastral y lo entrega al informe Crp_FichaCatastral.
''' </summary>
Public Class Clas_FichaCatastral
    ''' <summary>
    ''' "URBANO" o "RURAL": elige la vista de los datos generales.
    ''' </summary>
    Public tipoPredio As String

    Private con As New ado
    Private bdd As New Bdd_FichaCatastral

    ''' <summary>
    ''' Fichas de los predios del tipo entre las dos claves. Devuelve Nothing, tras avisar, si no
    ''' hay ninguno.
    ''' </summary>
    Public Function CrearFicha(ByVal desde As String, ByVal hasta As String, ByVal pgb As ProgressBar, ByVal stb As StatusBar, ByVal frm As Form) As Object
        Dim ds As New DsFichaCatastral
        Dim dt As DataTable
        Dim rural As Boolean = tipoPredio.ToUpper = "RURAL"
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        stb.Text = "Consultando fichas..."
        If rural Then
            dt = Consultar(bdd.sp_ConsultaPredioRural, desde, hasta, tipoPredio)
        Else
            dt = Consultar(bdd.sp_ConsultaPredioUrbano, desde, hasta, tipoPredio)
        End If
        If dt.Rows.Count = 0 Then
            MsgBox("No existen predios entre las claves " & desde & " y " & hasta)
            Return Nothing
        End If
        pgb.Minimum = 0
        pgb.Maximum = dt.Rows.Count
        pgb.Value = 0
        For Each f As DataRow In dt.Rows
            ds.PREDIO.Rows.Add(FilaPredio(ds.PREDIO.NewPREDIORow, f, rural))
            pgb.Value += 1
            stb.Text = "Preparando fichas: " & pgb.Value & " de " & pgb.Maximum
            frm.Refresh()
        Next
        For Each f As DataRow In Consultar(bdd.sp_ConsultaRepLegal, desde, hasta).Rows
            Dim p As DsFichaCatastral.PREDIORow = BuscarPredio(ds, f.Item(0))
            If p IsNot Nothing Then
                p.Rep_Nombres = DatoNulo(f.Item(2)) & " " & DatoNulo(f.Item(3))
                p.Rep_Cedula = DatoNulo(f.Item(1))
                p.Rep_Direccion = DatoNulo(f.Item(4))
            End If
        Next
        For Each f As DataRow In Consultar(bdd.sp_ConsultaUsoSuelo, desde, hasta).Rows
            Dim p As DsFichaCatastral.PREDIORow = BuscarPredio(ds, f.Item(0))
            If p IsNot Nothing AndAlso IsDBNull(p("UsoSuelo")) Then p.UsoSuelo = DatoNulo(f.Item(2))
        Next
        Copiar(ds, ds.BLOQUES_PREDIO, Consultar(bdd.sp_Consultar_Bloques, desde, hasta, tipoPredio))
        Copiar(ds, ds.EDIFICACION_PREDIO, Consultar(bdd.sp_ConsultaTipoConstruccion, desde, hasta))
        Copiar(ds, ds.OTRAS_INVERSIONES, Consultar(bdd.sp_Consultar_OtrasInversiones, desde, hasta))
        Copiar(ds, ds.DESC_EDIFICACION, Consultar(bdd.sp_RubrosEdificacion, 6, "1", "4"))
        Copiar(ds, ds.DESC_OTRASINVERSIONES, Consultar(bdd.sp_Consultar_RubrosOtrasInver))
        ' Las filas propias de cada predio, con las consultas de la ficha rural (Bdd_Rural).
        Dim sp As New Bdd_Rural
        Dim letra As String = UCase(Left(tipoPredio, 1))
        For Each p As DsFichaCatastral.PREDIORow In ds.PREDIO.Rows
            Dim terrenos As DataTable = Consultar(sp.sp_Consultar_Terrenos, p.CodCatastral)
            CopiarDelPredio(ds.SECTORES_HOMOGENEOS, p.CodCatastral, terrenos)
            CopiarDelPredio(ds.USO_SUELO_RURAL, p.CodCatastral, terrenos)
            CopiarDelPredio(ds.CULTIVOS, p.CodCatastral, Consultar(sp.sp_Consultar_Cultivos, p.CodCatastral))
            CopiarDelPredio(ds.OBRAS_INTERNAS, p.CodCatastral, Consultar(sp.sp_Consultar_ObrasInternas, p.CodCatastral))
            CopiarDelPredio(ds.INFRA_SERV, p.CodCatastral, Consultar(sp.sp_Consultar_InfraServ, p.CodCatastral, letra))
            CopiarDelPredio(ds.DESCRIPCION_TERRENO, p.CodCatastral, Consultar(sp.sp_Consultar_DescTerrenos, p.CodCatastral, letra))
            CopiarDelPredio(ds.TRAS_DOMINIO, p.CodCatastral, Consultar(sp.sp_Consultar_TrasDominio, p.CodCatastral, "T"))
        Next
        stb.Text = "Listo"
        Dim rep As New Crp_FichaCatastral
        rep.SetDataSource(ds)
        rep.SetParameterValue("Param_Municipio", NombreMunicipio)
        rep.SetParameterValue("Param_TipoPredio", tipoPredio)
        Return rep
    End Function

    ''' <summary>
    ''' Ejecuta la consulta con los valores dados como parámetros, en ese orden.
    ''' </summary>
    Private Function Consultar(ByVal sentencia As String, ByVal ParamArray valores() As Object) As DataTable
        con.LimpiarParametro()
        For Each valor As Object In valores
            con.agregaParametro("@valor", OleDb.OleDbType.VarChar, valor)
        Next
        Return con.EjecutaDataTable(sentencia)
    End Function

    ''' <summary>
    ''' Pasa una fila de sp_ConsultaPredioUrbano o sp_ConsultaPredioRural a la fila de la ficha. El
    ''' nombre de la vista es "apellidos - nombres"; las características del terreno y, en el
    ''' rural, las de infraestructura siguen a la fecha de registro.
    ''' </summary>
    Private Function FilaPredio(ByVal p As DsFichaCatastral.PREDIORow, ByVal f As DataRow, ByVal rural As Boolean) As DsFichaCatastral.PREDIORow
        Dim nombre() As String = Split(DatoNulo(f("Nombre")), " - ", 2)
        Dim i As Integer
        p.CodCatastral = f("Pre_CodigoCatastral")
        p.CodAnterior = DatoNulo(f("Pre_CodigoAnterior"))
        p.Barrio = DatoNulo(f("Sitio"))
        p.Calle = DatoNulo(f("Calle"))
        p.Numero = DatoNulo(f("Pre_Numero"))
        p.Pro_Apellidos = nombre(0)
        If nombre.Length > 1 Then p.Pro_Nombres = nombre(1)
        p.Pro_Cedula = DatoNulo(f("RUC_CI"))
        p.Pro_Ciudad = DatoNulo(f("Pro_CiudadDomicilio"))
        p.Pro_Direccion = DatoNulo(f("Pro_DireccionDomicilio"))
        p.Pro_Telefono = DatoNulo(f("Pro_Telefono"))
        p.PropAnterior = DatoNulo(f("Pre_PropietarioAnterior"))
        p.CTopografica = DatoNulo(f("LocPr_CartaTopografica"))
        p.FAerea = DatoNulo(f("LocPr_FotoAerea"))
        p.Otros = DatoNulo(f("LocPr_Otros"))
        p.CoordE = DatoNulo(f("LocPr_CoordEste"))
        p.CoordN = DatoNulo(f("LocPr_CoordNorte"))
        p.AreaTerreno = DatoNulo(f("Pre_AreaTotalTer"))
        p.AreaConstruccion = DatoNulo(f("Pre_AreaTotalConst"))
        p.FrentePrincipal = DatoNulo(f.Item(18))
        p.ColindNorte = DatoNulo(f("LocPr_ColindNorte"))
        p.ColindSur = DatoNulo(f("LocPr_ColindSur"))
        p.ColindEste = DatoNulo(f("LocPr_ColindEste"))
        p.ColindOeste = DatoNulo(f("LocPr_ColindOeste"))
        p.Dominio = DatoNulo(f("Domin"))
        p.TrasDominio = DatoNulo(f("DOM"))
        p.Escritura = DatoNulo(f("Pre_Escritura"))
        p.EscrituraNo = DatoNulo(f("NESC"))
        p.Notaria = DatoNulo(f("Pre_Notaria"))
        p.FechaNotaria = DatoNulo(f("Pre_FechaInscri"))
        p.Lugar = DatoNulo(f("Pre_LugarInscri"))
        p.RegPropiedad = DatoNulo(f("Pre_RegProp"))
        p.FechaReg = DatoNulo(f("Pre_FechaReg"))
        For i = 1 To 5
            p("Terreno" & i) = DatoNulo(f.Item(31 + i))
        Next
        If rural Then
            For i = 1 To 3
                p("InfraServ" & i) = DatoNulo(f.Item(36 + i))
            Next
        End If
        p.Observaciones = DatoNulo(f("Pre_Observaciones"))
        p.Dimensiones = DatoNulo(f("Pre_DimTomadoPlanos"))
        p.OtraFuente = DatoNulo(f("Pre_OtraFuenteInf"))
        p.PropietarioDesc = DatoNulo(f("Pre_DescnPropietario"))
        p.Linderos = DatoNulo(f("Pre_linderosDef"))
        p.NuevoBloque = DatoNulo(f("Pre_NumNuevoBloque"))
        p.AmpBloque = DatoNulo(f("Pre_NumAmpliBloque"))
        Return p
    End Function

    Private Function BuscarPredio(ByVal ds As DsFichaCatastral, ByVal clave As Object) As DsFichaCatastral.PREDIORow
        For Each p As DsFichaCatastral.PREDIORow In ds.PREDIO.Rows
            If p.CodCatastral = CStr(clave) Then Return p
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Copia las filas, columna por columna, a la tabla de la ficha. Una tabla con la columna
    ''' CodCatastral solo recibe las filas de los predios de la ficha.
    ''' </summary>
    Private Sub Copiar(ByVal ds As DsFichaCatastral, ByVal tabla As DataTable, ByVal dt As DataTable)
        Dim conClave As Boolean = tabla.Columns.Contains("CodCatastral")
        For Each f As DataRow In dt.Rows
            If conClave AndAlso BuscarPredio(ds, f.Item(0)) Is Nothing Then Continue For
            Dim nueva As DataRow = tabla.NewRow
            For i As Integer = 0 To tabla.Columns.Count - 1
                nueva(i) = f.Item(i)
            Next
            tabla.Rows.Add(nueva)
        Next
    End Sub

    ''' <summary>
    ''' Copia las filas de un predio a la tabla de la ficha: su clave y las columnas de igual nombre.
    ''' </summary>
    Private Sub CopiarDelPredio(ByVal tabla As DataTable, ByVal clave As String, ByVal dt As DataTable)
        For Each f As DataRow In dt.Rows
            Dim nueva As DataRow = tabla.NewRow
            nueva("CodCatastral") = clave
            For Each c As DataColumn In tabla.Columns
                If dt.Columns.Contains(c.ColumnName) Then nueva(c) = f(c.ColumnName)
            Next
            tabla.Rows.Add(nueva)
        Next
    End Sub

End Class
