Imports ManipulaDatos

' Ayudas que comparten las pruebas de las pantallas.
Public Module Comunes

    ' Corre sql (consulta o no) con sus valores como texto, en el orden de los ?.
    Public Function Consulta(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim ado As New ado
        ado.TipoBDD = Modulo.Nombrebdd
        ado.DataSource = Modulo.servidor
        For Each v In valores
            ado.agregaParametro("@p", OleDb.OleDbType.VarChar, v)
        Next
        Return ado.EjecutaDataTable(sql)
    End Function

    ' Corre las sentencias de una sección de db/seed.sql (la que empieza en "-- ==== Datos: titulo").
    Public Sub CargarSeccion(ByVal titulo As String)
        Dim seed = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "db", "seed.sql"))
        Dim inicio = seed.IndexOf("-- ==== Datos: " & titulo & " ====")
        Dim seccion = seed.Substring(inicio, seed.IndexOf("-- ====", inicio + 1) - inicio)
        Dim lineas = seccion.Split(ControlChars.Lf).Where(Function(l) Not l.StartsWith("--"))
        For Each sentencia In String.Join(ControlChars.Lf, lineas).Split(";"c)
            If sentencia.Trim <> "" Then Consulta(sentencia)
        Next
    End Sub

    ' Un control del formulario por su nombre (los controles son Friend del programa).
    Public Function Ctl(ByVal frm As Form, ByVal nombre As String) As Control
        Return frm.Controls.Find(nombre, True)(0)
    End Function

    Public Function Ctl(Of T As Control)(ByVal frm As Form, ByVal nombre As String) As T
        Return CType(Ctl(frm, nombre), T)
    End Function

    Public Sub Clic(ByVal frm As Form, ByVal boton As String)
        CType(Ctl(frm, boton), Button).PerformClick()
    End Sub

    ' Una opción del menú de padre por su nombre.
    Public Function Opcion(ByVal ventana As padre, ByVal nombre As String) As MenuItem
        Return CType(GetType(padre).GetProperty(nombre, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(ventana), MenuItem)
    End Function

    ' Pulsa un botón (o cualquier control) como lo hace el usuario.
    Public Sub Pulsar(ByVal frm As Form, ByVal nombre As String)
        Evento(Ctl(frm, nombre), "OnClick", EventArgs.Empty)
    End Sub

    ' Corre en el control el evento protegido que produce el usuario (OnKeyUp, OnGotFocus...).
    Public Sub Evento(ByVal control As Control, ByVal metodo As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, New Object() {e})
    End Sub

    ' Escribe el texto en la caja y suelta la tecla, como el usuario.
    Public Sub Teclear(ByVal frm As Form, ByVal caja As String, ByVal texto As String)
        Ctl(frm, caja).Text = texto
        Evento(Ctl(frm, caja), "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    ' Llena la página de edificación de una ficha (urbana o rural): un bloque de 50 m2 por edad,
    ' cada uno de un piso, con su edad y el primer elemento de cada lista (sin reparación); al
    ' final vuelve al primer bloque, como quien lo revisa.
    Public Sub LlenarBloques(ByVal frm As Form, ByVal ParamArray edades() As String)
        Evento(Ctl(frm, "txt_NBloques"), "OnGotFocus", EventArgs.Empty)
        Teclear(frm, "txt_NBloques", CStr(edades.Length))
        For Each fila As DataRow In CType(Ctl(Of DataGrid)(frm, "dtg_Bloques").DataSource, DataTable).Rows
            fila(1) = 50
        Next
        Evento(Ctl(frm, "txt_NBloques"), "OnLostFocus", EventArgs.Empty)
        For b = 0 To edades.Length - 1
            Ctl(Of ComboBox)(frm, "cmb_Edbloques").SelectedIndex = b
            For Each lista In {"ckl_EEstructura", "ckl_EEstConserv", "ckl_estruc1", "ckl_estruc2", "ckl_estruc4", "ckl_estruc6", "ckl_acab1", "ckl_acab2", "ckl_acab3",
                               "ckl_acab5", "ckl_acab6", "ckl_acab7", "ckl_acab8", "ckl_acab9", "ckl_acab10", "ckl_inst1", "ckl_inst2", "ckl_inst3"}
                Ctl(Of CheckedListBox)(frm, lista).SetItemChecked(0, True)
                Ctl(Of CheckedListBox)(frm, lista).SetSelected(0, True)
            Next
            Teclear(frm, "txt_EAños", edades(b))
            Teclear(frm, "txt_Npisos", "1")
        Next
        Ctl(Of ComboBox)(frm, "cmb_Edbloques").SelectedIndex = 0
    End Sub

    ' En el diálogo de archivo de Mono: escribe el nombre y pulsa Abrir.
    Public Sub AbrirArchivo(ByVal dialogo As Form, ByVal archivo As String)
        Dim todos As New List(Of Control)(New Control() {dialogo})
        For i As Integer = 0 To Integer.MaxValue
            If i >= todos.Count Then Exit For
            For Each c As Control In todos(i).Controls
                todos.Add(c)
            Next
        Next
        For Each c In todos
            If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = archivo
        Next
        For Each c In todos
            If TypeOf c Is Button AndAlso (c.Text.Contains("Open") Or c.Text.Contains("Abrir")) Then CType(c, Button).PerformClick()
        Next
    End Sub

    ' El formulario abierto del tipo pedido (el último que se abrió).
    Public Function Abierto(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

#Region "Cuadros de mensaje y ventanas modales"
    ' Mono corre cada MsgBox y cada ShowDialog en un ciclo de mensajes propio que no vuelve hasta
    ' que la ventana se cierra. El reloj de estas ayudas hace de usuario desde ese ciclo: contesta
    ' la ventana modal de encima (ShowDialog deshabilita todas las demás), una sola vez cada vez que
    ' se muestra.
    ' Lo que la respuesta hace corre aparte, con BeginInvoke: mientras un Tick no vuelve, Mono no
    ' corre ese reloj otra vez y su ciclo da vueltas sin esperar. Una ventana que nadie espera se
    ' cierra con Cancelar y la prueba falla con su texto, en lugar de quedar esperando.

    ' Solo contesta la ayuda más interna (la acción de una ayuda puede llamar a otra).
    Private nivel As Integer
    ' Errores de los manejadores que corren en el ciclo de mensajes (sin quien los reciba, Mono los
    ' muestra en una ventana modal) y de las respuestas a las ventanas.
    Private ReadOnly errores As New List(Of Exception)

    ' Corre la acción contestando en orden lo que abra: un DialogResult para cada cuadro de mensaje,
    ' un Action(Of Form) para cada otra ventana modal (debe cerrarla). Devuelve los textos de los
    ' cuadros; falta o sobra una respuesta, la prueba falla.
    Public Function Responder(ByVal accion As Action, ByVal ParamArray respuestas() As Object) As List(Of String)
        Dim pendientes As New Queue(Of Object)(respuestas)
        Dim textos = Contestar(accion, pendientes, Nothing)
        Assert.Empty(pendientes)
        Return textos
    End Function

    ' Corre la acción contestando con respuesta cada cuadro de mensaje que abra; devuelve sus textos.
    ' Otra ventana modal hace fallar la prueba.
    Public Function ConMensajes(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Yes) As List(Of String)
        Return Contestar(accion, New Queue(Of Object), respuesta)
    End Function

    Private Function Contestar(ByVal accion As Action, ByVal pendientes As Queue(Of Object), ByVal porDefecto As Object) As List(Of String)
        Dim textos As New List(Of String), inesperadas As New List(Of String)
        Dim vistas As New HashSet(Of Form)
        nivel += 1
        Dim miNivel = nivel
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   If nivel <> miNivel Then Return
                                   vistas.RemoveWhere(Function(v) Not v.Visible)
                                   Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(v) v.Modal AndAlso v.Visible AndAlso v.Enabled)
                                   If f Is Nothing OrElse Not vistas.Add(f) Then Return
                                   Dim esMensaje = f.GetType.Name = "MessageBoxForm"
                                   Dim siguiente = If(pendientes.Count > 0, pendientes.Peek, porDefecto)
                                   Dim respuesta As MethodInvoker = Sub() f.DialogResult = DialogResult.Cancel
                                   If esMensaje And TypeOf siguiente Is DialogResult Then
                                       textos.Add(Texto(f))
                                       Dim resultado = CType(siguiente, DialogResult)
                                       respuesta = Sub() f.DialogResult = resultado
                                   ElseIf Not esMensaje And TypeOf siguiente Is Action(Of Form) Then
                                       Dim alDialogo = CType(siguiente, Action(Of Form))
                                       respuesta = Sub() Atender(f, alDialogo, inesperadas)
                                   Else
                                       inesperadas.Add(f.Text & ": " & Texto(f))
                                       siguiente = Nothing
                                   End If
                                   If siguiente IsNot Nothing And pendientes.Count > 0 Then pendientes.Dequeue()
                                   f.BeginInvoke(respuesta)
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Dispose()
            nivel -= 1
        End Try
        Revisar()
        Assert.Empty(inesperadas)
        Return textos
    End Function

    ' Corre la respuesta a la ventana; si la deja abierta, la cierra y lo anota.
    Private Sub Atender(ByVal f As Form, ByVal respuesta As Action(Of Form), ByVal inesperadas As List(Of String))
        Try
            respuesta(f)
        Catch ex As Exception
            errores.Add(ex)
        End Try
        If f.Visible And f.DialogResult = DialogResult.None Then
            inesperadas.Add(f.Text & ": quedó abierta")
            f.DialogResult = DialogResult.Cancel
        End If
    End Sub

    ' El texto del cuadro de mensaje (el de Mono lo guarda en un campo); de otra ventana, nada.
    Private Function Texto(ByVal f As Form) As String
        Dim campo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(campo Is Nothing, "", CStr(campo.GetValue(f)))
    End Function

    Friend Sub Fallo(ByVal ex As Exception)
        errores.Add(ex)
    End Sub

    ' Hace fallar la prueba con el primer error anotado.
    Friend Sub Revisar()
        If errores.Count = 0 Then Return
        Dim ex = errores(0)
        errores.Clear()
        Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex).Throw()
    End Sub

    ' Cierra las ventanas que quedaron abiertas, las últimas primero, sin sus eventos de cierre.
    ' Sus fuentes se liberan aquí mismo, con este hilo esperando: si el finalizador las libera
    ' mientras otra ventana dibuja, libgdiplus puede caerse (double free en GdipDeleteFont).
    Public Sub CerrarVentanas()
        ConMensajes(Sub()
                        For Each f In Application.OpenForms.Cast(Of Form).Reverse.ToList
                            f.Dispose()
                        Next
                    End Sub, DialogResult.Cancel)
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
#End Region

End Module

' Base de las clases de prueba. Cada prueba empieza sin ventanas abiertas, con las variables
' globales del programa como al arrancar y la configuración leída; al terminar, se cierran las
' ventanas que dejó.
Public MustInherit Class Prueba
    Implements IDisposable

    Private Shared ReadOnly globales As Dictionary(Of Reflection.FieldInfo, Object) = _
        GetType(Modulo).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static) _
        .Where(Function(c) Not c.IsLiteral And Not c.IsInitOnly).ToDictionary(Function(c) c, Function(c) c.GetValue(Nothing))
    Private Shared ReadOnly cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Shared Sub New()
        AddHandler Application.ThreadException, Sub(o, e) Fallo(e.Exception)
        ' Bajo Mono la unidad C:\ de las rutas del programa es la carpeta C: del directorio de
        ' trabajo (la prueba de tarifas escribe ahí su archivo de paso, como en Windows).
        IO.Directory.CreateDirectory("C:")
        ' El diálogo de archivo de Mono abre la última carpeta que usó o, si ya no existe, el
        ' Escritorio, y avisa si este tampoco existe.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
    End Sub

    Protected Sub New()
        CerrarVentanas()
        For Each g In globales
            g.Key.SetValue(Nothing, g.Value)
        Next
        Threading.Thread.CurrentThread.CurrentCulture = cultura
        Modulo.CargarConfiguracion()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        CerrarVentanas()
    End Sub
End Class
