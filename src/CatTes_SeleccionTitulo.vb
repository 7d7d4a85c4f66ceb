Imports ADODB
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms

Partial Public Class CatTes_SeleccionTitulo
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New(ByVal clave As String)
        MyBase.New()
        InitializeComponent()
        ClaveCatastral = clave
        ObjTitulo = New Clas_Titulo
        dtTemporal = New DataTable
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' El título del año de trabajo del predio (urbano si los caracteres 7 y 8 de la clave son 50
    ''' o menos), con su descuento o recargo de hoy y el desglose de sus rubros. El rural se cobra
    ''' anual o por dividendos.
    ''' </summary>
    Private Sub CargarTitulo()
        dtTemp = ObjTitulo.CargaTituloPredio(ClaveCatastral)
        tipoUR = If(CInt(ClaveCatastral.Substring(6, 2)) <= 50, "URBANO", "RURAL")
        ObjTitulo.tipoUR = tipoUR
        ObjTitulo.LlenaTitulo(Me, dtTemp)
        EstadoTitulo = dtTemp.Rows(0).Item(16)
        ObjTitulo.CalcularDescRec(lbl_IPU.Text, lbl_ValorEmitido.Text, tipoUR, lbl_FechaRecaudacion.Text, "")
        If tipoUR = "RURAL" And rbt_Anual.Checked Then
            ObjTitulo._descuento = 0
            ObjTitulo._recargo = 0
        End If
        lbl_descuentos.Text = Format(ObjTitulo._descuento, "n2")
        lbl_Recargos.Text = Format(ObjTitulo._recargo, "n2")
        lbl_Interes.Text = Format(ObjTitulo._interes, "n2")
        lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) - ObjTitulo._descuento + ObjTitulo._recargo + ObjTitulo._interes, "n2")
        lbl_TotalPagar.Text = lbl_TotalCobrado.Text
        pan_Dividendos.Enabled = tipoUR = "RURAL"
        chk_Dividendo1.Enabled = tipoUR = "RURAL" And rbt_Dividendos.Checked
        Dim rubros As New DataTable("Rubros")
        rubros.Columns.Add("Codigo")
        rubros.Columns.Add("Rubro")
        rubros.Columns.Add("Valor", GetType(Double))
        rubros.Rows.Add("IPU", lbl_TipoImpuesto.Text.Replace(":  $", "").Trim, CDbl(lbl_IPU.Text))
        rubros.Rows.Add("TASA", "Servicios administrativos", CDbl(lbl_ServAdministrativos.Text))
        rubros.Rows.Add("BOMB", "Bomberos", CDbl(lbl_Bomberos.Text))
        rubros.Rows.Add("SNE", "Solar no edificado", CDbl(lbl_SNEdificado.Text))
        EstiloGrillaPagos(rubros, dtg_Desglose)
        ObjTitulo.Cancelado(Me, dtTemp)
    End Sub

    ''' <summary>
    ''' Los títulos del contribuyente del mismo tipo en la grilla (27 columnas, la última la marca
    ''' del de este predio), con su número y su deuda total.
    ''' </summary>
    Private Sub CargarOtros()
        Dim total As Double = 0
        DT_OTROS = ObjTitulo.CargaOtros(DatoNulo(dtTemp.Rows(0).Item(20)), DatoNulo(dtTemp.Rows(0).Item(21)), tipoUR, Now)
        DT_OTROS.Columns.RemoveAt(27)
        For Each f As DataRow In DT_OTROS.Rows
            If f(0) = ClaveCatastral Then f(26) = "1"
            total += CDbl(f(3))
        Next
        dtTemporal = New DataTable
        EstiloGrillaOtros(DT_OTROS, dtg_OtrasProp)
        lbl_NumeroTitulos.Text = DT_OTROS.Rows.Count
        lbl_TotalDeuda.Text = Format(total, "n2")
        rbt_Todos.Enabled = DT_OTROS.Rows.Count > 1
    End Sub

    Private Sub dtg_OtrasProp_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtg_OtrasProp.CurrentCellChanged, dtg_Desglose.CurrentCellChanged
        Dim dtg As CustomGrid.CustomGrid = sender
        If dtg.DataSource IsNot Nothing AndAlso dtg.CurrentRowIndex >= CType(dtg.DataSource, DataTable).Rows.Count Then btn_imprimir.Focus()
    End Sub

    ''' <summary>
    ''' Muestra el título del predio de la fila elegida en la grilla.
    ''' </summary>
    Private Sub mnu_VerTitulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_VerTitulo.Click
        Dim clave As String = DatoNulo(dtg_OtrasProp.Item(dtg_OtrasProp.CurrentCell.RowNumber, 0))
        If clave = "" Then Exit Sub
        ClaveCatastral = clave
        rbt_Individual.Checked = True
        CargarTitulo()
        CargarOtros()
    End Sub

    Private Sub rbt_Anual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Anual.CheckedChanged
        If dtTemp Is Nothing Then Exit Sub
        chk_Dividendo1.Checked = False
        CargarTitulo()
    End Sub

    ''' <summary>
    ''' Individual cobra el título de este predio; Todos, los de todas las propiedades del
    ''' contribuyente, en títulos separados o en uno unificado.
    ''' </summary>
    Private Sub rbt_Individual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Individual.CheckedChanged, rbt_Todos.CheckedChanged, rbt_TitUnico.CheckedChanged
        rbt_TitIndiv.Enabled = rbt_Todos.Checked
        rbt_TitUnico.Enabled = rbt_Todos.Checked
        lbl_TotalPagar.Text = If(rbt_Todos.Checked, lbl_TotalDeuda.Text, lbl_TotalCobrado.Text)
    End Sub

End Class
