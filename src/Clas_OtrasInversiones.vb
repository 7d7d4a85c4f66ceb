Imports ManipulaDatos

''' <summary>
''' Otras inversiones del predio (DESC_EDIFICACION bajo "05"): el combo de tipos, la lista de
''' rubros de cada tipo y la grilla, con las columnas de Bdd_Rural.sp_Consultar_OtrasInversiones
''' (tipo, cantidad, rubro, valor unitario y total).
''' </summary>
Public Class Clas_OtrasInversiones

    ''' <summary>
    ''' Tabla vacía de la grilla.
    ''' </summary>
    Public ReadOnly Property GrillaOtrasInver() As DataTable
        Get
            Dim dt As New DataTable("OTRAS_INVER")
            For Each columna As String In New String() {"Inversion_cod", "Inversion_desc", "Unidad", "Codigos_cod", "Codigos_desc", "VU", "VT"}
                dt.Columns.Add(columna)
            Next
            Return dt
        End Get
    End Property

    Public Sub EstiloGrillaOtrasInver(ByVal dtg As DataGrid, ByVal dt As DataTable)
        Dim st As New DataGridTableStyle
        Dim cs As New Clas_ColumnStyle
        st.MappingName = dt.TableName
        st.GridColumnStyles.Add(cs.Columna("Inversion_desc", "Inversión", 200, Brushes.AliceBlue, Brushes.Navy, HorizontalAlignment.Left))
        st.GridColumnStyles.Add(cs.Columna("Unidad", "Cantidad", 80, Brushes.White, Brushes.Black, HorizontalAlignment.Right))
        st.GridColumnStyles.Add(cs.Columna("Codigos_desc", "Código / Capacidad", 250, Brushes.White, Brushes.Black, HorizontalAlignment.Left))
        dtg.TableStyles.Clear()
        dtg.TableStyles.Add(st)
        dtg.DataSource = dt
    End Sub

    ''' <summary>
    ''' Llena el combo con los tipos de inversión hijos de padre, detrás de un primer elemento que
    ''' no es elección. Devuelve sus filas (código, descripción, unidad) en el orden del combo.
    ''' </summary>
    Public Function llenarCmb_OtrasInver(ByVal padre As String, ByVal cmb As ComboBox) As DataView
        Dim dv As DataView = New DataView(Consultar(New Bdd_OtrasInversiones().sp_cmbOtrasInver(), padre))
        cmb.Items.Clear()
        cmb.Items.Add("Seleccione...")
        For Each fila As DataRowView In dv
            cmb.Items.Add(fila(1))
        Next
        cmb.SelectedIndex = 0
        Return dv
    End Function

    ''' <summary>
    ''' Llena la lista con los rubros del tipo: los tipos 0501 a 0504 solo con la descripción, los
    ''' demás "ficha  descripción". Devuelve sus filas (código, descripción, coeficiente, ficha).
    ''' </summary>
    Public Function llenarlistasCodigo(ByVal lst As ListBox, ByVal codigo As String, ByVal tipoPredio As String) As DataTable
        Dim dt As DataTable = Consultar(New Bdd_OtrasInversiones().sp_lstCodigos(tipoPredio), codigo)
        lst.Items.Clear()
        For Each fila As DataRow In dt.Rows
            If codigo = "0501" Or codigo = "0502" Or codigo = "0503" Or codigo = "0504" Then
                lst.Items.Add(fila(1))
            Else
                lst.Items.Add(fila(3) & "  " & fila(1))
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Código de la fila de dt cuya descripción es texto; "" si no hay.
    ''' </summary>
    Public Function codigoOtrasInv(ByVal texto As String, ByVal dt As DataTable) As String
        For Each fila As DataRow In dt.Rows
            If CStr(fila(1)) = texto Then Return CStr(fila(0))
        Next
        Return ""
    End Function

    ''' <summary>
    ''' True si el rubro (elemento 3 de items) ya está en la grilla.
    ''' </summary>
    Public Function ValidarOtrasInversiones(ByVal dt As DataTable, ByVal items As Array) As Boolean
        For Each fila As DataRow In dt.Rows
            If CStr(fila("Codigos_cod")) = CStr(items.GetValue(3)) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' "A" agrega una fila con items (tipo, descripción, cantidad, rubro, descripción del rubro,
    ''' valor unitario y total); "B" quita la fila indice. Devuelve la tabla.
    ''' </summary>
    Public Function ManejoGrillaOtrasInver(ByVal dt As DataTable, ByVal accion As String, ByVal items As Array, ByVal indice As Integer) As DataTable
        If accion = "A" Then
            Dim fila As DataRow = dt.NewRow
            For i As Integer = 0 To dt.Columns.Count - 1
                fila(i) = items.GetValue(i)
            Next
            dt.Rows.Add(fila)
        ElseIf accion = "B" Then
            dt.Rows.RemoveAt(indice)
        End If
        Return dt
    End Function

    Private Function Consultar(ByVal sentencia As String, ByVal codigo As String) As DataTable
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        con.agregaParametro("@codigo", OleDb.OleDbType.VarChar, codigo)
        Return con.EjecutaDataTable(sentencia)
    End Function
End Class
