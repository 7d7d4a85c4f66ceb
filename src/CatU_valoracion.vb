' Shows the results of an urban property valuation held in a Clas_ValoracionU object, which the
' caller fills through the public VGlobValoracion field before the form loads. On load, its
' figures are written into labels as formatted text, and its per-block table is bound to a grid
' through grdBloquesEstilo. Nothing is written back to the object.
Imports System.Drawing.Text.PrivateFontCollection
Imports System
Imports System.Windows.Forms.Form
Imports ADODB.Recordset
Imports System.Data
Imports System.Object

Public Class CatU_valoracion
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Sub New(ByVal roc As Boolean)
        MyBase.New()
        rocaf = roc
        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#End Region

    Public VGlobValoracion As New Clas_ValoracionU
    Dim TIPOc As New PestañaUrbano(Nothing)
    Private rocaf As Boolean = False

    Private Sub CatU_valoracion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            lbl_claveCatastral.Text = VGlobValoracion.ClaveCatastral

            ' The named format "fixed" always shows two decimals and "n4" shows four with group
            ' separators, so 250.5 appears as 250.5000, with the separators set by the culture.
            lbl_PrecioBase.Text = Format(VGlobValoracion.PrecioBase, "fixed")
            lbl_FFrenteFondo.Text = Format(VGlobValoracion.FactorFrentefondo, "n4")
            lbl_superficieTerreno.Text = Format(VGlobValoracion.SuperficieTerreno, "n4")
            lbl_vm2Terreno.Text = Format(VGlobValoracion.Valorm2Terreno, "n")
            lbl_valorComTerreno.Text = Format(VGlobValoracion.ValorTerreno, "fixed")

            ''''GRID EDIFICACION''''

            lbl_numeroBloques.Text = VGlobValoracion.NumBloques
            ' grdBloquesEstilo catches all of its own exceptions, so a missing or faulty block
            ' table does not stop the labels below from being filled.
            grdBloquesEstilo()

            lbl_Edificacion.Text = Format(VGlobValoracion.ValorComercialEdificacion, "fixed")
            lbl_OtrasInversiones.Text = Format(VGlobValoracion.Val_OtrasInver, "fixed")
            lbl_valorPredial.Text = Format(VGlobValoracion.ValorPredial, "n2")
            rocaf = False
        Catch ex As Exception
            ' Any failing read stops the remaining labels, which keep their designer text "0,0".
            MsgBox("Valores no calculados correctamente, verifique los datos ingresados", MsgBoxStyle.Information)

        End Try

    End Sub


    Private Sub Btn_ingreso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ingreso.Click
        Me.Close()

    End Sub

    Private Sub grdBloquesEstilo()
        Dim st As New DataGridTableStyle

        Dim dt As DataTable

        Try
            dt = VGlobValoracion.DtValoresEdBloque
            ' A DataGrid applies a table style only when its MappingName equals the bound table's
            ' name.
            st.MappingName = dt.TableName
            dtg_Bloques.TableStyles.Clear()

        Catch ex As Exception

        End Try

        Try
            Dim clsSt As New Clas_ColumnStyle
            ' The first argument of each column must match a column name in the table for that
            ' column to be shown.
            st.GridColumnStyles.Add(clsSt.Columna("Numbloque", "Nº Bloque", 50, Brushes.White, Brushes.Black, 2))
            st.GridColumnStyles.Add(clsSt.Columnaformat("Valorm2Comercial", "Valor m2", 90, Brushes.AliceBlue, Brushes.Navy, "n2", 2))
            st.GridColumnStyles.Add(clsSt.Columnaformat("Superficie", "Superfice", 90, Brushes.AliceBlue, Brushes.Navy, "n4", 2))
            st.GridColumnStyles.Add(clsSt.Columnaformat("ValorComercialbloque", "Valor Comercial", 90, Brushes.AliceBlue, Brushes.Navy, "n2", 2))


            dtg_Bloques.TableStyles.Add(st)

            dtg_Bloques.DataSource = dt


        Catch ex As Exception

        End Try

    End Sub


End Class
