Imports ManipulaDatos

''' <summary>
''' Variables globales de la sesión y rutinas comunes: validación de controles, conversión de
''' datos y pequeñas consultas compartidas por las pantallas.
''' </summary>
Public Module Modulo

#Region " Variables globales "
    ' Conexión y municipio; las lee CargarConfiguracion del App.config.
    Public Nombrebdd As String = ""
    Public servidor As String = ""
    Public DP As String = ""                        ' código del cantón (4 dígitos)
    Public tipoPredialArchivo As String = ""        ' "U" urbano, "R" rural, "I" ambos
    Public IntegradoArchivo As String = ""          ' "B": integrado con contabilidad
    Public SistemaREDArchivo As String = ""         ' "R": base Access en red
    Public AñoValoracion As String = ""
    Public CodigoPeriodoCatastral As String = ""

    ' Usuario que ingresó al sistema.
    Public UsuCodigo As Integer
    Public Usunombre As String = ""
    Public UsuNombreUsuario As String = ""
    Public perfil As String = ""

    ' Datos de trabajo que las pantallas se pasan entre sí.
    Public AñoTrabajo As String = ""
    Public NombreMunicipio As String = ""
    Public ModuloPath As String = ""
    Public tipoPredial As String = ""               ' "Urbano" / "Rural"
    Public tipoPredialDeterminacion As String = ""
    Public AcciónPredialFicha As String = ""        ' "Ing", "Modi" o "Cons"
    Public ClaveCatastralModi As String = ""
    Public parroquia As String = ""
    Public PantallaModificar As Form
    Public cta_vtnpst As Integer
    Public Const tab As String = vbTab
#End Region

    ''' <summary>
    ''' Lee la sección appSettings del App.config en las variables globales. Una clave que falta
    ''' deja el valor que la variable ya tiene.
    ''' </summary>
    Public Sub CargarConfiguracion()
        Dim conf As Specialized.NameValueCollection = System.Configuration.ConfigurationManager.AppSettings
        Nombrebdd = If(conf("Nombrebdd"), Nombrebdd)
        servidor = If(conf("servidor"), servidor)
        DP = If(conf("DP"), DP)
        tipoPredialArchivo = If(conf("tipoPredialArchivo"), tipoPredialArchivo)
        IntegradoArchivo = If(conf("IntegradoArchivo"), IntegradoArchivo)
        SistemaREDArchivo = If(conf("SistemaREDArchivo"), SistemaREDArchivo)
        AñoValoracion = If(conf("AñoValoracion"), AñoValoracion)
        CodigoPeriodoCatastral = If(conf("CodigoPeriodoCatastral"), CodigoPeriodoCatastral)
    End Sub

