Imports ManipulaDatos

''' <summary>
''' Graba la ficha del predio: los datos que la pantalla pone en los campos de Clas_IngresoUrbano
''' y las tablas de la ficha. Aquí también están las comprobaciones de la clave.
''' </summary>
Public Class Clas_IngresoU_R
    Inherits Clas_IngresoUrbano

    ''' <summary>
    ''' Código (TraDo_Codigo) del traslado de dominio elegido.
    ''' </summary>
    Public TrasDominio As String

    ' Propietario: apellidos y nombres de la persona, o el tipo de institución (TipoOrganizacion es
    ' su código, vacío si es nuevo, bajo TipoOrgPadre) y su nombre. RucInstitucion y CedCiudadano
    ' llevan ceros en la clave que no aplica. Las claves "anteriores" son las que se corrigen.
    Public Apellidos, Nombres, TipoOrganizacion, TipoOrgPadre As String
    Public RucAnterior, CedulaAnterior, CedulaRlAnterior As String
    Public RlApellidos, RlNombres, RlDireccion As String
    ' Ubicación: sitio y calle con sus códigos (txt_auxCalle), vacíos si son nuevos.
    Public Sitio, SitioCodigo, Calle As String
    Public FrenteFondo As String

    ''' <summary>
    ''' Los elementos marcados de la lista, separados por coma.
    ''' </summary>
    Public Function verSeleccionados(ByVal ckl As CheckedListBox) As String
        Dim marcados As New List(Of String)
        For Each elemento As Object In ckl.CheckedItems
            marcados.Add(CStr(elemento))
        Next
        Return String.Join(", ", marcados.ToArray)
    End Function

    ''' <summary>
    ''' Una clave de propiedad horizontal (unidad distinta de "000") vale si existe el predio
    ''' matriz: la misma clave terminada en "000".
    ''' </summary>
    Public Function codigo_propiedadH(ByVal codigo As String) As Boolean
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, Left(codigo, 15) & "000")
        Return con.EjecutaDataTable(New Bdd_IngresoUrbano().sp_confirmar_codigo()).Rows.Count > 0
    End Function
