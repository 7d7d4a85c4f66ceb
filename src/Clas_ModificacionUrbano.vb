Imports ManipulaDatos

''' <summary>
''' Lee un predio grabado (Bdd_ModificacionUrbano) y lo muestra en los controles de la ficha o del
''' certificado: clave, ubicación, propietario, representante legal, terreno, infraestructura,
''' uso del suelo, edificación y observaciones. ClaveCatastralModi es la clave del predio.
''' </summary>
Public Class Clas_ModificacionUrbano

    Public ClaveCatastralModi As String = ""
    Private Objsp As New Bdd_ModificacionUrbano

    ''' <summary>
    ''' Reparte la clave (parroquia 6, zona 2, sector 2, manzana 2, predio 3, propiedad
    ''' horizontal 3) en las cajas y devuelve el tipo de propiedad horizontal del predio ("0" si no
    ''' tiene).
    ''' </summary>
    Public Function Fnc_ClaveCatastral(ByVal parroquia As TextBox, ByVal zona As TextBox, ByVal sector As TextBox, _
                                       ByVal manzana As TextBox, ByVal predio As TextBox, ByVal pHorizontal As TextBox) As String
        Dim dt As DataTable = Consultar(Objsp.sp_ClaveCatastral_DatosPrincipales())
        parroquia.Text = Mid(ClaveCatastralModi, 1, 6)
        zona.Text = Mid(ClaveCatastralModi, 7, 2)
        sector.Text = Mid(ClaveCatastralModi, 9, 2)
        manzana.Text = Mid(ClaveCatastralModi, 11, 2)
        predio.Text = Mid(ClaveCatastralModi, 13, 3)
        pHorizontal.Text = Mid(ClaveCatastralModi, 16, 3)
        If dt.Rows.Count = 0 OrElse DatoNulo(dt.Rows(0)("Pre_PropiedadHorizontal")).Trim = "" Then Return "0"
        Return CStr(dt.Rows(0)("Pre_PropiedadHorizontal"))
    End Function

    ''' <summary>
    ''' Código anterior, número y propietario anterior.
    ''' </summary>
    Public Sub Fnc_DatosPrinc(ByVal codAnterior As TextBox, ByVal numero As TextBox, ByVal propAnterior As TextBox)
        Dim dt As DataTable = Consultar(Objsp.sp_ClaveCatastral_DatosPrincipales())
        If dt.Rows.Count = 0 Then Exit Sub
        codAnterior.Text = DatoNulo(dt.Rows(0)("Pre_CodigoAnterior"))
        numero.Text = DatoNulo(dt.Rows(0)("Pre_Numero"))
        propAnterior.Text = DatoNulo(dt.Rows(0)("Pre_PropietarioAnterior"))
    End Sub

    ''' <summary>
    ''' Sitio y calle con sus códigos (el del sitio son los 4 primeros de la calle).
    ''' </summary>
    Public Sub Fnc_ubicacion(ByVal sitio As TextBox, ByVal calle As TextBox, ByVal codSitio As TextBox, ByVal codCalle As TextBox)
        Dim dt As DataTable = Consultar(Objsp.sp_Ubicacion())
        If dt.Rows.Count = 0 Then Exit Sub
        sitio.Text = DatoNulo(dt.Rows(0)("Sitio"))
        calle.Text = DatoNulo(dt.Rows(0)("Calle"))
        codCalle.Text = DatoNulo(dt.Rows(0)("Ubi_Codigo"))
        codSitio.Text = Left(codCalle.Text, 4)
    End Sub

    ''' <summary>
    ''' Propietario: una institución (RUC distinto de ceros) llena el tipo de organización, su
    ''' subtipo en apellidos (con su código en aux) y el nombre, y devuelve "Org"; un ciudadano
    ''' llena apellidos, nombres y cédula y devuelve "Ciu". Luego teléfono, correo, ciudad y
    ''' dirección.
    ''' </summary>
    Public Function Fnc_propietario(ByVal tipoOrg As ComboBox, ByVal apellidos As TextBox, ByVal nombres As TextBox, _
                                    ByVal ruc As TextBox, ByVal telefono As TextBox, ByVal correo As TextBox, _
                                    ByVal ciudad As TextBox, ByVal direccion As TextBox, ByVal aux As TextBox) As String
        Dim tipo As String = "Ciu"
        Dim fila As DataRow
        Dim dt As DataTable = Consultar(Objsp.sp_PropietarioInstitucion())
        If dt.Rows.Count > 0 AndAlso CStr(dt.Rows(0)("Ins_Ruc")) <> "0000000000000" Then
            fila = dt.Rows(0)
            tipo = "Org"
            tipoOrg.Text = CStr(fila("tipo_org"))
            apellidos.Text = DatoNulo(fila("Apellido"))
            aux.Text = CStr(fila("TipOr_Codigo"))
            nombres.Text = DatoNulo(fila("Ins_Nombre"))
            ruc.Text = CStr(fila("Ins_Ruc"))
        Else
            dt = Consultar(Objsp.sp_PropietarioCiudadano())
            If dt.Rows.Count = 0 Then Return tipo
            fila = dt.Rows(0)
            apellidos.Text = DatoNulo(fila("Ciu_Apellidos"))
            nombres.Text = DatoNulo(fila("Ciu_Nombres"))
            ruc.Text = CStr(fila("Ciu_Cedula"))
        End If
        telefono.Text = DatoNulo(fila("Pro_Telefono"))
        correo.Text = DatoNulo(fila("Pro_Email"))
        ciudad.Text = DatoNulo(fila("Pro_CiudadDomicilio"))
        direccion.Text = DatoNulo(fila("Pro_DireccionDomicilio"))
        Return tipo
    End Function

    ''' <summary>
    ''' Representante legal; False si el predio no tiene.
    ''' </summary>
    Public Function Fnc_RepresentanteLegal(ByVal apellidos As TextBox, ByVal nombres As TextBox, ByVal cedula As TextBox, ByVal direccion As TextBox) As Boolean
        Dim dt As DataTable = Consultar(Objsp.sp_RepresentanteLegal())
        If dt.Rows.Count = 0 Then Return False
        apellidos.Text = DatoNulo(dt.Rows(0)("Ciu_Apellidos"))
        nombres.Text = DatoNulo(dt.Rows(0)("Ciu_Nombres"))
        cedula.Text = DatoNulo(dt.Rows(0)("Ciu_RepLegal"))
        direccion.Text = DatoNulo(dt.Rows(0)("Pro_DireccionDomicilio"))
        Return True
    End Function

    ''' <summary>
    ''' Elige en las listas de ocupación, suelo, topografía, localización y forma lo grabado.
    ''' </summary>
    Public Sub Fnc_tERRENOS(ByVal ParamArray listas() As ListBox)
        Seleccionar(Consultar(Objsp.sp_TERRENOS(), "U"), listas)
    End Sub

    ''' <summary>
    ''' Elige y marca la infraestructura y los servicios grabados, con los medidores de energía
    ''' eléctrica y agua.
    ''' </summary>
    Public Sub Fnc_InfraServ(ByVal viasUso As ListBox, ByVal viasMaterial As ListBox, ByVal energia As CheckedListBox, _
                             ByVal agua As CheckedListBox, ByVal alcantarillado As ListBox, ByVal otros As CheckedListBox, _
                             ByVal medidorEE As TextBox, ByVal medidorAgua As TextBox, ByVal lblMedidorEE As Label, ByVal lblMedidorAgua As Label)
        Dim dt As DataTable = Consultar(Objsp.sp_InfraServ(), "U")
        Seleccionar(dt, New ListBox() {viasUso, viasMaterial, energia, agua, alcantarillado, otros})
        For Each fila As DataRow In dt.Rows
            If DatoNulo(fila("InfSeP_Medidor")) <> "" Then
                If energia.Items.IndexOf(fila("Nombre")) >= 0 Then medidorEE.Text = CStr(fila("InfSeP_Medidor"))
                If agua.Items.IndexOf(fila("Nombre")) >= 0 Then medidorAgua.Text = CStr(fila("InfSeP_Medidor"))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Usos del suelo grabados (CodigoPadre, codigo, nombre, coeficiente).
    ''' </summary>
    Public ReadOnly Property Fnc_UsoSuelos() As DataTable
        Get
            Return Consultar(Objsp.sp_UsoSuelo())
        End Get
    End Property

    ''' <summary>
    ''' Rubros de edificación grabados de todos los bloques (codigo, nombre, coeficiente, bloque,
    ''' nombreLista); tipo "U" o "R" elige el coeficiente.
    ''' </summary>
    Public Function Fnc_Edificacion(ByVal tipo As String) As DataTable
        Return Consultar(Objsp.sp_Edificacion(tipo))
    End Function

    ''' <summary>
    ''' Por bloque: número, edad, edad de reparación, pisos, tipo de construcción y porcentaje a
    ''' reparar.
    ''' </summary>
    Public ReadOnly Property Fnc_EdadEdificacion() As DataTable
        Get
            Return Consultar(Objsp.sp_EdadEdificacion())
        End Get
    End Property

    ''' <summary>
    ''' Observaciones y datos de la toma: fuente de la superficie (Pre_DimTomadoPlanos "E"
    ''' escritura, "P" propietario, "C" cartografía), propietario desconocido, otra fuente,
    ''' linderos definidos, nuevo bloque y bloque ampliado.
    ''' </summary>
    Public Sub Fnc_Observaciones(ByVal observaciones As TextBox, ByVal dimensiones As CheckBox, ByVal desconoce As CheckBox, _
                                 ByVal otraFuente As CheckBox, ByVal lindSi As CheckBox, ByVal lindNo As CheckBox, _
                                 ByVal nuevoBloque As TextBox, ByVal chkNuevoBloque As CheckBox, ByVal ampliacion As NumericUpDown, _
                                 ByVal chkAmpliacion As CheckBox, ByVal enConstruccion As GroupBox, ByVal nBloques As String, _
                                 ByVal supEscritura As RadioButton, ByVal supPropietario As RadioButton, ByVal supCartografia As RadioButton)
        Dim dt As DataTable = Consultar(Objsp.sp_Observaciones())
        If dt.Rows.Count = 0 Then Exit Sub
        Dim fila As DataRow = dt.Rows(0)
        observaciones.Text = DatoNulo(fila("Pre_Observaciones"))
        Select Case DatoNulo(fila("Pre_DimTomadoPlanos"))
            Case "C" : supCartografia.Checked = True
            Case "E" : supEscritura.Checked = True
            Case "P" : supPropietario.Checked = True
        End Select
        desconoce.Checked = DatoNulo(fila("Pre_DescnPropietario")) = "SI"
        otraFuente.Checked = DatoNulo(fila("Pre_OtraFuenteInf")) = "SI"
        lindSi.Checked = DatoNulo(fila("Pre_linderosDef")) = "SI"
        lindNo.Checked = DatoNulo(fila("Pre_linderosDef")) = "NO"
        If Val(DatoNulo(fila("Pre_NumNuevoBloque"))) > 0 Then
            chkNuevoBloque.Checked = True
            nuevoBloque.Text = CStr(fila("Pre_NumNuevoBloque"))
        End If
        If Val(DatoNulo(fila("Pre_NumAmpliBloque"))) > 0 And Val(nBloques) > 0 Then
            chkAmpliacion.Checked = True
            ampliacion.Maximum = CDec(Val(nBloques))
            ampliacion.Value = CDec(fila("Pre_NumAmpliBloque"))
        End If
    End Sub

    ' Elige en cada lista el elemento "ficha  descripción" de las filas (columna Nombre); en
    ' las listas de varias opciones lo marca. Elegirlo dispara el manejador de la lista.
    Private Sub Seleccionar(ByVal dt As DataTable, ByVal listas() As ListBox)
        For Each fila As DataRow In dt.Rows
            For Each lst As ListBox In listas
                Dim i As Integer = lst.FindStringExact(DatoNulo(fila("Nombre")))
                If i < 0 Then Continue For
                If TypeOf lst Is CheckedListBox Then CType(lst, CheckedListBox).SetItemChecked(i, True)
                lst.SetSelected(i, True)
            Next
        Next
    End Sub

    ' Ejecuta la consulta con la clave del predio y los parámetros que siguen.
    Private Function Consultar(ByVal sentencia As String, ByVal ParamArray parametros() As String) As DataTable
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@clave", OleDb.OleDbType.VarChar, ClaveCatastralModi)
        For Each p As String In parametros
            con.agregaParametro("@p", OleDb.OleDbType.VarChar, p)
        Next
        Return con.EjecutaDataTable(sentencia)
    End Function
End Class