#Region " Validaciones "
    ' Sólo dígitos y teclas de control.
    Public Sub Validarnumeros(ByVal e As KeyPressEventArgs)
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar))
    End Sub

    ' Letras, espacios y teclas de control.
    Public Sub Validarletras(ByVal e As KeyPressEventArgs)
        e.Handled = Not (Char.IsLetter(e.KeyChar) Or Char.IsWhiteSpace(e.KeyChar) Or Char.IsControl(e.KeyChar))
    End Sub

    ' Dígitos y un solo separador decimal; texto es lo que la caja ya tiene.
    Public Sub ValidarDecimales(ByVal e As KeyPressEventArgs, ByVal texto As String)
        Dim separador As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = Not (e.KeyChar = separador And InStr(texto, separador) = 0)
        End If
    End Sub

    ' Marca la caja en el ErrorProvider mientras esté vacía.
    Public Sub ValidarTxtVacio(ByVal txt As Control, ByVal err As ErrorProvider)
        ValidarTxtVacioClave(txt, err)
    End Sub

    ' Igual que ValidarTxtVacio; devuelve True si la caja tiene dato.
    Public Function ValidarTxtVacioClave(ByVal txt As Control, ByVal err As ErrorProvider) As Boolean
        If txt.Text.Trim = "" Then
            err.SetError(txt, "Dato obligatorio")
            Return False
        End If
        err.SetError(txt, "")
        Return True
    End Function

    Public Sub ValidarMskVacio(ByVal msk As AxMSMask.AxMaskEdBox, ByVal err As ErrorProvider)
        If msk.ClipText.Trim = "" Then
            err.SetError(msk, "Dato obligatorio")
        Else
            err.SetError(msk, "")
        End If
    End Sub

    ' Marca la lista mientras no tenga ningún elemento marcado.
    Public Sub ValidarChLstVacio(ByVal ckl As CheckedListBox, ByVal err As ErrorProvider)
        If ckl.CheckedItems.Count = 0 Then
            err.SetError(ckl, "Seleccione un elemento")
        Else
            err.SetError(ckl, "")
        End If
    End Sub

    ' True si el código tiene exactamente tañ caracteres; si tiene otro largo lo avisa.
    Public Function ValidarTxttañ(ByVal txt As TextBox, ByVal tañ As Short) As Boolean
        If txt.Text.Length = tañ Then Return True
        If txt.Text <> "" Then
            MsgBox("El código debe tener " & tañ & " dígitos", MsgBoxStyle.Exclamation)
            txt.Focus()
        End If
        Return False
    End Function

    ' Un código que no supera valor (p. ej. zona "00") se borra para que se vuelva a ingresar.
    Public Sub ValidarTxtValor(ByVal txt As TextBox, ByVal valor As Integer)
        If IsNumeric(txt.Text) Then
            If CDbl(txt.Text) <= valor Then
                MsgBox("El código debe ser mayor a " & valor, MsgBoxStyle.Exclamation)
                txt.Text = ""
                txt.Focus()
            End If
        End If
    End Sub

    ' Deja el número con cuatro decimales al salir de la caja.
    Public Sub LlenarDecimales(ByVal txt As TextBox)
        If IsNumeric(txt.Text) Then txt.Text = Format(CDbl(txt.Text), "0.0000")
    End Sub

    ' Desmarca todos los elementos de la lista y quita la selección, para que elegir otra vez
    ' el mismo elemento dispare su manejador.
    Public Sub LimpiaListas(ByVal ckl As CheckedListBox)
        For i As Integer = 0 To ckl.Items.Count - 1
            ckl.SetItemChecked(i, False)
        Next
        ckl.ClearSelected()
    End Sub

    ' Lista de una sola opción: desmarca todo lo que no sea el elemento seleccionado.
    Public Sub UnClick_cheklist(ByVal ckl As CheckedListBox)
        For i As Integer = 0 To ckl.Items.Count - 1
            If i <> ckl.SelectedIndex Then ckl.SetItemChecked(i, False)
        Next
    End Sub
#End Region

#Region " Conversión de datos "
    ' Un dato nulo o vacío vale "0"; cualquier otro se devuelve tal cual.
    Public Function DatoACero(ByVal dato As Object) As Object
        If dato Is Nothing OrElse IsDBNull(dato) OrElse CStr(dato).Trim = "" Then Return "0"
        Return dato
    End Function

    Public Function DatoACeroValor(ByVal dato As Object) As Object
        Return DatoACero(dato)
    End Function

    ' Un nulo de la base vale 0 (False si el dato es una marca).
    Public Function DatoAValor(ByVal dato As Object) As Object
        If dato Is Nothing OrElse IsDBNull(dato) Then Return 0
        Return dato
    End Function

    ' Un nulo de la base vale cadena vacía.
    Public Function DatoNulo(ByVal dato As Object) As String
        If dato Is Nothing OrElse IsDBNull(dato) Then Return ""
        Return CStr(dato)
    End Function

    Public Function DatoNothing(ByVal dato As String) As String
        If dato Is Nothing Then Return ""
        Return dato
    End Function

    ' Texto listo para ir entre comillas simples en una sentencia SQL.
    Public Function DatoComillaText(ByVal dato As Object) As String
        Return Replace(DatoNulo(dato), "'", "''")
    End Function

    ' Parte un valor en dos dividendos: (0) la mitad redondeada, (1) el resto.
    Public Function Division(ByVal valor As Object) As Double()
        Dim partes(1) As Double
        partes(0) = Math.Round(CDbl(valor) / 2, 2)
        partes(1) = CDbl(valor) - partes(0)
        Return partes
    End Function

    ' Filas de dt que cumplen el filtro, en el orden pedido, en una tabla nueva.
    Public Function SelectDataTable(ByVal dt As DataTable, ByVal filtro As String, ByVal orden As String) As DataTable
        Dim nueva As DataTable = dt.Clone()
        For Each fila As DataRow In dt.Select(filtro, orden)
            nueva.ImportRow(fila)
        Next
        Return nueva
    End Function

    Public Function CopiarUnDatadatable(ByVal dt As DataTable) As DataTable
        Return dt.Copy()
    End Function
