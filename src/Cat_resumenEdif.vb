' Shows a per-block summary of a building's data in a grid, grouped into four sections with
' numbered sub-items. On load, the block combo is filled with 1 to Nbloques and the first item is
' selected, which fires SelectedIndexChanged. That handler rebuilds the summary table from scratch
' and binds it to the grid. It then scans DtedificacionResumen for the selected block and writes
' each value into the row whose code matches. Callers must set Nbloques and DtedificacionResumen
' before the form loads, because filling starts as soon as the first block is selected.
Imports SisCatastro.Enumerados
Public Class Cat_resumenEdif

    ''' <summary>
    ''' Holds the form passed to the overloaded constructor; the default constructor leaves a new
    ''' empty Form here.
    ''' </summary>
    Private PestañaUR As New System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Public Sub New(ByVal Pestaña As Form)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        PestañaUR = Pestaña
        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Sub Cat_resumenEdif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        ' With Nbloques at zero the combo stays empty and setting SelectedIndex to 0 throws; with
        ' one or more, the selection change triggers the first fill.
        For i = 1 To Nbloques
            cmb_Edbloques.Items.Add(i)
        Next
        cmb_Edbloques.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Summary table rebuilt on every block change; its "resumen" name is what the grid table style
    ''' maps to.
    ''' </summary>
    Public dtresumen As DataTable
    ''' <summary>
    ''' Builds 28 rows: four section heading rows whose Codigo holds the label, plus 5, 6, 10 and 3
    ''' sub-item rows coded "1.1" to "4.3". Only Codigo is set here, so Rubros starts as DBNull,
    ''' which llenaDtgResumen relies on.
    ''' </summary>
    Public Function Ed_llenar_grillaInicial1()
        dtresumen = New DataTable("resumen")
        With dtresumen
            Dim i As Int16 = 0
            Try
                .Columns.Add("Codigo", Type.GetType("System.String"))
                .Columns.Add("Rubros", Type.GetType("System.String"))
                .Columns.Add("Factor", Type.GetType("System.String"))
                .Columns.Add("CodigoRubro", Type.GetType("System.String"))
            Catch ex As Exception
            End Try
            Dim fila As DataRow
            fila = .NewRow : fila.Item(0) = "1 C. GENERALES" : .Rows.Add(fila)
            For i = 1 To 5
                Dim fila1 As DataRow
                fila1 = .NewRow : fila1.Item(0) = "1." & i : .Rows.Add(fila1)
            Next
            Dim fila2 As DataRow
            fila2 = .NewRow : fila2.Item(0) = "2 ESTRUCTURA" : .Rows.Add(fila2)
            For i = 1 To 6
                Dim fila1 As DataRow
                fila1 = .NewRow : fila1.Item(0) = "2." & i : .Rows.Add(fila1)
            Next

            Dim fila3 As DataRow
            fila3 = .NewRow : fila3.Item(0) = "3 ACABADOS" : .Rows.Add(fila3)
            For i = 1 To 10
                Dim fila1 As DataRow
                fila1 = .NewRow : fila1.Item(0) = "3." & i : .Rows.Add(fila1)
            Next

            Dim fila4 As DataRow
            fila4 = .NewRow : fila4.Item(0) = "4 INSTALACIONES" : .Rows.Add(fila4)
            For i = 1 To 3
                Dim fila1 As DataRow
                fila1 = .NewRow : fila1.Item(0) = "4." & i : .Rows.Add(fila1)
            Next
        End With
    End Function
    Function Ed_llenar_grillaInicial() As DataTable
        Dim tableStyle As New DataGridTableStyle
        ' Must equal the DataTable name given in Ed_llenar_grillaInicial1, or the grid ignores
        ' this style.
        tableStyle.MappingName = "resumen"
        ' Cleared first because this runs on every block change, so styles would otherwise pile
        ' up.
        dtg_EdifResumen.TableStyles.Clear()
        Me.Ed_llenar_grillaInicial1()
        Dim objDTGCol As New Clas_ColumnStyle

        ' Only Codigo and Rubros get column styles, so Factor and CodigoRubro stay in the table
        ' but are not shown by the grid.
        tableStyle.GridColumnStyles.Add(objDTGCol.Columna("Codigo", "Código", 110, Brushes.AliceBlue, Brushes.Navy, DataGridContentAlignment.TopCenter))
        tableStyle.GridColumnStyles.Add(objDTGCol.Columna("Rubros", "Rubros", 320, Brushes.AliceBlue, Brushes.Navy, DataGridContentAlignment.TopCenter))
        Try
            dtg_EdifResumen.TableStyles.Add(tableStyle)
        Catch ex As Exception
        End Try
        dtg_EdifResumen.DataSource = dtresumen
        Return dtresumen
    End Function
    ''' <summary>
    ''' Source rows: column 0 holds a code whose first four characters select the summary row,
    ''' column 3 the block, and column 4 the value to display.
    ''' </summary>
    Public DtedificacionResumen As DataTable
    ''' <summary>
    ''' Number of blocks offered in the combo, numbered from 1.
    ''' </summary>
    Public Nbloques As Short
    Private ObjEdif As New Clas_Edificacion
    ''' <summary>
    ''' Maps the code prefix "0XYY" to summary row "X.Y" for rows of the selected block. For
    ''' example, "0203" on block "2" goes to row "2.3" and "0310" goes to "3.10". Prefixes 0102 and
    ''' 0104 add the unit "Años" and 0105 adds "Pisos". Rows from other blocks or with unlisted
    ''' prefixes are skipped. A code shorter than four characters makes Substring throw.
    ''' </summary>
    Public Function LLenarEdificacion_resumen1() As DataRow
        Dim band As Boolean = False
        Dim i As Short

        For i = 0 To Me.DtedificacionResumen.Rows.Count - 1
            ' The block check compares column 3 with the combo text, so it matches on the
            ' displayed block number.
            If (Me.DtedificacionResumen.Rows(i).Item(0).ToString.Substring(0, 4) = "0101" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "1.1")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0102" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "1.2", "Años")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0103" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "1.3")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0104" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "1.4", "Años")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0105" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "1.5", "Pisos")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0201" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "2.1")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0202" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "2.2")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0203" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "2.3")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0204" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "2.4")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0205" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "2.5")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0206" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "2.6")

            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0301" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.1")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0302" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.2")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0303" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.3")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0304" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.4")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0305" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.5")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0306" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.6")

            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0307" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.7")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0308" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.8")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0309" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.9")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0310" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "3.10")

            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0401" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "4.1")

            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0402" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "4.2")
            ElseIf (Me.DtedificacionResumen.Rows(i).Item(0).Substring(0, 4) = "0403" And Me.DtedificacionResumen.Rows(i).Item(3) = cmb_Edbloques.Text) Then
                Me.llenaDtgResumen(i, "4.3")
            End If

        Next

    End Function
    ''' <summary>
    ''' Fills the current dtresumen and rebinds it to the grid; Ed_llenar_grillaInicial must have
    ''' built the table first, which the combo handler ensures.
    ''' </summary>
    Public Function LLenarEdificacion_resumen() As DataRow
        Dim dw As DataRow
        Try
            Dim tableStyle As New DataGridTableStyle
            tableStyle.MappingName = "resumen"
            LLenarEdificacion_resumen1()
            dtg_EdifResumen.DataSource = dtresumen
        Catch ex As Exception
            ' Rethrown unchanged so the caller sees the original failure.
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Writes source row i's column 4 into the Rubros cell of the first summary row whose Codigo
    ''' equals codFila. The first value gets the unit, as in "10 Años"; later values are appended
    ''' without it, as in "10 Años;5". With an empty unit the text still ends with a space.
    ''' </summary>
    Private Sub llenaDtgResumen(ByVal i As Int16, ByVal codFila As String, Optional ByVal Unidad As String = "")
        Dim Band As Int16
        With DtedificacionResumen
            ' Only runs when the table has at least two rows; the freshly built table always has
            ' 28.
            If (dtresumen.Rows.Count - 1) > 0 Then
                Try
                    For Band = 0 To dtresumen.Rows.Count - 1
                        ' Exit For below stops at the first match, which is the only match because
                        ' each code appears once.
                        If dtresumen.Rows(Band).Item(0) = codFila Then
                            If dtresumen.Rows(Band).Item(1) Is DBNull.Value Then


                                dtresumen.Rows(Band).Item(1) = .Rows(i).Item(4) & " " & Unidad
                                Exit For
                            Else

                                dtresumen.Rows(Band).Item(1) = dtresumen.Rows(Band).Item(1) & ";" & .Rows(i).Item(4)
                                Exit For
                            End If
                        End If
                    Next
                Catch ex As Exception

                    Throw
                End Try

            End If
        End With
    End Sub
    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    Private Sub cmb_Edbloques_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Edbloques.SelectedIndexChanged
        ' Rebuilt before filling because llenaDtgResumen appends to existing text; reusing the
        ' table would mix values from the previous block.
        Ed_llenar_grillaInicial()
        Me.LLenarEdificacion_resumen()
    End Sub
End Class
