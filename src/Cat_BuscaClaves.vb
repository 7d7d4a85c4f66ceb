Imports ManipulaDatos

''' <summary>
''' Búsqueda de una clave catastral de un tipo de predio ("URBANO" o "RURAL") por el nombre o la
''' cédula/RUC del propietario o el comienzo de la clave; la clave elegida, sin el código del
''' cantón (DP) que la pantalla que llama muestra aparte, queda en la caja que se le entrega.
''' </summary>
Public Class Cat_BuscaClaves

    Private con As New ado
    Private Tipo As String
    Private Destino As TextBox
    Private DtPredios As DataTable

    Public Sub New(ByVal tipo As String, ByVal destino As TextBox)
        MyBase.New()
        InitializeComponent()
        Me.Tipo = tipo
        Me.Destino = destino
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
    End Sub

    Private Sub btn_buscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_buscar.Click
        Try
            con.LimpiarParametro()
            DtPredios = con.EjecutaDataTable(New Bdd_Determinacion().sp_Consultar(Tipo, "TODOS", "0", DP & txt_clave.Text.Trim, _
                                                                               txt_nombre.Text.Trim, txt_ci.Text.Trim))
            DtPredios.DefaultView.AllowNew = False
            dtg_Predios.DataSource = DtPredios
            stb_Cantidad.Text = DtPredios.Rows.Count & " predios"
        Catch ex As Exception
            MsgBox("Error al consultar los predios  -  " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btn_aceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_aceptar.Click
        If DtPredios Is Nothing OrElse dtg_Predios.CurrentRowIndex < 0 OrElse dtg_Predios.CurrentRowIndex >= DtPredios.Rows.Count Then
            MsgBox("Seleccione un predio", MsgBoxStyle.Information)
            Exit Sub
        End If
        Destino.Text = Mid(CStr(DtPredios.Rows(dtg_Predios.CurrentRowIndex)("Pre_CodigoCatastral")), Len(DP) + 1)
        Me.Close()
    End Sub

    Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub
End Class
