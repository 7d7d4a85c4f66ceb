Imports ManipulaDatos

''' <summary>
''' Consulta de los predios de un propietario: el usuario elige ciudadanos o instituciones, un
''' propietario de la lista (Clas_Consulta) y ve sus predios con su avalúo e impuesto.
''' </summary>
Public Class Cat_ConsultasReportes
    Private objConsulta As New Clas_Consulta
    Private dtPropietarios As DataTable
    ''' <summary>
    ''' "C" ciudadanos, "I" instituciones.
    ''' </summary>
    Private tipo As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Cat_ConsultasReportes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rbt_Ciudadano.Checked = True
    End Sub

    Private Sub rbt_Ciudadano_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Ciudadano.CheckedChanged, rbt_Institucion.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        tipo = If(rbt_Ciudadano.Checked, "C", "I")
        lst_Propietarios.Items.Clear()
        txt_Codigo.Text = ""
        dtg_Predios.DataSource = Nothing
        dtPropietarios = objConsulta.llenarlistas(lst_Propietarios, tipo)
    End Sub

    Private Sub lst_Propietarios_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_Propietarios.SelectedIndexChanged
        Dim con As New ado
        objConsulta.SelectIndexChanged(txt_Codigo, lst_Propietarios, dtPropietarios, tipo)
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, txt_Codigo.Text)
        dtg_Predios.DataSource = con.EjecutaDataTable(New Bdd_Reportes().sp_PrediosPropietario)
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
