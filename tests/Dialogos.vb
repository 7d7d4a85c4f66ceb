' Responde por el usuario los cuadros de mensaje que abre una acción, en el orden dado: un
' DialogResult para un cuadro de mensaje, un Action(Of Form) para otra ventana modal. Un cuadro
' o ventana de más se cierra con Aceptar y hace fallar la prueba con su mensaje.
Friend Module Dialogos

    Sub Responder(ByVal accion As Action, ByVal ParamArray respuestas() As Object)
        Dim pendientes As New Queue(Of Object)(respuestas)
        Dim demas As New List(Of String)
        Dim vistos As New HashSet(Of Form)
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not f.Modal OrElse Not f.Visible OrElse vistos.Contains(f) Then Continue For
                                       vistos.Add(f)
                                       Dim siguiente = If(pendientes.Count > 0, pendientes.Peek(), Nothing)
                                       Dim esMensaje = f.GetType().Name.Contains("MessageBox")
                                       If Not esMensaje And TypeOf siguiente Is Action(Of Form) Then
                                           f.BeginInvoke(CType(pendientes.Dequeue(), Action(Of Form)), f)
                                       ElseIf esMensaje And TypeOf siguiente Is DialogResult Then
                                           f.DialogResult = pendientes.Dequeue()
                                       Else
                                           demas.Add(f.Text & ": " & Texto(f))
                                           f.DialogResult = DialogResult.OK
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
        End Try
        Assert.Empty(demas)
        Assert.Empty(pendientes)
    End Sub

    ' El texto del cuadro de mensaje (el sustituto de Mono lo guarda en un campo).
    Private Function Texto(ByVal f As Form) As String
        Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(campo Is Nothing, "", CStr(campo.GetValue(f)))
    End Function

    ' El formulario abierto del tipo pedido (el último que se abrió).
    Function Abierto(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ' Pulsa un botón (o cualquier control) como lo hace el usuario.
    Sub Pulsar(ByVal frm As Form, ByVal nombre As String)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ctl(frm, nombre), New Object() {EventArgs.Empty})
    End Sub

End Module
