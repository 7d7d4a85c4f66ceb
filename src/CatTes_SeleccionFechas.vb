''' <summary>
''' Pide el período de un reporte de tesorería o de rentas y lo muestra en CatTes_VerReportes,
''' dentro de FormaLlama. Al salir del reporte se vuelve a este diálogo.
''' </summary>
Public Class CatTes_SeleccionFechas

    Public FormaLlama As Form
    Private reporte As String

    ''' <summary>
    ''' rep es el código del reporte: INGRESOS, EMITIDOS, COBRO_RANGO, DESMARCADOS, BAJAS_RANGO o
    ''' NO_COBRADOS.
    ''' </summary>
    Public Sub New(ByVal rep As String)
        MyBase.New()
        InitializeComponent()
        reporte = rep
        Select Case rep
            Case "INGRESOS" : lbl_Titulo.Text = "Predios Ingresados por Fecha"
            Case "EMITIDOS" : lbl_Titulo.Text = "Predios Emitidos por Fecha"
            Case "COBRO_RANGO" : lbl_Titulo.Text = "Valores Cobrados por Fecha"
            Case "DESMARCADOS" : lbl_Titulo.Text = "Títulos Desmarcados por Fecha"
            Case "BAJAS_RANGO" : lbl_Titulo.Text = "Baja de Títulos por Fecha"
            Case "NO_COBRADOS" : lbl_Titulo.Text = "Títulos de Crédito no Cobrados"
        End Select
    End Sub

    Private Sub btn_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aceptar.Click
        Try
            Dim visor As New CatTes_VerReportes(reporte, Me)
            visor.crv_Diario.ReportSource = New Clas_RepTesoreria().ReporteFechas(reporte, dtp_desde.Value, dtp_hasta.Value)
            visor.crv_Diario.Zoom(1)
            visor.MdiParent = FormaLlama
            visor.WindowState = FormWindowState.Maximized
            Me.Hide()
            visor.Show()
        Catch ex As Exception
            MsgBox("No se pudo mostrar el reporte, consulte con su administrador")
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
