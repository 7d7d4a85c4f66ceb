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

    ' Un control del formulario por su nombre (los controles son Friend del programa).
    Public Function Ctl(ByVal frm As Form, ByVal nombre As String) As Control
        Return frm.Controls.Find(nombre, True)(0)
    End Function

    Public Sub Clic(ByVal frm As Form, ByVal boton As String)
        CType(Ctl(frm, boton), Button).PerformClick()
    End Sub

    ' Corre la acción contestando con respuesta cada cuadro de mensaje que abra; devuelve sus textos.
    Public Function ConMensajes(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Yes) As List(Of String)
        Dim textos As New List(Of String)
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible Then
                                           Dim campo = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                           textos.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                           f.DialogResult = respuesta
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Stop()
        End Try
        Return textos
    End Function

End Module
