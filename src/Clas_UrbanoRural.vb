Imports ManipulaDatos

''' <summary>
''' Llena las listas de la ficha urbana y rural con los catálogos (descripción del terreno,
''' infraestructura y servicios, uso del suelo, edificación) y devuelve el código y el
''' coeficiente de lo que el usuario elige.
''' </summary>
Public Class Clas_UrbanoRural

    ''' <summary>
    ''' "U" o "R": qué coeficiente de DESC_EDIFICACION traen las listas de edificación.
    ''' </summary>
    Public TIPOPredial As String = "U"

    ''' <summary>
    ''' Llena la lista con los hijos de codigoPadre y devuelve sus filas en el mismo orden que los
    ''' elementos (columna 0 código, la última antes del padre el coeficiente). catalogo: "T"
    ''' descripción del terreno, "I" infraestructura y servicios (tipo es el tipo de predio),
    ''' "Ed" edificación, "Edcolumn" edificación de la unidad dada. Con codigoPadre "US" trae el
    ''' uso del suelo urbano hijo de tipo, y con "SR" el rural. Cada elemento se muestra
    ''' "ficha  descripción". ficha es el código de ficha que mandan las pantallas ("00"); la
    ''' lista sale completa.
    ''' </summary>
    Public Function llenarlistas(ByVal lista As ListControl, ByVal codigoPadre As String, ByVal tipo As String, _
                                Optional ByVal catalogo As String = "", Optional ByVal ficha As String = "", _
                                Optional ByVal unidad As String = "") As DataTable
        Dim dt As DataTable
        If codigoPadre = "US" Then
            dt = Consultar(New bdd_SeleccionDatos1U().sp_llenar_combos_suelos(), tipo)
        ElseIf codigoPadre = "SR" Then
            dt = Consultar(New Bdd_SeleccionDatos1R().sp_Lista_UsoSuelo())
        Else
            dt = llenarlistas(codigoPadre, tipo, catalogo, unidad)
        End If
        Dim elementos As IList = CType(lista, Object).Items
        For Each fila As DataRow In dt.Rows
            If dt.Columns.Count = 3 Then
                elementos.Add(fila(0) & "  " & fila(1))
            Else
                elementos.Add(fila(1) & "  " & fila(2))
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Solo las filas del catálogo, sin lista que llenar.
    ''' </summary>
    Public Function llenarlistas(ByVal codigoPadre As String, ByVal tipo As String, ByVal catalogo As String, _
                                 Optional ByVal unidad As String = "") As DataTable
        Select Case catalogo
            Case "T"
                Return Consultar(New bdd_SeleccionDatos1U().sp_llenar_listas(), tipo, codigoPadre)
            Case "I"
                Return Consultar(New bdd_SeleccionDatos1U().sp_llenar_listasinfraest(), tipo, codigoPadre)
            Case "Edcolumn"
                Return Consultar(New Bdd_Edificacion().sp_TiposEdificacionColumn(TIPOPredial), codigoPadre, unidad)
            Case Else
                Return Consultar(New Bdd_Edificacion().sp_TiposEdificacion(TIPOPredial), codigoPadre)
        End Select
    End Function

    ''' <summary>
    ''' Pone en txt el código de ficha del elemento elegido y devuelve (código, coeficiente) de su
    ''' fila en dt. nBloques lo pasa la ocupación; la elección no depende de él.
    ''' </summary>
    Public Function SelectIndexChanged(ByVal txt As TextBox, ByVal lst As ListBox, ByVal dt As DataTable, _
                                       Optional ByVal nBloques As String = "") As Array
        Dim valores As Array = Array.CreateInstance(GetType(Object), 2)
        Dim fila As DataRow = dt.Rows(lst.SelectedIndex)
        txt.Text = CStr(fila(1))
        valores.SetValue(fila(0), 0)
        valores.SetValue(fila(3), 1)
        Return valores
    End Function

    ''' <summary>
    ''' Devuelve (i, 0) código e (i, 1) coeficiente de cada elemento marcado, al menos una fila (en
    ''' blanco si no hay ninguno). Más de maximo elementos no se admiten: el último se desmarca.
    ''' La caja y la etiqueta del medidor se ven mientras haya algo marcado; el medidor es del
    ''' primer elemento. unico deja un solo elemento marcado.
    ''' </summary>
    Public Function SelectCheklist(ByVal ckl As CheckedListBox, ByVal dt As DataTable, ByVal maximo As String, _
                                   ByVal txtMedidor As TextBox, ByVal lblMedidor As Label, ByVal unico As Boolean) As Array
        If unico Then UnClick_cheklist(ckl)
        If ckl.CheckedIndices.Count > CInt(maximo) Then
            MsgBox("Puede marcar hasta " & maximo & " elementos", MsgBoxStyle.Exclamation)
            ckl.SetItemChecked(ckl.SelectedIndex, False)
        End If
        Dim n As Integer = Math.Max(ckl.CheckedIndices.Count, 1)
        Dim valores As Array = Array.CreateInstance(GetType(Object), n, 2)
        valores.SetValue("", 0, 0)
        valores.SetValue("", 0, 1)
        For i As Integer = 0 To ckl.CheckedIndices.Count - 1
            valores.SetValue(dt.Rows(ckl.CheckedIndices(i))(0), i, 0)
            valores.SetValue(dt.Rows(ckl.CheckedIndices(i))(3), i, 1)
        Next
        If Not txtMedidor Is Nothing Then txtMedidor.Visible = ckl.CheckedIndices.Count > 0
        If Not lblMedidor Is Nothing Then lblMedidor.Visible = ckl.CheckedIndices.Count > 0
        Return valores
    End Function

    ' Ejecuta la sentencia con los parámetros en orden.
    Private Function Consultar(ByVal sentencia As String, ByVal ParamArray parametros() As String) As DataTable
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        For Each p As String In parametros
            con.agregaParametro("@p", OleDb.OleDbType.VarChar, p)
        Next
        Return con.EjecutaDataTable(sentencia)
    End Function
End Class