#Region "Grabar"
    Private Objsp As New Bdd_IngresoUrbano
    Private Rural As New Bdd_Rural
    Private Const SinRuc As String = "0000000000000"
    Private Const SinCedula As String = "0000000000"

    ''' <summary>
    ''' Graba la ficha urbana en una transacción: ubicación, propietario, el predio (con la clave
    ''' nueva si cambió) y sus tablas, que se reescriben enteras. claveAnterior es la clave con que
    ''' se abrió el predio ("" al ingresarlo). localizacion: carta topográfica, foto aérea, otros,
    ''' coordenadas este y norte, colindantes norte, sur, este y oeste. alicuotas (terreno común,
    ''' terreno privado, edificación común, edificación privada, general) solo en propiedad
    ''' horizontal; Nothing si no aplica. Un error deshace todo y llega al llamador.
    ''' </summary>
    Public Sub Grabar(ByVal claveAnterior As String, ByVal localizacion() As String, ByVal bloques As DataTable, _
                      ByVal valoresBloques As DataTable, ByVal edificacion As DataTable, ByVal suelo As DataTable, _
                      ByVal otrasInver As DataTable, ByVal alicuotas() As String)
        EnTransaccion(Sub(con As ado)
            Dim grabados As DataTable = BloquesGrabados(con, claveAnterior)
            If claveAnterior <> "" Then BorrarDetalle(con, claveAnterior)
            GrabarDatosPrincipales(con, claveAnterior)
            Ejecutar(con, Rural.sp_Grabar_LocPredio(), CodigoPredial, localizacion(0), localizacion(1), localizacion(2), _
                     CDbl(DatoACero(localizacion(3))), CDbl(DatoACero(localizacion(4))), localizacion(5), localizacion(6), localizacion(7), localizacion(8))
            If DatoNothing(TrasDominio) <> "" Then Ejecutar(con, Rural.sp_Grabar_TrasDominio(), CodigoPredial, TrasDominio)
            If DatoNothing(Escritura) <> "" And Escritura <> "SI" Then Ejecutar(con, Rural.sp_Grabar_TrasDominio(), CodigoPredial, Escritura)
            For Each codigo As String In New String() {Tocupacion, Tcaracsuelo, Ttopografia, Tlocalizacion, Tforma}
                If DatoNothing(codigo) <> "" Then Ejecutar(con, Objsp.sp_IngresarTerrenoU(), CodigoPredial, codigo)
            Next
            For Each codigo As String In New String() {ISviasUso, ISviasmaterial, ISalcant}
                If DatoNothing(codigo) <> "" Then Ejecutar(con, Objsp.sp_IngresarInfraServU(), CodigoPredial, codigo)
            Next
            GrabarServicios(con, ISenerE, medidorEE)
            GrabarServicios(con, ISagua, medidorAgua)
            GrabarServicios(con, ISotros, "")
            If Not suelo Is Nothing Then
                For Each fila As DataRow In suelo.Rows
                    Ejecutar(con, Objsp.sp_IngresarUsoSueloU(), CodigoPredial, fila("codigo"))
                Next
            End If
            GrabarBloques(con, bloques, valoresBloques, edificacion, grabados)
            If Not otrasInver Is Nothing Then
                For Each fila As DataRow In otrasInver.Rows
                    Ejecutar(con, Rural.sp_Grabar_OtrasInver(), CodigoPredial, fila("Codigos_cod"), CDbl(DatoACero(fila("Unidad"))))
                Next
            End If
            If Not alicuotas Is Nothing Then
                Ejecutar(con, Rural.sp_Grabar_Alicuotas(), CodigoPredial, CDbl(DatoACero(alicuotas(0))), CDbl(DatoACero(alicuotas(1))), _
                         CDbl(DatoACero(alicuotas(2))), CDbl(DatoACero(alicuotas(3))), CDbl(DatoACero(alicuotas(4))))
            End If
        End Sub)
    End Sub

    ''' <summary>
    ''' Borra el predio y todas las tablas de su ficha, en una transacción.
    ''' </summary>
    Public Sub Eliminar(ByVal clave As String)
        EnTransaccion(Sub(con As ado)
                          BorrarDetalle(con, clave)
                          Ejecutar(con, New Bdd_Comun().sp_eliminarPredio(), clave)
                      End Sub)
    End Sub

    ' Corre accion en una transacción; un error la deshace y llega al llamador.
    Private Sub EnTransaccion(ByVal accion As Action(Of ado))
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        If Not con.FncConexion() Then Throw New ApplicationException("No hay conexión con la base de datos")
        Dim trans = con.IniciaTrans()
        Try
            accion(con)
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            Throw
        Finally
            con.FncCierreConexion()
        End Try
    End Sub

    ''' <summary>
    ''' La parte que comparten la ficha urbana y la rural, dentro de la transacción de con: crea el
    ''' sitio y la calle que no existan, graba el propietario (persona o institución) y el
    ''' representante legal, y la fila del predio (UPDATE con la clave anterior, INSERT sin ella).
    ''' Usa los campos de la clase; deja en RucInstitucion, CedCiudadano, txt_RlRuc y txt_auxCalle
    ''' lo que quedó grabado.
    ''' </summary>
    Public Sub GrabarDatosPrincipales(ByVal con As ado, ByVal claveAnterior As String)
        GrabarUbicacion(con)
        GrabarPropietario(con)
        Dim fechaIngreso As Object = Now
        If claveAnterior <> "" Then
            Dim dt As DataTable = Consultar(con, "select Pre_FechaIngreso from PREDIO where Pre_CodigoCatastral = ?", claveAnterior)
            If dt.Rows.Count > 0 Then fechaIngreso = dt.Rows(0)(0)
        End If
        Dim valores As New ArrayList(New Object() {CodigoPredial, fechaIngreso, Div_Politica1, DatoNothing(txt_CodAnterior), _
            DatoNothing(txt_auxCalle), DatoNothing(txt_numeroU), DatoNothing(txt_Nombre), RucInstitucion, CedCiudadano, txt_RlRuc, _
            DatoNothing(txt_ProANombres), CDbl(DatoACero(txt_AreaTotal)), CDbl(DatoACero(txt_AreaConst)), _
            CDbl(DatoACero(txt_FrentePrincipal)), CDbl(DatoACero(txt_FondoRelativo)), CDbl(DatoACero(FrenteFondo)), _
            DatoNothing(Dominio), DatoNothing(Escritura)})
        Dim band As String = ""
        If Escritura = "SI" Then
            band = "F"
            valores.AddRange(New Object() {DatoNothing(txt_Notaria), FechaMascara(msk_FechaNotaria), DatoNothing(txt_Lugar), _
                                           DatoNothing(txt_RPropiedad), FechaMascara(msk_FechaProp)})
        End If
        valores.AddRange(New Object() {DatoNothing(txt_Observaciones), DatoNothing(chk_Dimensiones), DatoNothing(chk_OtraFuente), _
            DatoNothing(chk_Desconoce), DatoNothing(LinderosDef), CInt(Val(txt_NuevoBloque)), CInt(Val(nup_Ampliacion)), _
            Tipopredio, PHorizontal, Estado})
        If claveAnterior = "" Then
            Ejecutar(con, Objsp.sp_IngresarPredio(band), valores.ToArray)
        Else
            valores.Add(claveAnterior)
            Ejecutar(con, Objsp.sp_ModificarPredio(band), valores.ToArray)
        End If
    End Sub

    ' Sitio (código de 4) y calle (código del sitio y 4 más) de la parroquia; los que no existen
    ' se crean con el código siguiente.
    Private Sub GrabarUbicacion(ByVal con As ado)
        If DatoNothing(Sitio) = "" Then Exit Sub
        If DatoNothing(SitioCodigo) = "" Then SitioCodigo = Ubicacion(con, Sitio, "", 4)
        If DatoNothing(Calle) = "" Then
            txt_auxCalle = SitioCodigo
        ElseIf DatoNothing(txt_auxCalle) = "" Then
            txt_auxCalle = Ubicacion(con, Calle, SitioCodigo, 8)
        End If
    End Sub

    Private Function Ubicacion(ByVal con As ado, ByVal descripcion As String, ByVal padre As String, ByVal largo As Integer) As String
        Dim dt As DataTable = Consultar(con, Objsp.sp_IUSelectSitio(), descripcion, Div_Politica1, padre, largo)
        If dt.Rows.Count > 0 Then Return CStr(dt.Rows(0)(0))
        dt = Consultar(con, New Bdd_Comun().sp_Generarclave("UBICACION", "Ubi_Codigo", largo, padre))
        Dim codigo As String = padre & Format(CInt(Val(Right(DatoNulo(dt.Rows(0)(0)), 4))) + 1, "0000")
        Ejecutar(con, Objsp.sp_Ingresarsitio(), codigo, padre, descripcion, Div_Politica1)
        Return codigo
    End Function

    ' Propietario y representante legal: una institución lleva RucInstitucion y su tipo; una
    ' persona, CedCiudadano. Una clave vacía queda en ceros (propietario desconocido).
    Private Sub GrabarPropietario(ByVal con As ado)
        If DatoNothing(RucInstitucion) = "" Then RucInstitucion = SinRuc
        If DatoNothing(CedCiudadano) = "" Then CedCiudadano = SinCedula
        If RucInstitucion <> SinRuc Then
            If DatoNothing(TipoOrganizacion) = "" Then
                Dim dt As DataTable = Consultar(con, Objsp.sp_IUSelectTipoOrg(), Apellidos, 4)
                If dt.Rows.Count > 0 Then
                    TipoOrganizacion = CStr(dt.Rows(0)(0))
                Else
                    dt = Consultar(con, New Bdd_Comun().sp_Generarclave("TIPO_ORGANIZACION", "TipOr_Codigo", 4))
                    TipoOrganizacion = Format(CInt(Val(DatoNulo(dt.Rows(0)(0)))) + 1, "0000")
                    Ejecutar(con, Objsp.sp_IngresarTipoOrg(), TipoOrganizacion, TipoOrgPadre, Apellidos)
                End If
            End If
            Dim anterior As String = IIf(DatoNothing(RucAnterior) = "", RucInstitucion, RucAnterior)
            If Consultar(con, Objsp.sp_IUSelectInstitucionRUC(), anterior).Rows.Count > 0 Then
                Ejecutar(con, Objsp.sp_ModificarInstitucion(), RucInstitucion, Nombres, TipoOrganizacion, anterior)
            Else
                Ejecutar(con, Objsp.sp_IngresarInstitucion(), RucInstitucion, Nombres, TipoOrganizacion)
            End If
        ElseIf CedCiudadano <> SinCedula Then
            GrabarCiudadano(con, CedCiudadano, CedulaAnterior, Apellidos, Nombres)
        End If
        If Consultar(con, Objsp.sp_ConsultarPropietario(), RucInstitucion, CedCiudadano).Rows.Count > 0 Then
            Ejecutar(con, Objsp.sp_ActualizarPropietario(), DatoNothing(txt_ProCiudad), DatoNothing(txt_ProDireccion), _
                     DatoNothing(txt_ProTelf), DatoNothing(txt_ProMail), RucInstitucion, CedCiudadano)
        Else
            Ejecutar(con, Objsp.sp_IngresarPropietario(), RucInstitucion, CedCiudadano, DatoNothing(txt_ProCiudad), _
                     DatoNothing(txt_ProDireccion), DatoNothing(txt_ProTelf), DatoNothing(txt_ProMail))
        End If
        If DatoNothing(txt_RlRuc) = "" Then
            txt_RlRuc = SinCedula
        ElseIf txt_RlRuc <> SinCedula Then
            GrabarCiudadano(con, txt_RlRuc, CedulaRlAnterior, RlApellidos, RlNombres)
            If Consultar(con, Objsp.sp_ConsultarPropietario(), SinRuc, txt_RlRuc).Rows.Count = 0 Then
                Ejecutar(con, Objsp.sp_IngresarRLegal(), SinRuc, txt_RlRuc, DatoNothing(RlDireccion))
            End If
        End If
    End Sub

    ' Crea el ciudadano o actualiza sus nombres; con una cédula anterior la corrige.
    Private Sub GrabarCiudadano(ByVal con As ado, ByVal cedula As String, ByVal anterior As String, ByVal ape As String, ByVal nom As String)
        If DatoNothing(anterior) = "" Then anterior = cedula
        If Consultar(con, Objsp.sp_IUSelectCiudadanoRuc(), anterior).Rows.Count > 0 Then
            Ejecutar(con, Objsp.sp_ModificarCiudadano(), cedula, ape, nom, anterior)
        Else
            Ejecutar(con, Objsp.sp_IngresarCiudadano(), cedula, ape, nom)
        End If
    End Sub

    ' Servicios de una lista de varias opciones ((i, 0) código); el primero lleva el medidor.
    Private Sub GrabarServicios(ByVal con As ado, ByVal valores As Array, ByVal medidor As String)
        If valores Is Nothing Then Exit Sub
        For i As Integer = 0 To valores.GetLength(0) - 1
            Dim codigo As String = DatoNulo(valores.GetValue(i, 0))
            If codigo = "" Then Continue For
            If i = 0 And DatoNothing(medidor) <> "" Then
                Ejecutar(con, Objsp.sp_IngresarInfraServMedidorU(), CodigoPredial, codigo, medidor)
            Else
                Ejecutar(con, Objsp.sp_IngresarInfraServU(), CodigoPredial, codigo)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Edad, reparación, pisos y porcentaje a reparar grabados de cada bloque del predio
    ''' (sp_EdadEdificacion), leídos antes de borrarlos para grabar la ficha otra vez.
    ''' </summary>
    Public Function BloquesGrabados(ByVal con As ado, ByVal clave As String) As DataTable
        Return Consultar(con, New Bdd_ModificacionUrbano().sp_EdadEdificacion(), clave)
    End Function

    ''' <summary>
    ''' Bloques con sus valores (de la valoración, si la hubo), edad, reparación, pisos y
    ''' porcentaje a reparar, y los rubros de edificación de cada uno; grabados son los de
    ''' BloquesGrabados. Un bloque sin reparación queda con 0, como lo lee la ficha.
    ''' </summary>
    Public Sub GrabarBloques(ByVal con As ado, ByVal bloques As DataTable, ByVal valores As DataTable, ByVal edificacion As DataTable, ByVal grabados As DataTable)
        If bloques Is Nothing Then Exit Sub
        For Each bloque As DataRow In bloques.Rows
            Dim numero As Integer = CInt(bloque(0))
            Dim v() As Object = {0.0, 0.0, 0.0, 0.0}
            If Not valores Is Nothing Then
                For Each fila As DataRow In valores.Select("Numbloque = " & numero)
                    v = New Object() {fila("SumaIndices"), fila("Valorm2Reposicion"), fila("Valorm2Comercial"), fila("ValorComercialbloque")}
                Next
            End If
            Ejecutar(con, Rural.sp_Grabar_Bloques(), CodigoPredial, numero, CDbl(DatoACero(bloque(1))), v(0), v(1), v(2), v(3))
            For Each campo As String In New String() {"BloPr_EdadReparacion", "BloPr_PorcentajeReparacion"}
                Ejecutar(con, Objsp.sp_ActualizarEdificacionU(campo), 0, CodigoPredial, numero)
            Next
        Next
        If edificacion Is Nothing Then Exit Sub
        Dim campos As New Hashtable
        campos("0102") = "BloPr_EdadConstr" : campos("0104") = "BloPr_EdadReparacion"
        campos("0105") = "BloPr_NumPisos" : campos("7777") = "BloPr_PorcentajeReparacion"
        For Each fila As DataRow In edificacion.Rows
            Dim codigo As String = CStr(fila(0))
            If campos.ContainsKey(Left(codigo, 4)) Then
                Ejecutar(con, Objsp.sp_ActualizarEdificacionU(CStr(campos(Left(codigo, 4)))), Numero(fila, CStr(campos(Left(codigo, 4))), grabados), CodigoPredial, CInt(Val(fila(3))))
            End If
            If codigo <> "7777" Then Ejecutar(con, Objsp.sp_IngresarEdificacionU(), CodigoPredial, CInt(Val(fila(3))), codigo)
        Next
    End Sub

    ' El número del rubro: el escrito en la ficha (columna 4) o, en un rubro leído de la ficha
    ' grabada (su columna 4 es el texto de la lista), el que su bloque tiene grabado en campo.
    Private Function Numero(ByVal fila As DataRow, ByVal campo As String, ByVal grabados As DataTable) As Integer
        If IsNumeric(fila(4)) Then Return CInt(Val(fila(4)))
        For Each bloque As DataRow In grabados.Select("BloPr_Numero = " & CInt(Val(fila(3))))
            Return CInt(DatoACero(bloque(campo)))
        Next
        Return 0
    End Function

    ' Quita las tablas de la ficha del predio.
    Private Sub BorrarDetalle(ByVal con As ado, ByVal clave As String)
        For Each sentencia As String In New String() {Objsp.sp_DeleteTerrenoU(), Objsp.sp_DeleteInfraServU(), Objsp.sp_DeleteUsoSueloU(), _
                Objsp.sp_DeleteEdificacionU(), Rural.sp_BorrarLocalizacion(), Rural.sp_BorrarTrasDominio(), Rural.sp_BorrarBloque(), _
                Rural.sp_BorrarOtrasInver(), Rural.sp_BorrarAlicuotas()}
            Ejecutar(con, sentencia, clave)
        Next
    End Sub

    ' Fecha dd/mm/aaaa de la máscara; Nothing si no está completa.
    Private Function FechaMascara(ByVal texto As String) As Object
        Dim valor As Date
        If Date.TryParseExact(DatoNothing(texto), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, valor) Then Return valor
        Return Nothing
    End Function

    Private Sub Ejecutar(ByVal con As ado, ByVal sentencia As String, ByVal ParamArray valores() As Object)
        Parametros(con, valores)
        con.EjecutaNonQueryTrans(sentencia)
    End Sub

    Private Function Consultar(ByVal con As ado, ByVal sentencia As String, ByVal ParamArray valores() As Object) As DataTable
        Parametros(con, valores)
        Return con.EjecutaDataTableSinConexion(sentencia)
    End Function

    ' Cada valor con el tipo que le corresponde: fecha, número o texto (un nulo de la base va
    ' como nulo).
    Friend Shared Sub Parametros(ByVal con As ado, ByVal valores() As Object)
        con.LimpiarParametro()
        For Each valor As Object In valores
            If TypeOf valor Is Date Then
                con.agregaParametro("@p", OleDb.OleDbType.Date, valor)
            ElseIf TypeOf valor Is Double Or TypeOf valor Is Decimal Then
                con.agregaParametro("@p", OleDb.OleDbType.Double, valor)
            ElseIf TypeOf valor Is Integer Then
                con.agregaParametro("@p", OleDb.OleDbType.Integer, valor)
            Else
                con.agregaParametro("@p", OleDb.OleDbType.VarChar, valor)
            End If
        Next
    End Sub
#End Region
End Class