#End Region

#Region " Consultas comunes "
    ' Nombres de la división política bajo dp_codigo, del nivel que da tañ (2 provincia,
    ' 4 cantón, 6 parroquia).
    Public Function sp_DivisionPolitica(ByVal dp_codigo As String, ByVal tañ As Short) As String
        Dim cadena As New Text.StringBuilder(String.Empty)
        cadena.Append("select DivPo_Nombre from DIVISION_POLITICA ")
        cadena.Append("where DivPo_codigo like '" + Replace(dp_codigo, "'", "''") + "%' and len(DivPo_codigo) = " & tañ)
        cadena.Append(" order by DivPo_codigo")
        Return cadena.ToString
    End Function

    ' Sentencia que trae el mayor valor de campo en tabla.
    Public Function Obtenermaximo(ByVal tabla As String, ByVal campo As String) As String
        Return "select max(" & campo & ") from " & tabla
    End Function

    ' Siguiente código libre bajo un código padre de PARAMETROS_GENERALES: padre "08" da "0801",
    ' "0802", ...
    Public Function GenerarCodigoParametrosGenreales(ByVal padre As String) As String
        Dim con As New ado
        Dim dt As DataTable
        Dim ultimo As Integer = 0
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@padre", OleDb.OleDbType.VarChar, padre)
        dt = con.EjecutaDataTable("select max(CoeDeE_Codigo) from PARAMETROS_GENERALES where CoeDeE_CodigoPadre = ?")
        con.LimpiarParametro()
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item(0)) Then
            ultimo = CInt(Val(Mid(CStr(dt.Rows(0).Item(0)), padre.Length + 1)))
        End If
        Return padre & Format(ultimo + 1, "00")
    End Function

    ' Número de predios del tipo dado ("Urbano" / "Rural").
    Public Function Predios_Contar(ByVal tipo As String) As String
        Dim con As New ado
        Dim dt As DataTable
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipo)
        dt = con.EjecutaDataTable("select count(Pre_CodigoCatastral) from PREDIO where Pre_Tipo = ?")
        con.LimpiarParametro()
        Return CStr(dt.Rows(0).Item(0))
    End Function

    ' Llamada por padre_Load entre las actualizaciones de la base: si la tabla de depreciación
    ' está vacía, sube la inicial, un factor por rango de cinco años de edad (de desde a hasta,
    ' inclusive) que baja del 1 al 0,5; se ajusta en Parámetros Valoración › Tabla de
    ' Depreciación.
    Public Sub Subir_Depreciacion()
        Dim con As New ado
        Dim hasta As Integer
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Try
            con.LimpiarParametro()
            If CInt(con.EjecutaDataTable("select count(*) from DEPRECIACION").Rows(0).Item(0)) > 0 Then Exit Sub
            For desde As Integer = 0 To 50 Step 5
                hasta = If(desde < 50, desde + 4, 999)
                con.LimpiarParametro()
                con.agregaParametro("@desde", OleDb.OleDbType.Integer, desde)
                con.agregaParametro("@hasta", OleDb.OleDbType.Integer, hasta)
                con.agregaParametro("@factor", OleDb.OleDbType.Double, 1 - desde / 100)
                con.EjecutaNonQuery(New Bdd_Parametros().sp_Depreciacion()(0))
            Next
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Formularios "
    ' Enlaza los botones de la barra (btn_nuevo, btn_grabar, btn_eliminar, btn_imprimir,
    ' btn_salir), estén donde estén, con el método de la pantalla del mismo nombre (nuevo,
    ' grabar, ...). Si la pantalla no tiene salir, btn_salir la cierra.
    Public Sub AsignarEventos(ByVal forma As Form, Optional ByVal contenedor As Control = Nothing)
        If contenedor Is Nothing Then contenedor = forma
        For Each ctl As Control In contenedor.Controls
            Select Case ctl.Name
                Case "btn_nuevo", "btn_grabar", "btn_eliminar", "btn_imprimir", "btn_salir"
                    Dim metodo As Reflection.MethodInfo = forma.GetType.GetMethod(ctl.Name.Substring(4), _
                        Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.IgnoreCase, _
                        Nothing, New Type() {GetType(Object), GetType(EventArgs)}, Nothing)
                    If Not metodo Is Nothing Then
                        AddHandler ctl.Click, CType([Delegate].CreateDelegate(GetType(EventHandler), forma, metodo), EventHandler)
                    ElseIf ctl.Name = "btn_salir" Then
                        AddHandler ctl.Click, Sub(s As Object, ev As EventArgs) forma.Close()
                    End If
            End Select
            AsignarEventos(forma, ctl)
        Next
    End Sub

    ' Llena la lista con una columna de las filas de la sentencia (un parámetro) y la muestra
    ' mientras la caja tenga texto y haya filas; las fichas urbana y rural sugieren así sitios,
    ' calles, propietarios e instituciones.
    Public Function Sugerencias(ByVal sentencia As String, ByVal parametro As String, ByVal lst As ListBox, ByVal txt As TextBox, ByVal columna As Integer) As DataView
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@p", OleDb.OleDbType.VarChar, parametro)
        Dim dv As DataView = con.EjecutaDataViewR(sentencia)
        lst.Items.Clear()
        For Each fila As DataRowView In dv
            lst.Items.Add(fila(columna))
        Next
        lst.Visible = txt.Text <> "" And dv.Count > 0
        lst.BringToFront()
        Return dv
    End Function

    ' Flecha abajo en la caja: entra a la lista de sugerencias visible, en su primera fila.
    Public Sub Bajar(ByVal lst As ListBox)
        If lst.Visible And lst.Items.Count > 0 Then
            lst.Focus()
            lst.SelectedIndex = 0
        End If
    End Sub

    ' Quita el botón Cerrar (y su separador) del menú de sistema de la ventana. Sin user32 (fuera
    ' de Windows) no hace nada.
    Private Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
    Private Declare Function GetMenuItemCount Lib "user32" (ByVal hMenu As IntPtr) As Integer
    Private Declare Function RemoveMenu Lib "user32" (ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As Boolean
    Private Declare Function DrawMenuBar Lib "user32" (ByVal hWnd As IntPtr) As Boolean

    Public Sub DisableCloseButton(ByVal hWnd As IntPtr)
        Const MF_BYPOSITION As Integer = &H400
        Const MF_REMOVE As Integer = &H1000
        Try
            Dim hMenu As IntPtr = GetSystemMenu(hWnd, False)
            Dim n As Integer = GetMenuItemCount(hMenu)
            If n > 1 Then
                RemoveMenu(hMenu, n - 1, MF_BYPOSITION Or MF_REMOVE)
                RemoveMenu(hMenu, n - 2, MF_BYPOSITION Or MF_REMOVE)
                DrawMenuBar(hWnd)
            End If
        Catch ex As DllNotFoundException
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub
#End Region

End Module
