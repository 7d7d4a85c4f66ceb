' Windows form that exports a municipality's properties, with their owners and property values, to
' a new Excel sheet, imports an edited .xls back into a grid and saves it. On load it fills the
' property-type choices and reads the parameter table; choosing a property type then fills the
' value-type list from that table. Exporting first refreshes the zone name and code from the
' political-division control, queries rows into dtValores and writes them through Excel interop,
' while importing replaces dtValores with the file's rows. Saving sends whatever dtValores holds
' at that moment, with a column tag derived from the chosen value type.
Imports ManipulaDatos.ado
Public Class CatDet_ValoresAdicionales
    ''' <summary>
    ''' Data access object; its database type and server are set on load before the parameter query
    ''' runs.
    ''' </summary>
    Private con As New ManipulaDatos.ado
    ''' <summary>
    ''' Zone name printed in the sheet title and code passed to the value query; both are set only
    ''' by rbt_Todas_CheckedChanged.
    ''' </summary>
    Private ZonaaCrear As String
    Private CodigoaCrear As String
    ''' <summary>
    ''' Parameter rows read once on load; ValorParametro searches them to fill the value-type list.
    ''' </summary>
    Private dtParametro As New DataTable
    ''' <summary>
    ''' Rows shared by export, import, grid display and save; whichever of export or import ran last
    ''' decides what btn_grabar sends.
    ''' </summary>
    Private dtValores As New DataTable

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub CatDet_ValoresAdicionales_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bdd As New Bdd_ParametrosGeneralesDeterminacion
        ' The connection target must be set before the parameter query below runs.
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        cmb_TipoPredio.Items.Clear()
        If tipoPredialArchivo = "U" Then
            cmb_TipoPredio.Items.Add("URBANO")
        ElseIf tipoPredialArchivo = "R" Then
            cmb_TipoPredio.Items.Add("RURAL")
        ElseIf tipoPredialArchivo = "I" Then
            cmb_TipoPredio.Items.Add("URBANO")
            cmb_TipoPredio.Items.Add("RURAL")
        End If

        ' A failed query is reported and leaves dtParametro empty.
        Try
            dtParametro = con.EjecutaDataTable(bdd.sp_ConsultaParametrosExtend)
        Catch ex As Exception
            MsgBox("Error: no se pudieron cargar los parámetros, consulte con el Administrador", MsgBoxStyle.Critical)
        End Try
        ' Checking the radio button raises its CheckedChanged handler, which hides the parish
        ' controls and takes the canton as zone and code.
        rbt_Todas.Checked = True
    End Sub

    Private Sub btn_CrearExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CrearExcel.Click
        Dim oclas As New Clas_ValoresAdicionales
        ' The previous rows are dropped first, so if the query fails dtValores is an empty table
        ' rather than the older data.
        dtValores = New DataTable
        Try
            If cmb_TipoPredio.Text <> "" And cmb_tipoValor.Text <> "" Then
                ' ZonaaCrear and CodigoaCrear are refreshed here from the canton or parish
                ' currently shown in the control.
                rbt_Todas_CheckedChanged(rbt_Todas, EventArgs.Empty)
                ' Rows are selected by property type and the canton or parish code; the chosen
                ' value type only changes the header of column E.
                dtValores = oclas.SelectValoresAdicionales(cmb_TipoPredio.Text, CodigoaCrear)
                CrearExcel()
            Else
                MsgBox("Seleccione el tipo de Predio y el tipo de valor", MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox("Error: no se pudieron cargar los valores adicionales, consulte con el Administrador", MsgBoxStyle.Critical)
        Finally
            ' The workbook and sheet references are cleared whether or not the export worked; on
            ' success the visible Excel instance stays open for the user.
            objHojaExcel = Nothing
            objLibroExcel = Nothing
            objHojaExcel = Nothing
        End Try
    End Sub

    Private oExcel As Excel.Application
    Private objLibroExcel As Excel.Workbook
    Private objHojaExcel As Excel.Worksheet
#Region "LLENADO DE DATOS EN EXCEL"
    Private Sub CrearExcel()
        ' Excel starts hidden and is only shown at the end, after every row is written.
        oExcel = New Excel.Application
        oExcel.DisplayAlerts = False
        objLibroExcel = oExcel.Workbooks.Add
        objHojaExcel = objLibroExcel.Worksheets(1)
        objHojaExcel.Visible = Excel.XlSheetVisibility.xlSheetVisible
        objHojaExcel.Name = "V. Adicionales"
        ' The key and name columns are centred before any rows are written.
        objHojaExcel.Range("A:B").HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        Try
            ' Late binding lets this setting fail without stopping the export; the empty Catch
            ' ignores the failure.
            CType(oExcel, Object).UseSystemSeparators = True
        Catch ex As Exception

        End Try

        oExcel.DisplayAlerts = False

        Dim rs As Excel.Range
        Dim i As Long
        Try
            'RANGOS
            rs = objHojaExcel.Range("a1:e1", System.Reflection.Missing.Value)
            rs.Merge(System.Reflection.Missing.Value)
            rs.Value = NombreMunicipio
            rs.Font.Bold = True
            rs.Font.Size = 10
            rs.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            rs = Nothing

            objHojaExcel.Cells.Font.Name = "Verdana"


            rs = objHojaExcel.Range("a2:e2", System.Reflection.Missing.Value)
            rs.Merge(System.Reflection.Missing.Value)
            rs.Value = "Liga Regional Cantonal"
            rs.Font.Bold = True
            rs.Font.Size = 10
            rs.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            rs = Nothing


            rs = objHojaExcel.Range("a3:e3", System.Reflection.Missing.Value)
            rs.Merge(System.Reflection.Missing.Value)
            rs.Value = "Valores Adicionales:  " & ZonaaCrear

            rs.Font.Bold = True
            rs.Font.Size = 10
            rs.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            rs = Nothing

            rs = objHojaExcel.Range("A4:B4", System.Reflection.Missing.Value)
            rs.Merge(System.Reflection.Missing.Value)
            ' Row 4 holds the user name in A:B and the short date in D:E, formatted by the current
            ' culture.
            rs.Value = "Usuario:  " & Usunombre
            rs.Font.Size = 8
            rs = Nothing
            rs = objHojaExcel.Range("d4:e4", System.Reflection.Missing.Value)
            rs.Merge(System.Reflection.Missing.Value)
            rs.Value = "Fecha:" & Format(Date.Now, "d")
            rs.Font.Size = 8
            rs.HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
            rs = Nothing


            objHojaExcel.Range("A5:E5").Font.Bold = True 'cabecera de las columnas
            objHojaExcel.Cells(5, 1) = "Clave Catastral"
            objHojaExcel.Cells(5, 2) = "Nombres Propietario"
            objHojaExcel.Cells(5, 3) = "RUC-CI"
            objHojaExcel.Cells(5, 4) = "V. Prop."
            ' Column E is headed with the chosen value type.
            objHojaExcel.Cells(5, 5) = cmb_tipoValor.Text
            ' The number format on A keeps leading zeros on numeric keys; the text format on C
            ' keeps IDs as typed.
            objHojaExcel.Columns("A:A").NumberFormat = "0#" 'para que aparesca los ceros delante en el codigo catastral
            objHojaExcel.Columns("C:C").NumberFormat = "@" '  mensaje para que q formato de texto
            objHojaExcel.Columns("A:A").ColumnWidth = 23
            objHojaExcel.Columns("B:B").ColumnWidth = 35
            objHojaExcel.Columns("C:C").ColumnWidth = 20
            objHojaExcel.Columns("D:D").ColumnWidth = 15
            objHojaExcel.Columns("E:E").ColumnWidth = 15
            ' Data starts at sheet row 6: table row 0 goes to row 6, row 9 to row 15; only columns
            ' A to D are filled, column E gets no data.
            For i = 0 To dtValores.Rows.Count - 1
                objHojaExcel.Cells(i + 6, 1) = dtValores.Rows(i)("Pre_codigoCatastral")
                objHojaExcel.Cells(i + 6, 2) = dtValores.Rows(i)("Nombre")
                objHojaExcel.Cells(i + 6, 3) = dtValores.Rows(i)("RUC_CI")
                objHojaExcel.Cells(i + 6, 4) = dtValores.Rows(i)("ValPr_ValComerPredio")
            Next

            oExcel.Visible = True
        Catch ex As Exception
            MsgBox("Error: No se ha podido mostrar el formato, consulte con el Adminsitrador", MsgBoxStyle.Exclamation)
            ' On failure the Excel process is closed, so an instance that was never made visible
            ' is not left running.
            If Not oExcel Is Nothing Then
                oExcel.Quit()
                oExcel = Nothing
            End If
        Finally

        End Try
    End Sub
#End Region

    Private Sub rbt_Todas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Todas.CheckedChanged
        With Uc_DivPolitica3
            ' With all parishes the parish controls are hidden and the canton name and code are
            ' used; otherwise the parish controls show and the parish values are used.
            If rbt_Todas.Checked Then
                .cmb_parroquia.Visible = False
                .txt_parrq.Visible = False
                .lbl_Parroquia.Visible = False
                ZonaaCrear = .cmb_canton.Text
                CodigoaCrear = .txt_canton.Text

            Else
                .cmb_parroquia.Visible = True
                .lbl_Parroquia.Visible = True
                .txt_parrq.Visible = True
                ZonaaCrear = .cmb_parroquia.Text
                CodigoaCrear = .txt_parrq.Text

            End If

        End With
    End Sub

    Private Sub cmb_TipoPredio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_TipoPredio.SelectedIndexChanged
        ' Any text other than URBANO, including RURAL, takes codes 0215 and 0216.
        If cmb_TipoPredio.Text = "URBANO" Then
            cmb_tipoValor.Items.Clear()
            ' Uses the first column of the first row matching the code. With no matching row,
            ' the value is empty and nothing is added.
            Dim impU As String = ValorParametro("CoeDeE_Codigo = 0213")
            ' Skipping empty results shifts list positions: if 0213 yields nothing, the 0214 value
            ' sits at index 0, which btn_grabar turns into valor1.
            If impU <> "" Then
                cmb_tipoValor.Items.Add(impU)
            End If
            Dim CapU As String = ValorParametro("CoeDeE_Codigo = 0214")
            If CapU <> "" Then
                cmb_tipoValor.Items.Add(CapU)
            End If
        Else
            cmb_tipoValor.Items.Clear()
            Dim natR As String = ValorParametro("CoeDeE_Codigo = 0215")
            If natR <> "" Then
                cmb_tipoValor.Items.Add(natR)
            End If
            Dim culR As String = ValorParametro("CoeDeE_Codigo = 0216")
            If culR <> "" Then
                cmb_tipoValor.Items.Add(culR)
            End If

        End If

    End Sub

    Private Function ValorParametro(ByVal filtro As String) As String
        ' Guards the case where the load query failed and dtParametro has no columns, since Select
        ' would fail on an unknown column name.
        If Not dtParametro.Columns.Contains("CoeDeE_Codigo") Then Return ""
        Dim filas() As DataRow = dtParametro.Select(filtro)
        If filas.Length = 0 Then Return ""
        Return filas(0).ItemArray(0)
    End Function

    Private Sub btn_cerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cerrar.Click
        Me.Close()
    End Sub

    Private Sub btn_grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        Dim oclas As New Clas_ValoresAdicionales

        If cmb_TipoPredio.Text <> "" And cmb_tipoValor.Text <> "" Then
            Dim giro As String
            ' The value-type position maps to a column tag: index 0 gives valor1, index 1 gives
            ' valor2.
            giro = "valor" & CStr(cmb_tipoValor.SelectedIndex + 1)
            ' Saves whatever dtValores holds; with no prior export or import, or after a failed
            ' export, that is an empty table.
            If oclas.grabarValores(dtValores, giro) = True Then
                MsgBox("Se ha grabado satisfactoriamente", MsgBoxStyle.Information)
            End If
        Else
            MsgBox("Seleccione el tipo de Predio y el tipo de valor", MsgBoxStyle.Critical)
        End If

    End Sub

    Private Sub btn_importarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_importarExcel.Click
        Dim oclas As New Clas_ValoresAdicionales
        Try
            Dim MiStream As System.IO.Stream
            OpenFileDialog1.InitialDirectory = "c:\"
            OpenFileDialog1.Filter = "Excel files (*.xls)|*.xls"
            OpenFileDialog1.FilterIndex = 2
            OpenFileDialog1.RestoreDirectory = True
            ' A cancelled dialog leaves dtValores and the grid unchanged.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                If OpenFileDialog1.FileName <> "" Then
                    Dim archivo As String = OpenFileDialog1.FileName

                    ' Imported rows replace dtValores, so a later save sends the file's data
                    ' rather than the exported query.
                    dtValores = oclas.Excel_a_DtgVA(archivo)
                    Estilo()
                    Dtg_pbase.DataSource = dtValores

                End If
            End If
        Catch ex As Exception
            MsgBox("Error: no se puede leer el archivo seleccionado, valores erróneos.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a grid style for the imported table, mapped by its table name, with columns
    ''' Clave_Catastral, nombres, RUC_CI, V_Prop and Valor; a column style shows only if its name
    ''' matches a column that Excel_a_DtgVA produces.
    ''' </summary>
    Sub Estilo()

        Dim ts As New DataGridTableStyle
        Dim cls As Clas_ColumnStyle
        ts.MappingName = dtValores.TableName

        cls = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(cls.Columna("Clave_Catastral", "Clave Catastral", 130, Brushes.GhostWhite, Brushes.Navy, HorizontalAlignment.Center))
        ts.GridColumnStyles.Add(cls.Columna("nombres", "Nombre", 200, Brushes.GhostWhite, Brushes.Navy, HorizontalAlignment.Center))
        ts.GridColumnStyles.Add(cls.Columna("RUC_CI", "RUC CI", 100, Brushes.GhostWhite, Brushes.Navy, HorizontalAlignment.Center))
        ts.GridColumnStyles.Add(cls.Columna("V_Prop", "V. Prop.", 120, Brushes.GhostWhite, Brushes.Navy, HorizontalAlignment.Center))
        cls = New Clas_ColumnStyle
        ' The value column is headed with the current value type and shown with two decimals.
        ts.GridColumnStyles.Add(cls.Columnaformat("Valor", cmb_tipoValor.Text, 120, Brushes.GhostWhite, Brushes.Navy, "n2", HorizontalAlignment.Center))

        Dtg_pbase.TableStyles.Add(ts)
        Dtg_pbase.DataSource = dtValores

    End Sub

End Class
