Imports ManipulaDatos

Public Class Frm_Ingreso

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ' Inicio del sistema: lee la configuración, pide el usuario y abre la ventana principal. Si la
    ' ventana se cierra para cambiar de usuario (Retry), vuelve a pedirlo.
    <STAThread()> _
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Modulo.CargarConfiguracion()
        Dim ventana As padre
        Do
            Dim frmIngreso As New Frm_Ingreso
            If frmIngreso.ShowDialog() <> DialogResult.OK Then Exit Sub
            ventana = New padre
            Application.Run(ventana)
        Loop While ventana.DialogResult = DialogResult.Retry
    End Sub

    ' Comprueba el usuario y la clave contra la tabla de usuarios; si son correctos
    ' deja en las variables globales el código, nombre y perfil del usuario.
    Public Function Ingresar(ByVal usuario As String, ByVal clave As String) As Boolean
        Dim ado As New ado
        Dim Frm As New BDD_Usuario
        Dim dtUsuario As DataTable
        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor
        ado.LimpiarParametro()
        ado.agregaParametro("@usuario", OleDb.OleDbType.VarChar, usuario)
        ado.agregaParametro("@clave", OleDb.OleDbType.VarChar, clave)
        dtUsuario = ado.EjecutaDataTable(Frm.sp_ingresar_usu(usuario, clave))
        If dtUsuario.Rows.Count = 0 Then Return False
        Modulo.UsuCodigo = CInt(dtUsuario.Rows(0).Item("Usu_Codigo"))
        Modulo.Usunombre = CStr(dtUsuario.Rows(0).Item("Usu_Nombre"))
        Modulo.UsuNombreUsuario = CStr(dtUsuario.Rows(0).Item("Usu_Usuario"))
        Modulo.perfil = CStr(dtUsuario.Rows(0).Item("Usu_Perfil"))
        Return True
    End Function

    Private Sub Btn_ingreso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ingreso.Click
        If Txt_usuario.Text.Trim = "" Or Txt_password.Text = "" Then
            MsgBox("Ingrese el usuario y la contraseña", MsgBoxStyle.Exclamation)
            Txt_usuario.Focus()
            Exit Sub
        End If
        Try
            If Ingresar(Txt_usuario.Text.Trim, Txt_password.Text) Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                MsgBox("Usuario o contraseña incorrectos, ingrese nuevamente los datos", MsgBoxStyle.Exclamation)
                Txt_password.Text = ""
                Txt_usuario.Focus()
                Txt_usuario.SelectAll()
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_salir.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
