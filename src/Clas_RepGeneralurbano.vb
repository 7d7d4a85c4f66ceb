Imports ManipulaDatos
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word

''' <summary>
''' Reporte general de predios (validación de información) y su modo de modificación general.
''' Cada campo de la lista ("01. Código Anterior" ...) tiene una letra (CatRep_General arma con
''' ellas ClavesDeCampos) y una o más columnas. "G" escribe las columnas elegidas de los predios
''' del rango en Excel, Word o un archivo de texto; "M" las muestra en CatModG_Urbano para
''' cambiarlas.
''' </summary>
Public Class Clas_RepGeneralurbano

    ''' <summary>
    ''' Builds the general property report and feeds the general-modification screen. Each numbered
    ''' field in the list maps through Letra to a letter in Campos, and the letters in
    ''' ClavesDeCampos decide which column expressions DatosReporte adds to one SQL select over
    ''' PREDIO and its joined tables. TipoReporte is shared state that LLenarLista and DatosReporte
    ''' both read, so it must be set before either is called. CrearReporteGeneralUrbano sets it
    ''' itself, runs the query, and either writes the rows to Excel, Word or a temporary text file,
    ''' or hands the table to CatModG_Urbano.
    ''' </summary>
    Public ClaveParroquia As String = ""
    Public NombreParroquia As String = ""
    ''' <summary>
    ''' DatosReporte only tests whether each Campos letter is contained here, so order and repeats
    ''' don't matter. For example, "AF" yields Cód Ant, Area T and Fr Princ, and an empty string
    ''' yields only the Clave column.
    ''' </summary>
    Public ClavesDeCampos As String = ""
    Public TipoReporte As String = "G"

    ' Letra, columnas (expresión SQL y título) y si la modificación general la cambia.
    Private Shared ReadOnly Campos(,) As String = { _
        {"A", "P.Pre_CodigoAnterior|Cód Ant", "M"}, _
        {"B", "G.Sitio|Sitio;G.Calle|Calle;P.Pre_Numero|Número", ""}, _
        {"C", "G.Nombre|Propietario;G.RUC_CI|RUC/CI", ""}, _
        {"D", "G.Pro_CiudadDomicilio|Ciudad;G.Pro_DireccionDomicilio|Dirección", ""}, _
        {"U", "P.Pre_PropietarioAnterior|Prop Anterior", "M"}, _
        {"E", "L.LocPr_CartaTopografica|C Top;L.LocPr_FotoAerea|F Aer;L.LocPr_Otros|Otros;L.LocPr_CoordEste|Coor E;L.LocPr_CoordNorte|Coor N", "M"}, _
        {"F", "P.Pre_AreaTotalTer|Area T;P.Pre_FrentePrincipal|Fr Princ", "M"}, _
        {"G", "L.LocPr_ColindNorte|Col N;L.LocPr_ColindSur|Col S;L.LocPr_ColindEste|Col E;L.LocPr_ColindOeste|Col O", "M"}, _
        {"H", "P.Pre_Dominio|Dominio", "M"}, _
        {"I", "G.DOM|Tras Dominio", ""}, _
        {"J", "P.Pre_Escritura|Escri", "M"}, _
        {"K", "P.Pre_Notaria|Notaria;P.Pre_FechaInscri|Fecha Ins;P.Pre_LugarInscri|Lugar;P.Pre_RegProp|Reg prop;P.Pre_FechaReg|Fecha reg", "M"}, _
        {"V", "(select sum(T.TerRuP_Superficie) from TERRENO_RURAL_PREDIO T where T.Pre_CodigoCatastral = P.Pre_CodigoCatastral)|Sup. Terrenos", ""}, _
        {"M", "(select GROUP_CONCAT(D.DesTe_Descripcion separator ', ') from DESC_TERRENO_PREDIO DP join DESC_TERRENO D on D.DesTe_Codigo = DP.DesTe_Codigo where DP.Pre_CodigoCatastral = P.Pre_CodigoCatastral)|Terreno", ""}, _
        {"N", "(select GROUP_CONCAT(I.InfSe_Descripcion separator ', ') from INFRA_SERV_PREDIO IP join INFRA_SERV I on I.InfSe_Codigo = IP.InfSe_Codigo where IP.Pre_CodigoCatastral = P.Pre_CodigoCatastral)|Infraestructura", ""}, _
        {"O", "(select count(*) from BLOQUES_PREDIO B where B.Pre_CodigoCatastral = P.Pre_CodigoCatastral)|Bloques;P.Pre_AreaTotalConst|Area Const", ""}, _
        {"P", "VP.ValPr_ValM2TerrAfec|Valor m2 Terreno", ""}, _
        {"Q", "VP.ValPr_ValTotalTerrPredio|Valor Terreno", ""}, _
        {"R", "VP.ValPr_ValTotalEdifPredio|Valor Edificación", ""}, _
        {"S", "VP.ValPr_ValOtrasInver|Valor Otras Inversiones", ""}, _
        {"T", "VP.ValPr_ValComerPredio|Valor Comercial", ""}}

    ''' <summary>
    ''' Copia de la tabla con otro nombre, para comparar luego lo cambiado; Nothing si no hay.
    ''' </summary>
    Public Function CopiarDataTable(ByVal nombre As String, ByVal dt As DataTable) As DataTable
        ' Copy duplicates both schema and rows, so edits made later to dt do not reach the copy.
        If dt Is Nothing Then Return Nothing
        Dim copia As DataTable = dt.Copy()
        copia.TableName = nombre
        Return copia
    End Function

    ''' <summary>
    ''' Los campos del reporte del tipo de predio; en la modificación general (TipoReporte "M")
    ''' solo los que se pueden cambiar.
    ''' </summary>
    Public Sub LLenarLista(ByVal lst As ListBox, ByVal tipoPredio As String)
        Dim nombres() As String
        ' Positions 13 to 16 differ between rural and urban properties. These names must stay
        ' aligned with the "VMNO" and "MNOP" strings in Letra.
        If tipoPredio.ToUpper = "RURAL" Then
            nombres = New String() {"13. Terrenos Rurales", "14. Descripción del Terreno", "15. Infraestructura / Servicios", "16. Características Edificación"}
        Else
            nombres = New String() {"13. Descripción del Terreno", "14. Infraestructura / Servicios", "15. Características Edificación", "16. Valor m2 Terreno"}
        End If
        lst.Items.Clear()
        For Each campo As String In New String() {"01. Código Anterior", "02. Ubicación", "03. Nombres/CI - Propietario", "04. Dirección - Propietario", _
                "05. Propietario Anterior", "06. Referencias Cartográficas", "07. Superficie del Predio", "08. Colindantes", "09. Dominio", _
                "10. Traslación Dominio", "11. Escritura", "12. Detalle Escritura", nombres(0), nombres(1), nombres(2), nombres(3), _
                "17. Valor Terrenos", "18. Valor Edificaciones", "19. Valor Otras Inversiones", "20. Valor Comercial Predio"}
            ' In "M" mode only fields whose letter is marked "M" are listed. For example, "02.
            ' Ubicación" gives B, which is not modifiable, so it is skipped, while "07. Superficie
            ' del Predio" gives F, which is kept.
            If TipoReporte <> "M" OrElse Modificable(Letra(campo, tipoPredio)) Then lst.Items.Add(campo)
        Next
    End Sub

    ''' <summary>
    ''' Predios del tipo con clave entre desde y hasta, filtrados por dominio, propietario y
    ''' otros, con la clave y las columnas de los campos elegidos (en "M" también la fecha de
    ''' ingreso, que las actualizaciones vuelven a grabar).
    ''' </summary>
    Public Function DatosReporte(ByVal desde As String, ByVal hasta As String, ByVal dominio As String, ByVal propietario As String, _
                                 ByVal otros As String, ByVal tipoPredio As String) As DataTable
        ' The cadastral code is always the first column, whatever fields were chosen.
        Dim sql As New Text.StringBuilder("select P.Pre_CodigoCatastral AS Clave")
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        For i As Integer = 0 To Campos.GetLength(0) - 1
            If ClavesDeCampos.Contains(Campos(i, 0)) Then
                For Each columna As String In Campos(i, 1).Split(";"c)
                    ' Each entry has the form "expression|title", and the title is quoted with
                    ' backticks. For example, letter F appends ", P.Pre_AreaTotalTer AS `Area T`,
                    ' P.Pre_FrentePrincipal AS `Fr Princ`".
                    sql.Append(", " & columna.Split("|"c)(0) & " AS `" & columna.Split("|"c)(1) & "`")
                Next
            End If
        Next
        If TipoReporte = "M" Then sql.Append(", P.Pre_FechaIngreso")
        sql.Append(" from PREDIO P")
        ' Left joins keep properties that have no row in the joined table; their columns come back
        ' null instead of the property being dropped.
        sql.Append(" left join VISTA_PREDIO_GENERAL G on G.Pre_CodigoCatastral = P.Pre_CodigoCatastral")
        sql.Append(" left join LOCALIZACION_PREDIO L on L.Pre_CodigoCatastral = P.Pre_CodigoCatastral")
        sql.Append(" left join VALORES_PREDIO VP on VP.Pre_CodigoCatastral = P.Pre_CodigoCatastral")
        ' Only the VALORES_PREDIO row with the highest PerCa_Codigo is joined, so each property
        ' appears at most once through this join.
        sql.Append(" and VP.PerCa_Codigo = (select max(PerCa_Codigo) from VALORES_PREDIO X where X.Pre_CodigoCatastral = P.Pre_CodigoCatastral)")
        ' The placeholders are positional. Each condition below appends its "?" and adds its
        ' parameter together, which keeps the parameters in the same order as the placeholders.
        sql.Append(" where P.Pre_CodigoCatastral between ? and ? and P.Pre_Tipo = ?")
        con.agregaParametro("@desde", OleDb.OleDbType.VarChar, desde)
        con.agregaParametro("@hasta", OleDb.OleDbType.VarChar, hasta)
        con.agregaParametro("@tipo", OleDb.OleDbType.VarChar, tipoPredio)
        ' Any value other than PUBLICO or PRIVADO adds no filter; PUBLICO binds "1" and PRIVADO
        ' binds "2".
        If dominio = "PUBLICO" Or dominio = "PRIVADO" Then
            sql.Append(" and P.Pre_Dominio = ?")
            con.agregaParametro("@dominio", OleDb.OleDbType.VarChar, IIf(dominio = "PUBLICO", "1", "2"))
        End If
        Dim tipos As New Hashtable
        tipos("P. NATURALES") = "N" : tipos("P. JURIDICOS") = "J" : tipos("P. DESCONOCIDOS") = "PD"
        ' An owner label that is not one of the three keys leaves the owner type unfiltered.
        If tipos.ContainsKey(propietario) Then
            sql.Append(" and P.Pre_CodigoCatastral in (select Pre_CodigoCatastral from VISTA_PREDIOS_N_J where Propietario = ?)")
            con.agregaParametro("@propietario", OleDb.OleDbType.VarChar, tipos(propietario))
        End If
        ' These conditions test VP columns, so properties with no values row have nulls there and
        ' drop out. "PROPIEDAD HORIZONTAL" and "DIVISION" apply the same filter.
        Select Case otros
            Case "V. Terreno = 0" : sql.Append(" and VP.ValPr_ValTotalTerrPredio = 0")
            Case "V. Edificación = 0" : sql.Append(" and VP.ValPr_ValTotalEdifPredio = 0")
            Case "V. Comercial Predio <= Mínimo Establecido"
                sql.Append(" and VP.ValPr_ValComerPredio <= ?")
                ' Minimo runs its own query each time one of these two options is chosen.
                con.agregaParametro("@minimo", OleDb.OleDbType.Double, Minimo)
            Case "V. Comercial Predio > Mínimo Establecido"
                sql.Append(" and VP.ValPr_ValComerPredio > ?")
                con.agregaParametro("@minimo", OleDb.OleDbType.Double, Minimo)
            Case "Urbano Marginales" : sql.Append(" and P.Pre_UrbMarginal = '1'")
            Case "PROPIEDAD HORIZONTAL", "DIVISION" : sql.Append(" and P.Pre_PropiedadHorizontal not in ('', '0')")
        End Select
        sql.Append(" order by P.Pre_CodigoCatastral")
        Dim dt As DataTable = con.EjecutaDataTable(sql.ToString)
        dt.TableName = "Predios"
        Return dt
    End Function

    ''' <summary>
    ''' Arma el reporte (tipoReporte "G": archivo 0 Excel, 1 Word, 2 texto) o abre la modificación
    ''' general ("M") de los predios elegidos.
    ''' </summary>
    Public Sub CrearReporteGeneralUrbano(ByVal desde As String, ByVal hasta As String, ByVal dominio As String, ByVal propietario As String, _
                                         ByVal otros As String, ByVal tipoPredio As String, ByVal pgb As ProgressBar, ByVal stb As StatusBar, _
                                         ByVal forma As Form, ByVal tipoReporte As String, ByVal tipoArchivo As Integer)
        ' This is stored in the field before DatosReporte runs, because DatosReporte adds
        ' Pre_FechaIngreso only when it reads "M".
        Me.TipoReporte = tipoReporte
        stb.Text = "Consultando predios..."
        Dim dt As DataTable = DatosReporte(desde, hasta, dominio, propietario, otros, tipoPredio)
        stb.Text = dt.Rows.Count & " predios"
        ' In modification mode the rows go to CatModG_Urbano and no file is produced.
        If tipoReporte = "M" Then
            Dim modificacion As New CatModG_Urbano
            modificacion.MdiParent = forma.MdiParent
            modificacion.Cargar(dt, tipoPredio)
            modificacion.Show()
            Exit Sub
        End If
        Dim titulo As String = "REPORTE GENERAL " & tipoPredio.ToUpper & " - " & ClaveParroquia & " " & NombreParroquia
        ' Maximum is at least 1 even with no rows. Each row then sets Value to its 1-based count,
        ' so the last row reaches Maximum.
        pgb.Maximum = Math.Max(dt.Rows.Count, 1)
        pgb.Value = 0
        If tipoArchivo = 0 Then
            Dim libro As Excel.Application = CreateObject("Excel.Application")
            ' The title goes in row 1, column names in row 3, and data from row 4 on, so row f
            ' lands in sheet row f + 4.
            Dim hoja As Excel.Worksheet = libro.Workbooks.Add().Worksheets(1)
            hoja.Cells(1, 1).Value = titulo
            For c As Integer = 0 To dt.Columns.Count - 1
                hoja.Cells(3, c + 1).Value = dt.Columns(c).ColumnName
            Next
            For f As Integer = 0 To dt.Rows.Count - 1
                For c As Integer = 0 To dt.Columns.Count - 1
                    hoja.Cells(f + 4, c + 1).Value = DatoNulo(dt.Rows(f)(c))
                Next
                pgb.Value = f + 1
            Next
            libro.Visible = True
        Else
            ' Word and plain text share this body: the title, a blank line, a tab-separated header
            ' line, then one tab-separated line per row.
            Dim texto As New Text.StringBuilder(titulo & vbCrLf & vbCrLf)
            Dim fila As New List(Of String)
            For Each columna As DataColumn In dt.Columns
                fila.Add(columna.ColumnName)
            Next
            texto.AppendLine(String.Join(vbTab, fila.ToArray))
            For f As Integer = 0 To dt.Rows.Count - 1
                fila.Clear()
                For Each valor As Object In dt.Rows(f).ItemArray
                    fila.Add(DatoNulo(valor))
                Next
                texto.AppendLine(String.Join(vbTab, fila.ToArray))
                pgb.Value = f + 1
            Next
            ' Type 1 opens Word; any other value besides 0 writes the text file.
            If tipoArchivo = 1 Then
                Dim documento As Word.Application = CreateObject("Word.Application")
                documento.Documents.Add()
                documento.Selection.TypeText(texto.ToString)
                documento.Visible = True
            Else
                ' The file name is fixed, so each run overwrites the previous report in the temp
                ' folder.
                Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "ReporteGeneral.txt")
                IO.File.WriteAllText(archivo, texto.ToString, Text.Encoding.UTF8)
                ' If Notepad cannot be started the error is ignored and the file stays in the temp
                ' folder.
                Try
                    Process.Start("notepad.exe", archivo)
                Catch ex As Exception
                End Try
            End If
        End If
        stb.Text = "Reporte generado: " & dt.Rows.Count & " predios"
    End Sub

    ''' <summary>
    ''' True si la modificación general cambia ese campo.
    ''' </summary>
    Public Shared Function Modificable(ByVal letra As String) As Boolean
        ' The result comes from the first row whose letter matches. A letter not found in Campos
        ' returns False.
        For i As Integer = 0 To Campos.GetLength(0) - 1
            If Campos(i, 0) = letra Then Return Campos(i, 2) = "M"
        Next
        Return False
    End Function

    ' Letra del campo, como la da CatRep_General.SeleccionarCamposLetras.
    Private Function Letra(ByVal campo As String, ByVal tipoPredio As String) As String
        ' The number is read from the first two characters, so "07. Superficie del Predio" gives
        ' 7. Fields 13 to 16 depend on the property type; for example, 13 is V for rural and M for
        ' urban.
        Dim numero As Integer = CInt(Left(campo, 2))
        If numero >= 13 And numero <= 16 Then
            If tipoPredio.ToUpper = "RURAL" Then Return "VMNO".Substring(numero - 13, 1)
            Return "MNOP".Substring(numero - 13, 1)
        End If
        ' The other fields index this string at number minus 1: 5 gives U and 17 gives Q. The four
        ' blanks sit where fields 13 to 16 would fall and are never reached, because the branch
        ' above handles those fields.
        Return "ABCDUEFGHIJK    QRST".Substring(numero - 1, 1)
    End Function

    ' Valor comercial mínimo: 25 remuneraciones básicas (PARAMETROS_GENERALES '0205').
    Private Function Minimo() As Double
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.LimpiarParametro()
        Dim dt As DataTable = con.EjecutaDataTable("select CoeDeE_Valor from PARAMETROS_GENERALES where CoeDeE_Codigo = '0205'")
        ' With no parameter row the minimum is 0, so "<= minimum" matches only values at or below
        ' zero.
        If dt.Rows.Count = 0 Then Return 0
        ' DatoACero handles the stored value before conversion, and it is then multiplied by 25.
        ' For example, a stored 400 gives a minimum of 10000.
        Return 25 * CDbl(DatoACero(dt.Rows(0)(0)))
    End Function
End Class
