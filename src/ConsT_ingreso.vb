Imports System.Windows.Forms
Imports System.Data
Imports ManipulaDatos.ado


Public Class ConsT_ingreso

    Private Shared _me As ConsT_ingreso = Nothing

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Builds the login query from the typed user and password, runs it with both values bound as
    ''' parameters, and treats any returned row as a successful login.
    ''' </summary>
    Private Sub Btn_ingreso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ingreso.Click
        Dim ado As New ManipulaDatos.ado
        Dim ds As DataView
        Dim Sql As String
        Dim id_user As Integer
        Dim NMunicipio As String
        Dim Frm As New BDD_Usuario
        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor
        Dim cc As New ConsT_Consulta
        Dim Usu As String
        Dim pass As String
        Usu = Txt_usuario.Text
        pass = Txt_password.Text
        Try
            Sql = Frm.sp_ingresar_usu(Usu, pass)
            ' OleDb binds parameters by position rather than name, so @usuario must be added
            ' before @clave to match the query's placeholder order.
            ado.agregaParametro("@usuario", OleDb.OleDbType.VarChar, Usu)
            ado.agregaParametro("@clave", OleDb.OleDbType.VarChar, pass)
            ds = ado.EjecutaDataViewR(Sql)
            ' Zero rows means the credentials were rejected.
            If ds.Table.Rows.Count > 0 Then
                ConsT_Consulta.DefInstance.Show()
                ' Hide keeps this form undisposed while the query form is shown.
                Me.Hide()
            Else
                MsgBox("Ingrese nuevamente los datos", MsgBoxStyle.Exclamation)

                ' Only the password is cleared, and the user name is left selected for retyping.
                Txt_password.Text = ""
                Txt_usuario.Focus()
                Txt_usuario.SelectAll()
            End If
        Catch ex As Exception
            ' Any failure while building or running the query lands here, and both fields are left
            ' as typed.
            MsgBox("No se pudo ingresar: " & ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub

    Private Sub Btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_salir.Click
        Me.Close()

    End Sub
End Class
