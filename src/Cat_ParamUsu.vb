Imports ManipulaDatos

''' <summary>
''' Usuarios del sistema: nombre, usuario y clave con que ingresan y perfil (los de padre_Load).
''' </summary>
Public Class Cat_ParamUsu
    Dim audi As New Clas_Auditoria
    Dim objUsuario As New BDD_Usuario
    ' Código del usuario escogido en la grilla; 0 mientras se ingresa uno nuevo.
    Dim codigo As Integer = 0

    ''' <summary>
    ''' Builds a fresh ado on every call, set from the shared Nombrebdd and servidor, so parameters
    ''' added to one connection never reach another call's query.
    ''' </summary>
    Private Function Conexion() As ado
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        Return con
    End Function

    Private Sub Cat_ParamUsu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AsignarEventos(Me)
        LlenarUsuarios()
    End Sub

    Private Sub LlenarUsuarios()
        ' Reloading the grid ends with nuevo, so after every save or delete codigo is back to 0
        ' and the next grabar inserts unless a row is picked again.
        Dtg_Usuarios.DataSource = Conexion().EjecutaDataTable(objUsuario.sp_listar_usu)
        nuevo(Nothing, Nothing)
    End Sub

    Private Sub nuevo(ByVal sender As Object, ByVal e As EventArgs)
        codigo = 0
        Txt_Nombre.Text = ""
        Txt_Usuario.Text = ""
        Txt_Password.Text = ""
        cmb_perfil.SelectedIndex = -1
    End Sub

    Private Sub Dtg_Usuarios_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Dtg_Usuarios.CurrentCellChanged
        ' Grid columns are read by position: 0 code, 1 name, 2 login, 3 profile. The password box
        ' is cleared, so saving a picked user requires typing a password again.
        Dim fila As Integer = Dtg_Usuarios.CurrentCell.RowNumber
        codigo = Dtg_Usuarios.Item(fila, 0)
        Txt_Nombre.Text = Dtg_Usuarios.Item(fila, 1)
        Txt_Usuario.Text = Dtg_Usuarios.Item(fila, 2)
        cmb_perfil.Text = Dtg_Usuarios.Item(fila, 3)
        Txt_Password.Text = ""
    End Sub

    Private Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        Dim con As ado = Conexion()
        ' Name and login are trimmed before the check, but the password is not: a password of only
        ' spaces passes.
        If Txt_Nombre.Text.Trim = "" Or Txt_Usuario.Text.Trim = "" Or Txt_Password.Text = "" Or cmb_perfil.Text = "" Then
            MsgBox("Asegurese de llenar todos los campos del usuario", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ' The duplicate search receives both the login and the current codigo. Any row it
            ' returns stops the save.
            con.agregaParametro("@usuario", OleDb.OleDbType.VarChar, Txt_Usuario.Text.Trim)
            con.agregaParametro("@codigo", OleDb.OleDbType.Integer, codigo)
            If con.EjecutaDataTable(objUsuario.sp_buscar_usu).Rows.Count > 0 Then
                MsgBox("El usuario " & Txt_Usuario.Text.Trim & " ya existe", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The same connection is reused, so the search parameters must be cleared before the
            ' save parameters are added.
            con.LimpiarParametro()
            con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, Txt_Nombre.Text.Trim)
            con.agregaParametro("@usuario", OleDb.OleDbType.VarChar, Txt_Usuario.Text.Trim)
            con.agregaParametro("@clave", OleDb.OleDbType.VarChar, Txt_Password.Text)
            con.agregaParametro("@perfil", OleDb.OleDbType.VarChar, cmb_perfil.Text)
            ' codigo 0 inserts a new user. Any other value updates that user, with @codigo added
            ' after the four field parameters.
            If codigo = 0 Then
                con.EjecutaNonQuery(objUsuario.sp_grabar_usu)
                audi.PistaAuditoria("Guardar Usuario", "Ingresó el usuario " & Txt_Usuario.Text.Trim, cmb_perfil.Text)
            Else
                con.agregaParametro("@codigo", OleDb.OleDbType.Integer, codigo)
                con.EjecutaNonQuery(objUsuario.sp_actualizar_usu)
                audi.PistaAuditoria("Actualizar Usuario", "Modificó el usuario " & Txt_Usuario.Text.Trim, cmb_perfil.Text)
            End If
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
            ' The message appended to the exception text is shown with the information icon, the
            ' same as a success.
            LlenarUsuarios()
        Catch ex As Exception
            MsgBox(ex.Message + " Los datos no se han guardado", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub eliminar(ByVal sender As Object, ByVal e As EventArgs)
        Dim con As ado = Conexion()
        ' A value of 0 means no grid row has been picked since the last reset by nuevo.
        If codigo = 0 Then
            MsgBox("Escoja el usuario que desea eliminar", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("¿Está seguro que desea eliminar el usuario " & Txt_Usuario.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            con.agregaParametro("@codigo", OleDb.OleDbType.Integer, codigo)
            con.EjecutaNonQuery(objUsuario.sp_eliminar_usu)
            ' The delete audit entry is written with an empty profile, unlike the save entries.
            audi.PistaAuditoria("Eliminar Usuario", "Eliminó el usuario " & Txt_Usuario.Text, "")
            LlenarUsuarios()
        End If
    End Sub

End Class
