Imports ManipulaDatos

''' <summary>
''' Corrige el contribuyente (nombre, RUC o cédula y dirección) en los títulos emitidos y pagados
''' de los predios de la tabla recibida: columnas Pre_CodigoCatastral, Nombres, RUC/CI,
''' Direccion, Sitio, Calle, Pre_Numero, Pr (U o R) y año. Sin tabla no hay predios que corregir.
''' </summary>
Public Class CatModCed_Contribuyentes
    Private Datos As DataTable

    Public Sub New(ByVal dt As DataTable, ByVal frm As Form)
        MyBase.New()
        InitializeComponent()
        Datos = dt
    End Sub

    Private Sub CatModCed_Contribuyentes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Datos Is Nothing OrElse Datos.Rows.Count = 0 Then
            btn_grabar.Enabled = False
            Exit Sub
        End If
        dtg_Predios.DataSource = Datos
        txt_Nombres.Text = DatoNulo(Datos.Rows(0).Item(1))
        txt_RucCi.Text = DatoNulo(Datos.Rows(0).Item(2))
        txt_Direccion.Text = DatoNulo(Datos.Rows(0).Item(3))
    End Sub

    Private Sub txt_RucCi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_RucCi.KeyPress
        Validarnumeros(e)
    End Sub

    ''' <summary>
    ''' Graba el contribuyente en todos los títulos de cada predio de la tabla, en una transacción.
    ''' El tipo de propietario sale del RUC/CI: 13 dígitos "J", todo ceros "PD", si no "N".
    ''' </summary>
    Private Sub btn_grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        If txt_Nombres.Text.Trim = "" Or (txt_RucCi.Text.Length <> 10 And txt_RucCi.Text.Length <> 13) Then
            MsgBox("Ingrese el nombre y el RUC (13 dígitos) o la cédula (10 dígitos) del contribuyente", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MessageBox.Show("Se cambiará el contribuyente de los títulos de estos predios." & vbCrLf & "¿Desea continuar?", "Corrección de Nombres", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim propietario As String = If(txt_RucCi.Text.Trim("0"c) = "", "PD", If(txt_RucCi.Text.Length = 13, "J", "N"))
        Dim con As New ado
        Dim bdd As New Bdd_Comun
        Dim claves As New List(Of String)
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        If Not con.FncConexion() Then
            MsgBox("No se pudo conectar con la base de datos")
            Exit Sub
        End If
        Dim transac = con.IniciaTrans()
        Try
            For Each fila As DataRow In Datos.Rows
                If claves.Contains(fila.Item(0)) Then Continue For
                claves.Add(fila.Item(0))
                For Each sql As String In New String() {bdd.sp_ModificacionCiudadanoTitulos, bdd.sp_ModificacionCiudadanoTitulosPagados}
                    con.LimpiarParametro()
                    con.agregaParametro("@RucCi", OleDb.OleDbType.VarChar, txt_RucCi.Text)
                    con.agregaParametro("@Nombres", OleDb.OleDbType.VarChar, txt_Nombres.Text.Trim)
                    con.agregaParametro("@Direccion", OleDb.OleDbType.VarChar, txt_Direccion.Text.Trim)
                    con.agregaParametro("@Propietario", OleDb.OleDbType.VarChar, propietario)
                    con.agregaParametro("@Clave", OleDb.OleDbType.VarChar, fila.Item(0))
                    con.EjecutaNonQueryTrans(sql)
                Next
            Next
            transac.Commit()
            MsgBox("El contribuyente de los títulos ha sido corregido", MsgBoxStyle.Information)
            Me.Close()
        Catch ex As Exception
            transac.Rollback()
            MsgBox("Error al corregir el contribuyente, consulte con su administrador")
        Finally
            con.FncCierreConexion()
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
