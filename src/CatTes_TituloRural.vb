Partial Public Class CatTes_TituloRural
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the other controls this button is Public, so code outside the assembly can reach it;
    ''' making it Friend would break any such caller.
    ''' </summary>
    Public WithEvents btn_salir As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal clave As String)
        MyBase.New()
        InitializeComponent()
        claveCatastral = clave
    End Sub

    ''' <summary>
    ''' Cobro anual desde mayo y por dividendos hasta abril; con el primer dividendo pagado queda el
    ''' segundo, que desde noviembre ya no se cobra aquí (coactiva). Un título cobrado se muestra
    ''' cancelado. Sin título la pantalla se cierra.
    ''' </summary>
    Private Sub CatTes_TituloRural_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CargaDatos()
            If Now.Month >= 5 Then
                rbt_Anual.Checked = True
            Else
                rbt_Dividendos.Checked = True
            End If
            CargarTitulo()
            CargarOtros()
            If Now.Month >= 11 And chk_SegundoDividendo.Checked Then
                pan_Dividendos.Enabled = False
                btn_imprimir.Enabled = False
                lbl_Total.Text = "NO COBRADO.- COACTIVA"
            End If
            If New Clas_Titulo().Cancelado(Me, dtTemp) Then
                pan_Dividendos.Enabled = False
                btn_imprimir.Enabled = False
            End If
            lbl_Hora.Text = Format(CDate(Now.TimeOfDay.ToString), "H:mm:ss")
            tmr_Hora.Interval = 1000
            tmr_Hora.Start()
        Catch ex As Exception
            MsgBox("Error al cargar la pantalla")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Llena la pantalla con el título del año de trabajo del predio; dtTemp queda con sus columnas
    ''' (10 impuesto, 12 tasa, 13 bomberos, 14 emitido, 16 estado).
    ''' </summary>
    Private Sub CargaDatos()
        Dim objtit As New Clas_Titulo
        objtit.tipoUR = "RURAL"
        dtTemp = objtit.CargaTituloPredio(claveCatastral)
        objtit.LlenaTitulo(Me, dtTemp)
        EstadoTitulo = dtTemp.Rows(0).Item(16)
        chk_SegundoDividendo.Checked = (EstadoTitulo = "D")
    End Sub

    ''' <summary>
    ''' Los títulos rurales del contribuyente en la grilla, con la marca en el de este predio.
    ''' </summary>
    Private Sub CargarOtros()
        Dim total As Double = 0
        Dim dt As DataTable = New Clas_Titulo().CargaOtros(DatoNulo(dtTemp.Rows(0).Item(20)), DatoNulo(dtTemp.Rows(0).Item(21)), "RURAL", Now)
        For Each f As DataRow In dt.Rows
            If f(0) = claveCatastral Then f(26) = "1"
            total += CDbl(f(3))
        Next
        EstiloGrillaOtros(dt, dtg_OtrasProp)
        lbl_NumeroTitulos.Text = dt.Rows.Count
        lbl_TotalDeuda.Text = Format(total, "n2")
    End Sub

    ''' <summary>
    ''' Abre la vista previa del título. Clase para CatTes_Titulo: 2 anual, 1 solo el primer
    ''' dividendo, 4 el segundo dividendo, 5 los dos dividendos.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim objtit As New Clas_Titulo
        Dim clase As Int16
        Try
            btn_imprimir.Enabled = False
            If rbt_Anual.Checked Then
                clase = 2
            ElseIf EstadoTitulo = "D" Then
                clase = 4
            ElseIf chk_Dividendo1.Checked Then
                clase = 1
            Else
                clase = 5
            End If
            objtit.tipoUR = "RURAL"
            Dim rep As Object = objtit.EjecutaRepTitulo(lbl_NumeroTitulo.Text, lbl_ClaveCatastral.Text, lbl_fechaEmision.Text, lbl_FechaRecaudacion.Text, lbl_Hora.Text, _
                lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, lbl_Presitio.Text, lbl_Precalle_Nombre.Text, lbl_preNumero.Text, _
                lbl_ValorTerreno.Text, lbl_ValorConstrucción.Text, lbl_ValorOInversiones.Text, lbl_ValorPropiedad.Text, lbl_BaseImponible.Text, _
                lbl_RebajaHip.Text, lbl_IPU.Text, lbl_ServAdministrativos.Text, lbl_SNEdificado.Text, lbl_Bomberos.Text, lbl_ValorEmitido.Text, _
                lbl_descuentos.Text, lbl_Recargos.Text, lbl_Interes.Text, lbl_TotalCobrado.Text, "", lbl_ValConstObsoleta.Text, lbl_ValRecargoSNE.Text, _
                lbl_valor1Val.Text, lbl_valor2Val.Text, "")
            Dim frmT As New CatTes_Titulo(Nothing, Me, "RURAL", clase, rep, EstadoTitulo)
            frmT.Crv_Titulo.ReportSource = rep
            frmT.MdiParent = Me.MdiParent
            frmT.Show()
            Me.Hide()
            btn_imprimir.Enabled = True
        Catch ex As Exception
            btn_imprimir.Enabled = True
            MsgBox("Error al visualizar el titulo" & vbNewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Solo el primer dividendo: la mitad de cada valor con el descuento o recargo de la fila 0.
    ''' </summary>
    Private Sub chk_Dividendo1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Dividendo1.CheckedChanged
        If dtTemp Is Nothing Then Exit Sub
        CargarTitulo()
        If Not chk_Dividendo1.Checked Or EstadoTitulo = "D" Then Exit Sub
        Dim etiquetas() As Label = {lbl_ServAdministrativos, lbl_IPU, lbl_Bomberos, lbl_ValorEmitido}
        Dim columnas() As Integer = {12, 10, 13, 14}
        For i As Integer = 0 To 3
            etiquetas(i).Text = Format(Division(DatoACero(dtTemp.Rows(0).Item(columnas(i)))).GetValue(0), "n2")
        Next
        lbl_descuentos.Text = Format(If(DT_DIV(0, 1) = "D", CDbl(DT_DIV(0, 0)), 0.0), "n2")
        lbl_Recargos.Text = Format(If(DT_DIV(0, 1) = "R", CDbl(DT_DIV(0, 0)), 0.0), "n2")
        lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - CDbl(lbl_descuentos.Text) + CDbl(lbl_Recargos.Text), "n2")
        lbl_TotalPagar.Text = lbl_TotalCobrado.Text
        lbl_Dividendo.Text = "-D1"
        lbl_Dividendo.Visible = True
    End Sub

    ''' <summary>
    ''' Con el primer dividendo pagado se cobra el segundo ("-D2" en el título general).
    ''' </summary>
    Private Sub chk_SegundoDividendo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_SegundoDividendo.CheckedChanged
        lbl_Dividendo.Text = If(chk_SegundoDividendo.Checked, "-D2", "-D1")
        lbl_Dividendo.Visible = chk_SegundoDividendo.Checked
        chk_Dividendo1.Enabled = rbt_Dividendos.Checked And Not chk_SegundoDividendo.Checked
    End Sub

    Private Sub rbt_Dividendos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Dividendos.CheckedChanged
        chk_Dividendo1.Enabled = rbt_Dividendos.Checked And Not chk_SegundoDividendo.Checked
    End Sub

End Class
