' A test form that binds query results to a grid, a combo box and a list box, and copies the
' chosen item into TextBox1 and TextBox2. On load, llenarEdif builds a tick/Rubro/% table from the
' first column of one query and binds it to DataGrid1, which DataGrid1_Click then edits. Every
' handler creates its own ado helper and sets TipoBDD and DataSource from the shared servidor and
' Nombrebdd values. Any parameters are added before the query runs.
Imports System.Data.OleDb

Public Class prueba

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Load always uses the "GarbeTro" database type instead of Nombrebdd, and passes the
    ''' sp_TipoOrg result to llenarEdif.
    ''' </summary>
    Private Sub prueba_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ado As New ManipulaDatos.ado
        Dim SQL As New Bdd_DatosPrincipalesI


        ado.TipoBDD = "GarbeTro"
        ado.DataSource = servidor
        ado.dt = ado.EjecutaDataTable(SQL.sp_TipoOrg)
        llenarEdif(ado.dt)
    End Sub

    ''' <summary>
    ''' Copies column 0 of each source row into a new three-column table, with the tick set to False
    ''' and % left empty; for example, three source rows give three unticked rows.
    ''' </summary>
    Sub llenarEdif(ByVal dt As DataTable)
        Dim objgridts As New DataGridTableStyle

        '************* Tabla
        Dim Det As New DataTable("Determinacion")
        ' The style's MappingName equals Det's table name, which is how the grid matches this
        ' style to Det once Det is bound.
        objgridts.MappingName = Det.TableName

        '************* Definiendo columnas
        Try
            Dim i As Integer
            With Det
                .Columns.Add(" ", GetType(System.Boolean))
                .Columns.Add("Rubro", GetType(System.String))
                .Columns.Add("%", GetType(System.Double))
            End With
            '************* Llenando filas
            Dim row As DataRow
            ' With zero source rows nothing is styled or bound, so the grid keeps what it showed
            ' before.
            If dt.Rows.Count > 0 Then

                For i = 0 To dt.Rows.Count - 1
                    row = Det.NewRow
                    row(0) = False
                    row(1) = dt.Rows(i).Item(0)
                    Det.Rows.Add(row)
                Next
                Dim objct1 As New Clas_ColumnStyle


                '************************ COLUMNAS
                objgridts.GridColumnStyles.Add(objct1.ColumnaBool(Det.Columns(0).ColumnName, "L.A.", 30, Brushes.WhiteSmoke, Brushes.Black, False))
                objgridts.GridColumnStyles.Add(objct1.Columna(Det.Columns(1).ColumnName, "Pr.", 100, Brushes.White, Brushes.Black, 2))
                objgridts.GridColumnStyles.Add(objct1.ColumnaEscritura(Det.Columns(2).ColumnName, "%", 30, 0))

                DataGrid1.TableStyles.Add(objgridts)

                DataGrid1.DataSource = Det
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' After KeyUp has bound the combo, SelectedValue holds Ubi_codigo and Text holds
            ' Ubi_descripcion; any error here is ignored.
            TextBox1.Text = Me.ComboBox1.SelectedValue
            TextBox2.Text = Me.ComboBox1.Text
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each key release runs the location search again with the typed text and rebinds the combo;
    ''' an empty text unbinds it instead.
    ''' </summary>
    Private Sub ComboBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyUp
        Dim ado As New ManipulaDatos.ado
        Dim dv As New DataView

        '*********Conexion***************
        If ComboBox1.Text <> "" Then
            Dim sql As New Bdd_DatosPrincipalesI
            ado.TipoBDD = Nombrebdd
            ado.DataSource = servidor
            ' The parameter is registered on this ado instance before EjecutaDataViewR runs the
            ' query.
            ado.agregaParametro("@codigoDP", OleDbType.VarChar, "170101")
            dv = ado.EjecutaDataViewR(sql.sp_BuscaUbicacion(ComboBox1.Text, "", 2))
            '*********Carga del CBXUbicacion*****
            Me.ComboBox1.DataSource = dv.Table
            Me.ComboBox1.DisplayMember = "Ubi_descripcion"
            Me.ComboBox1.ValueMember = "Ubi_codigo"
        Else
            Me.ComboBox1.DataSource = Nothing
            Me.ComboBox1.ValueMember = ""

        End If

    End Sub

    ''' <summary>
    ''' Fills ListBox1 with the sp_Lista_TrasDominio result, showing TraDo_Descripcion and keeping
    ''' TraDo_CodigoFicha as each item's value.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ado As New ManipulaDatos.ado
        Dim dt As DataTable
        Dim sql As New Bdd_DatosPrincipalesII


        '*********Conexion***************
        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor
        ado.agregaParametro("@codigoDP", OleDbType.VarChar, "A")
        ado.agregaParametro("@codigoDP1", OleDbType.VarChar, "T")
        dt = ado.EjecutaDataTable(sql.sp_Lista_TrasDominio(""))
        '*********Carga del CBXUbicacion*****
        Me.ListBox1.DataSource = dt
        Me.ListBox1.DisplayMember = "TraDo_Descripcion"
        Me.ListBox1.ValueMember = "TraDo_CodigoFicha"

    End Sub

    ''' <summary>
    ''' Puts the shown text in TextBox1 and the code in TextBox2, the reverse of the order the combo
    ''' handler uses.
    ''' </summary>
    Private Sub ListBox1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedValueChanged
        TextBox1.Text = Me.ListBox1.GetItemText(Me.ListBox1.SelectedItem)
        TextBox2.Text = Me.ListBox1.GetItemText(Me.ListBox1.SelectedValue)
    End Sub

    ''' <summary>
    ''' Sends "2006" through Encriptar and then DesEncriptar with the same second argument, "0";
    ''' both results stay in local variables.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim enc As New Clas_encriptar
        Dim str As String

        Dim enc2 As String
        Dim str2 As String
        str = "2006"
        enc2 = enc.Encriptar(str, "0")
        str2 = enc.DesEncriptar(enc2, "0")

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ado As New ManipulaDatos.ado
        Dim dt As DataTable
        Dim sql As New Bdd_Tesoreria

        '*********Conexion***************
        ado.TipoBDD = Nombrebdd
        ado.DataSource = servidor
        ado.agregaParametro("@estado1", OleDbType.VarChar, "PEREZ LOPEZ - JUAN CARLOS")
        ado.agregaParametro("@estado1", OleDbType.VarChar, "E")
        ado.agregaParametro("@estado2", OleDbType.VarChar, "N")

        Dim Cat_Contri As New CatModCed_Contribuyentes(dt, Me)
        ' ShowDialog blocks until the dialog closes.
        Cat_Contri.ShowDialog()

    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
        Dim val As Boolean
        ' The DataSource is the Det table bound by llenarEdif, so tabla has one row per grid row.
        Dim tabla As DataTable = DataGrid1.DataSource


        With Me.DataGrid1
            ' Only the tick column flips; a DBNull cell is left as it is.
            If .CurrentCell.ColumnNumber = 0 AndAlso (Me.DataGrid1.Item(.CurrentCell) IsNot System.DBNull.Value) Then
                If CBool((.Item(.CurrentCell))) Then
                    .Item(.CurrentCell) = False
                Else
                    .Item(.CurrentCell) = True
                End If
            End If

            ' TableStyles(0) is the style added in llenarEdif, so GridColumnStyles(1) is the Rubro
            ' column; EndEdit is called on it for every row.
            Dim Estilo As DataGridColumnStyle = Me.DataGrid1.TableStyles(0).GridColumnStyles(1)
            For i As Integer = 0 To tabla.Rows.Count - 1
                Me.DataGrid1.EndEdit(Estilo, i, False)
            Next


        End With
    End Sub
End Class
