Imports ManipulaDatos

''' <summary>
''' Modificación general: la grilla de los predios elegidos en CatRep_General ("M") con las
''' columnas de sus campos; Grabar pasa a la base cada dato cambiado con las sentencias de
''' Bdd_ModificacionGlobal y deja su pista de auditoría.
''' </summary>
Public Class CatModG_Urbano

    ''' <summary>
    ''' Table bound to the grid and edited in place by the user, so Grabar reads its current values
    ''' from here.
    ''' </summary>
    Private dtPredios As DataTable
    ''' <summary>
    ''' Baseline taken on load and after each full save. Grabar matches it to dtPredios by row
    ''' index, so rows must not be added, removed or re-sorted in between.
    ''' </summary>
    Private dtOriginal As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Muestra los predios (Clave, las columnas de los campos y Pre_FechaIngreso, que no se ve).
    ''' </summary>
    Public Sub Cargar(ByVal dt As DataTable, ByVal tipoPredio As String)
        dtPredios = dt
        ' Copy keeps the loaded values apart from later grid edits, which a plain assignment of dt
        ' would not.
        dtOriginal = dt.Copy()
        lbl_titulo.Text = "MODIFICACIÓN GENERAL DE PREDIOS " & tipoPredio.ToUpper
        lbl_total.Text = dt.Rows.Count & " predios"
        Dim st As New DataGridTableStyle
        Dim cs As New Clas_ColumnStyle
        ' The grid applies this style only when MappingName matches the bound table's name.
        st.MappingName = dt.TableName
        For Each columna As DataColumn In dt.Columns
            If columna.ColumnName = "Clave" Then
                st.GridColumnStyles.Add(cs.Columna("Clave", "Clave Catastral", 140, Brushes.AliceBlue, Brushes.Navy, HorizontalAlignment.Left))
            ElseIf columna.ColumnName <> "Pre_FechaIngreso" Then
                st.GridColumnStyles.Add(cs.ColumnaEscritura(columna.ColumnName, columna.ColumnName, 110, HorizontalAlignment.Left))
            End If
        Next
        dtg_Predios.TableStyles.Clear()
        dtg_Predios.TableStyles.Add(st)
        dtg_Predios.DataSource = dt
    End Sub

    Private Sub btn_grabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_grabar.Click
        ' Commits the cell still being edited; without it the last change would be missing from
        ' dtPredios.
        BindingContext(dtPredios).EndCurrentEdit()
        Dim cambios As Integer
        Try
            cambios = Grabar()
        Catch ex As Exception
            ' Cells saved before the error stay in the database. dtOriginal is not refreshed, so
            ' those cells count as changed again on the next save.
            MsgBox("No se grabaron todos los cambios: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        MsgBox("Datos modificados: " & cambios, MsgBoxStyle.Information)
    End Sub

    ' Graba cada celda que difiere de la cargada y devuelve cuántas fueron.
    Private Function Grabar() As Integer
        Dim sp As New Bdd_ModificacionGlobal
        Dim pista As New Clas_Auditoria
        Dim con As New ado
        Dim cambios As Integer = 0
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        ' Each changed cell runs its own statement, outside any transaction.
        For i As Integer = 0 To dtPredios.Rows.Count - 1
            Dim fila As DataRow = dtPredios.Rows(i)
            Dim clave As String = CStr(fila("Clave"))
            For Each columna As DataColumn In dtPredios.Columns
                Dim campo As String = columna.ColumnName
                ' Convert.ToString turns DBNull into "", so a null and an empty value compare as
                ' equal.
                Dim antes As String = Convert.ToString(dtOriginal.Rows(i)(campo))
                If campo = "Clave" Or campo = "Pre_FechaIngreso" Or antes = Convert.ToString(fila(campo)) Then Continue For
                Dim valores As New ArrayList
                Dim sentencia As String
                Select Case campo
                    ' Cartographic reference fields send only the new value and the clave, with no
                    ' Pre_FechaIngreso.
                    Case "C Top", "F Aer", "Otros", "Coor E", "Coor N", "Col N", "Col S", "Col E", "Col O"
                        sentencia = sp.sp_ActualizacionReferenciasCartog(campo)
                        valores.Add(fila(campo))
                    Case "Area T", "Fr Princ"
                        sentencia = sp.sp_ActualizacionPredio(campo)
                        Dim area As Double = CDbl(DatoACero(fila("Area T"))), frente As Double = CDbl(DatoACero(fila("Fr Princ")))
                        ' Example: area 200 and frente 10 give fondo 20 and a ratio of 10 / 20 =
                        ' 0.5. A zero frente gives 0 for both.
                        Dim fondo As Double = IIf(frente > 0, area / frente, 0)
                        valores.AddRange(New Object() {CDbl(DatoACero(fila(campo))), fondo, IIf(fondo > 0, frente / fondo, 0), fila("Pre_FechaIngreso")})
                    Case Else
                        sentencia = sp.sp_ActualizacionPredio(campo)
                        valores.AddRange(New Object() {fila(campo), fila("Pre_FechaIngreso")})
                End Select
                ' Clave always goes last, after the field-specific values.
                valores.Add(clave)
                Clas_IngresoU_R.Parametros(con, valores.ToArray)
                con.EjecutaNonQuery(sentencia)
                ' Records the before and after value of this one cell.
                pista.PistaAuditoria("MODIFICACION GENERAL", clave & " " & campo & ": " & antes, clave & " " & campo & ": " & Convert.ToString(fila(campo)))
                cambios += 1
            Next
        Next
        ' The saved values become the new baseline, so they do not count as changes on the next
        ' save.
        dtOriginal = dtPredios.Copy()
        Return cambios
    End Function

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub
End Class
