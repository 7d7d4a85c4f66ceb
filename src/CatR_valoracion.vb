' Shows a rural property valuation read-only: on load the form copies each value component and the
' total from the valuation object into labels with two decimals, then fills a land-parcel grid and
' a building-block grid. The constructor must run first, because it supplies the valuation and the
' parent tab that both the load handler and the close button use. The close button closes the form
' and maximizes that parent tab.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Math

Public Class CatR_valoracion

    ''' <summary>
    ''' Stores the arguments only after InitializeComponent, so the labels and grids exist before
    ''' Load reads VALOR.
    ''' </summary>
    Public Sub New(ByVal pant As PestañaRural, ByVal V As Clas_ValoracionRural, ByVal rocT As Boolean, ByVal rocED As Boolean)
        MyBase.New()
        'This call is required by the Windows Form Designer.

        InitializeComponent()

        VALOR = V
        P = pant
        rocafT = rocT
        rocafED = rocED
        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " declaracion de variables "
    ''' <summary>
    ''' These default instances are replaced by the constructor's arguments before the form loads.
    ''' </summary>
    Dim VALOR As New Clas_ValoracionRural
    Dim P As New PestañaRural(Nothing)
    Dim propHorizontal As Boolean
    Dim rocafED As Boolean = False
    Dim rocafT As Boolean = False
    Dim dt24 As DataTable
#End Region

    Private Sub CatR_valoracion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_claveCatastral.Text = VALOR.CodigoCatastral
        lbl_VTA.Text = Format(VALOR.Val_TerrenoAfectado, "n2")
        lbl_VOInt.Text = Format(VALOR.Val_ObrasInternas, "n2")
        lbl_VCult.Text = Format(VALOR.Val_Cultivos, "n2")
        lbl_VForestales.Text = Format(VALOR.Val_Forestales, "n2")
        lbl_VOInv.Text = Format(VALOR.Val_OtrasInver, "n2")
        lbl_Edificacion.Text = Format(VALOR.Val_Edificacion, "n2")
        lbl_VCult.Text = Format(VALOR.Val_Cultivos, "n2")
        lbl_VPredio.Text = Format(VALOR.Val_PredioRural, "n2")
        ' NumBloques is assigned straight to Text, so it relies on implicit conversion to String.
        lbl_numeroBloques.Text = VALOR.objedif.NumBloques
        EstiloGrillaTerrenos(dtg_RTerreno, VALOR.Terrenos)
        grdBloquesEstilo()
    End Sub

    Private Sub Btn_ingreso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ingreso.Click
        ' Close runs before the parent is touched, so the parent tab comes back maximized once
        ' this form is gone.
        Me.Close()
        P.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Copies the parcels into a new eight-column table by column position, so the source's columns
    ''' must follow the same order. A source with more than eight columns throws inside the outer
    ''' Try, and the grid is left unbound.
    ''' </summary>
    Public Sub EstiloGrillaTerrenos(ByVal dtg As DataGrid, ByVal dt As DataTable)
        Try
            Dim dgts As DataGridTableStyle
            Dim Fnew As DataRow
            Dim dt2 As New DataTable
            dt2.Columns.Add("SH")
            dt2.Columns.Add("CS_cod")
            dt2.Columns.Add("CS_desc")
            dt2.Columns.Add("Superficie")
            dt2.Columns.Add("US_cod")
            dt2.Columns.Add("US_desc")
            dt2.Columns.Add("VU", GetType(Double))
            dt2.Columns.Add("VT", GetType(Double))
            ' Int16 counters overflow above 32767 rows or columns, and that error is swallowed by
            ' the outer Try.
            Dim i, j As Int16
            For i = 0 To dt.Rows.Count - 1
                Fnew = dt2.NewRow
                For j = 0 To dt.Columns.Count - 1
                    ' Positions 6 and 7 are the unit value and subtotal. They pass through
                    ' Modulo.DatoACero and are stored as Double, so the "n2" column format below
                    ' can apply to them.
                    If j = 6 Or j = 7 Then
                        Try
                            Fnew(j) = CType(Modulo.DatoACero(dt.Rows(i)(j)), Double)
                        Catch ex As Exception
                            Fnew(j) = ""
                        End Try
                    Else
                        Fnew(j) = dt.Rows(i)(j)
                    End If

                Next
                dt2.Rows.Add(Fnew)
            Next
            dgts = New DataGridTableStyle

            dgts.MappingName = dt.TableName
            Dim Columna As New Clas_ColumnStyle
            dgts.GridColumnStyles.Add(Columna.Columna("SH", "S.H.", 40, Brushes.WhiteSmoke, Brushes.Black, 2))
            dgts.GridColumnStyles.Add(Columna.Columna("CS_desc", "C.S.", 30, Brushes.WhiteSmoke, Brushes.Black, 2))
            dgts.GridColumnStyles.Add(Columna.Columna("Superficie", "Sup.(Ha)", 75, Brushes.WhiteSmoke, Brushes.Black, 2))
            dgts.GridColumnStyles.Add(Columna.Columna("US_desc", "Uso Suelo", 110, Brushes.WhiteSmoke, Brushes.Black, 2))
            dgts.GridColumnStyles.Add(Columna.Columnaformat("VU", "Valor Ha  ", 70, Brushes.WhiteSmoke, Brushes.Brown, "n2", 1))
            dgts.GridColumnStyles.Add(Columna.Columnaformat("VT", "Subtotal  ", 70, Brushes.WhiteSmoke, Brushes.Brown, "n2", 1))
            dtg.TableStyles.Add(dgts)
            dtg.DataSource = dt2
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Styles the block grid from DtValoresEdBloque, picking its columns by index: 6 for the block
    ''' number, 3 for the value per m2, 4 for the area in four decimals and 5 for the commercial
    ''' value.
    ''' </summary>
    Private Sub grdBloquesEstilo()
        Dim dgts As New DataGridTableStyle
        Dim dt As DataTable
        Try
            dt = VALOR.objedif.DtValoresEdBloque
            dgts.MappingName = dt.TableName
            ' Clearing the existing styles means a repeated call does not add a second style for
            ' the same table.
            dtg_Bloques.TableStyles.Clear()
        Catch ex As Exception
        End Try
        ' If dt was not obtained above, the first dt.Columns access throws here and the grid stays
        ' unbound.
        Try
            Dim Columna As New Clas_ColumnStyle

            dgts.GridColumnStyles.Add(Columna.Columna(dt.Columns(6).ColumnName, "Nº Bloque", 50, Brushes.White, Brushes.Black, 2))
            dgts.GridColumnStyles.Add(Columna.Columnaformat(dt.Columns(3).ColumnName, "Valor m2", 90, Brushes.AliceBlue, Brushes.Navy, "n2", 2))
            dgts.GridColumnStyles.Add(Columna.Columnaformat(dt.Columns(4).ColumnName, "Superficie", 90, Brushes.AliceBlue, Brushes.Navy, "n4", 2))
            dgts.GridColumnStyles.Add(Columna.Columnaformat(dt.Columns(5).ColumnName, "Valor Comercial", 90, Brushes.AliceBlue, Brushes.Navy, "n2", 2))
            dtg_Bloques.TableStyles.Add(dgts)
            dtg_Bloques.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

End Class
