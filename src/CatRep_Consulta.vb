Imports ManipulaDatos

''' <summary>
''' Búsqueda de un predio valorado por su clave o el nombre de su dueño. Con tipoReporte "TITU"
''' abre la visualización previa del título del predio elegido (CatRep_TituloUrbano o
''' CatRep_TituloRural).
''' </summary>
Public Class CatRep_Consulta
    Public tipoReporte As String
    ''' <summary>
    ''' "U" urbano, "R" rural, "I" los dos: los tipos de predio que ofrece la lista.
    ''' </summary>
    Public PredioUR As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub CatRep_Consulta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmb_TipoPredio.Items.Clear()
        If PredioUR <> "R" Then cmb_TipoPredio.Items.Add("URBANO")
        If PredioUR <> "U" Then cmb_TipoPredio.Items.Add("RURAL")
        cmb_TipoPredio.SelectedIndex = 0
    End Sub

    Private Sub btn_buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_buscar.Click
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, cmb_TipoPredio.Text)
        con.agregaParametro("@clave", OleDb.OleDbType.VarChar, txt_Buscar.Text.Trim & "%")
        con.agregaParametro("@nombre", OleDb.OleDbType.VarChar, "%" & txt_Buscar.Text.Trim & "%")
        dtg_Predios.DataSource = con.EjecutaDataTable(New Bdd_Reportes().sp_BuscaPredios)
    End Sub

    ''' <summary>
    ''' Abre el título del predio de la fila elegida en la misma ventana madre y cierra esta.
    ''' </summary>
    Private Sub btn_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aceptar.Click, dtg_Predios.DoubleClick
        Dim dt As DataTable = TryCast(dtg_Predios.DataSource, DataTable)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            MsgBox("Busque y seleccione un predio", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim clave As String = dt.Rows(dtg_Predios.CurrentRowIndex).Item(0)
        Dim frm As Form
        If tipoReporte = "TITU" Then
            If cmb_TipoPredio.Text = "URBANO" Then
                frm = New CatRep_TituloUrbano(clave)
            Else
                frm = New CatRep_TituloRural(clave)
            End If
            frm.MdiParent = Me.MdiParent
            frm.WindowState = FormWindowState.Maximized
            Me.Close()
            frm.Show()
        End If
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
