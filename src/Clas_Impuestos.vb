' Reads and checks the values in column 2 of tax tables. ComboImpuestos runs the tax query from
' Bdd_Tesoreria for code "0302" and tests the first row. estiloGrilla binds a table to a
' CustomGrid with columns 1 and 2 styled. VigenciaImpuesto and validarGrilla read column 2 of a
' table the caller already holds, such as the one bound to the grid.
Imports ManipulaDatos
Public Class Clas_Impuestos
    Dim con As New ado
    Dim bdd As New Bdd_Tesoreria

    ''' <summary>
    ''' Returns True only when the query yields at least one row and the first row's column 2
    ''' converts to 6. For example, "6" gives True, while "12" or an empty result gives False.
    ''' Errors are rethrown to the caller.
    ''' </summary>
    Public Function ComboImpuestos() As Boolean
        Dim dt As New DataTable
        con = New ado
        Try
            con.TipoBDD = Modulo.Nombrebdd
            con.DataSource = Modulo.servidor
            con.agregaParametro("Codigo", OleDb.OleDbType.VarChar, "0302")
            dt = con.EjecutaDataTable(bdd.sp_ConsultaImpuestos)
            If dt.Rows.Count > 0 Then
                If CInt(dt.Rows(0).Item(2)) = 6 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function VigenciaImpuesto(ByVal dt As DataTable, ByVal txt As Long) As String
        Try
            ' txt is a zero-based row index. The cell is converted to String on return, and an
            ' index outside the rows throws.
            Return dt.Rows(txt)(2)
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub estiloGrilla(ByVal dt As DataTable, ByVal dtg As CustomGrid.CustomGrid)
        Dim TableStyle As New DataGridTableStyle
        ' DataGrid applies a table style only when MappingName equals the bound table's name, so
        ' this must match dt.TableName.
        TableStyle.MappingName = dt.TableName
        Dim Col As New Clas_ColumnStyle
        Try
            TableStyle.GridColumnStyles.Add(Col.Columna(dt.Columns(1).ColumnName, "Impuestos", 200, Brushes.AliceBlue, Brushes.Black, 2))
            Col = New Clas_ColumnStyle
            Col.tipo = 1
            ' Column 2 uses the validating column builder with tipo set to 1 on a fresh
            ' Clas_ColumnStyle, so the settings made for column 1 don't carry over.
            TableStyle.GridColumnStyles.Add(Col.Columnavalida(dt.Columns(2).ColumnName, "Duración (meses)", 120, "n", 2, 2))
            TableStyle.AllowSorting = False
            TableStyle.HeaderFont = New Font("Verdana", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
            TableStyle.SelectionBackColor = Color.AliceBlue
            TableStyle.SelectionForeColor = Color.Black
            dtg.TableStyles.Add(TableStyle)
            dtg.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    Public Function validarGrilla(ByVal dt As DataTable) As Boolean
        Dim I As Integer
        Try
            For I = 0 To dt.Rows.Count - 1
                ' Or evaluates both sides, so even a null cell is compared with 0. Anything thrown
                ' there is caught and also gives False. An empty table gives True.
                If DatoNulo(dt.Rows(I)(2)) = "" Or dt.Rows(I)(2) = 0 Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
