Imports ManipulaDatos

''' <summary>
''' Datos II de la ficha: la grilla de bloques (número y área de construcción) y las listas de
''' traslado de dominio y de motivos sin escritura.
''' </summary>
Public Class Clas_DatosII

    ''' <summary>
    ''' Tabla de n bloques (Bloque, Area). Con la tabla anterior se conservan sus filas hasta n y
    ''' las nuevas siguen la numeración; el área nueva queda vacía.
    ''' </summary>
    Public Function CrearBloque(ByVal n As Integer, Optional ByVal anterior As DataTable = Nothing, _
                                Optional ByVal nAnterior As Integer = 0) As DataTable
        Dim dt As New DataTable("bloques")
        dt.Columns.Add("Bloque", GetType(Integer))
        dt.Columns.Add("Area")
        Dim numero As Integer = 0
        If Not anterior Is Nothing Then
            For Each fila As DataRow In anterior.Rows
                If dt.Rows.Count = n Then Exit For
                dt.Rows.Add(fila(0), fila(1))
                numero = CInt(fila(0))
            Next
        End If
        While dt.Rows.Count < n
            numero += 1
            dt.Rows.Add(numero, DBNull.Value)
        End While
        Return dt
    End Function

    ''' <summary>
    ''' Estilo de la grilla de bloques: el número fijo y el área editable (solo números).
    ''' </summary>
    Public Sub Estilo_GrillaBloque(ByVal dtg As DataGrid, ByVal dt As DataTable)
        Dim st As New DataGridTableStyle
        Dim cs As New Clas_ColumnStyle
        st.MappingName = dt.TableName
        st.GridColumnStyles.Add(cs.Columna("Bloque", "Bloque", 60, Brushes.White, Brushes.Black, HorizontalAlignment.Center))
        st.GridColumnStyles.Add(cs.Columnavalida("Area", "Área (m2)", 100, "n4", HorizontalAlignment.Right, 12))
        dtg.TableStyles.Add(st)
    End Sub

    ''' <summary>
    ''' Suma de las áreas de los bloques; un área vacía vale cero.
    ''' </summary>
    Public Function AreaConstruccion(ByVal dt As DataTable) As Double
        Dim total As Double = 0
        For Each fila As DataRow In dt.Rows
            total += CDbl(DatoACero(fila(1)))
        Next
        Return total
    End Function

    ''' <summary>
    ''' Llena la lista con los traslados de dominio (tipo "T") o los motivos sin escritura ("E")
    ''' activos, "ficha  descripción", y devuelve sus filas en el mismo orden.
    ''' </summary>
    Public Function ListaTrasDominio(ByVal lst As ListBox, ByVal tipo As String) As DataTable
        Dim con As New ado
        Dim dt As DataTable
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@estado", OleDb.OleDbType.VarChar, "A")
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipo)
        dt = con.EjecutaDataTable(New Bdd_DatosPrincipalesII().sp_Lista_TrasDominio() & " order by TraDo_CodigoFicha")
        For Each fila As DataRow In dt.Rows
            lst.Items.Add(fila("TraDo_CodigoFicha") & "  " & fila("TraDo_Descripcion"))
        Next
        Return dt
    End Function
End Class
