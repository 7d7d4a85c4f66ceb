Imports System.Data.OleDb

Imports LybraVb
Imports ManipulaDatos

''' <summary>
''' Formulario Para Parametrar Las Plantaciones Forestales En La Zona
''' Manejado Por La Clase Clas_Forestal
''' </summary>
''' <remarks></remarks>
Public Class Cat_ParamForestal
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' DTlista is the table that llenarlistas returns while it fills the check list. It is passed
    ''' back to llenarDTForestal when an item is checked, so it is reloaded every time the check
    ''' list is rebuilt.
    ''' </summary>
    Private DTlista As New DataTable
    ''' <summary>
    ''' DTgrid holds the raw result of the grid query. Its rows are copied into DTgrid2, and it is
    ''' given to CheckedList so the matching check list items get ticked.
    ''' </summary>
    Private DTgrid As New DataTable
    ''' <summary>
    ''' DTgrid2 is the table the grid shows and grabar saves. Load, eliminar and Deshacer each
    ''' replace it with a fresh seven-column DataTable, so the name given here does not carry past
    ''' Load.
    ''' </summary>
    Private DTgrid2 As New DataTable("forestal")
    Private lista As New Clas_Forestal
    ''' <summary>
    ''' ObjLista does the list filling, check marking, row adding and removing, and saving for this
    ''' form. The grid and the check list are kept in step only through calls on this one instance.
    ''' </summary>
    Private ObjLista As New Clas_Forestal
    Private dv As New DataView
    ''' <summary>
    ''' Writes an audit trail entry after a successful add, delete or save.
    ''' </summary>
    Private audi As Clas_Auditoria = New Clas_Auditoria()

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run here so that every control exists before Load walks the control
    ''' tree in AsignarEventos.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    ''' <summary>
    ''' Attaches Click handlers by control name rather than with Handles clauses. Every call adds
    ''' the handlers again, so calling this more than once would run each button action several
    ''' times; Load is the only caller.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As System.Windows.Forms.Control)
        Dim micontrol As Control
        For Each micontrol In miforma.Controls
            Dim elemento As String = micontrol.Name 'declaro element para escribir el nombre de cada control
            Select Case elemento
                Case "btn_nuevo"
                    AddHandler micontrol.Click, AddressOf nuevo
                Case "btn_Deshacer"
                    AddHandler micontrol.Click, AddressOf Deshacer
                Case "btn_eliminar"
                    AddHandler micontrol.Click, AddressOf eliminar
                Case "btn_grabar"
                    AddHandler micontrol.Click, AddressOf grabar
                Case "btn_salir"
                    AddHandler micontrol.Click, AddressOf salir
            End Select
            ' Recurses into every control, matched or not, so buttons nested inside panels or user
            ' controls are still found.
            AsignarEventos(micontrol)
        Next
    End Sub
#Region "Manejadores"
    ''' <summary>
    ''' Carga El Formulario y Establece Las Listas En Donde Se Leen Los Datos
    ''' Ademas De Asociar Funciones A Los Formularios
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cat_ParamForestal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A new connection object starts with an empty parameter list. That is why Load, unlike
        ' eliminar, adds the @desde parameters without clearing first.
        Dim conect As New ado
        Dim i, j As Integer
        Dim crep As Clas_ColumnStyle
        Dim ts As DataGridTableStyle
        Dim dr As DataRow
        Dim veri As Decimal
        Dim val As String
        Dim z, col As Integer
        Dim objplan As New Bdd_Parametros
        ' With CheckOnClick a single click both selects and toggles an item. The
        ' SelectedIndexChanged handler relies on this, because it reads the check state of the
        ' selected item to decide whether to add or remove a grid row.
        Ckl_Forestal.CheckOnClick = True
        conect.TipoBDD = Nombrebdd
        conect.DataSource = servidor
        ' Fills Ckl_Forestal with the available trees and keeps the backing table for later
        ' lookups.
        DTlista = ObjLista.llenarlistas(Ckl_Forestal)
        ' The column order matters: two text columns come first, then the five age-range values as
        ' Double. The copy loop below fills by index 0 to 6, so the query result must have its
        ' columns in the same order.
        DTgrid2 = New DataTable
        DTgrid2.Columns.Add("Codigo", GetType(System.String))
        DTgrid2.Columns.Add("Descripcion", GetType(System.String))
        DTgrid2.Columns.Add("0 a 2 años", GetType(System.Double))
        DTgrid2.Columns.Add("2 a 6 años", GetType(System.Double))
        DTgrid2.Columns.Add("6 a 15 años", GetType(System.Double))
        DTgrid2.Columns.Add("15 a 20 años", GetType(System.Double))
        DTgrid2.Columns.Add("20 a mas", GetType(System.Double))
        Dim m As String = objplan.sp_llenar_gridfores()
        ' One @desde parameter is added per value in EdadDesde, in that order. The order of
        ' addition is the order in which the query receives them.
        For Each desde As Integer In Clas_Forestal.EdadDesde
            conect.agregaParametro("@desde", OleDb.OleDbType.Integer, desde)
        Next
        DTgrid = conect.EjecutaDataTable(m)
        ' DTgrid is bound briefly so CheckedList can tick every check list item that already has
        ' stored values. DTgrid2 replaces it as the source further down.
        Dtg_Forestal.DataSource = DTgrid
        ObjLista.CheckedList(Ckl_Forestal, DTgrid)
        ' Each stored row is copied into a new DTgrid2 row at the same index, and empty values
        ' become 0. For example, a row with "" under "2 a 6 años" shows 0 in that column of the
        ' grid.
        For i = 0 To DTgrid.Rows.Count - 1
            dr = DTgrid2.NewRow
            DTgrid2.Rows.InsertAt(dr, i)
            For j = 0 To 6
                val = DTgrid.Rows(i).Item(j)
                If DTgrid.Rows(i).Item(j) = "" Then
                    DTgrid2.Rows(i).Item(j) = 0
                Else
                    DTgrid2.Rows(i).Item(j) = DTgrid.Rows(i).Item(j)
                End If
            Next
        Next

        ' The style's MappingName is taken from the rebuilt DTgrid2, so the style binds to the
        ' table that is actually shown. The five age columns use Columnavalida, which gives them
        ' the extra "n", 2, 20 arguments; the two text columns use plain Columna.
        ts = New DataGridTableStyle
        ts.MappingName = DTgrid2.TableName
        'Columna Codigo
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columna(DTgrid2.Columns(0).ColumnName, "Código", 110, System.Drawing.Brushes.GhostWhite, System.Drawing.Brushes.Navy, 2))

        'Columna Descripcion
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columna(DTgrid2.Columns(1).ColumnName, "Descripción", 110, System.Drawing.Brushes.WhiteSmoke, System.Drawing.Brushes.Navy, 2))

        'Columna 0 a 2 años
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columnavalida(DTgrid2.Columns(2).ColumnName, "0 a 2 años", 110, "n", 2, 20))

        'Columna 2 a 6 años
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columnavalida(DTgrid2.Columns(3).ColumnName, "2 a 6 años", 110, "n", 2, 20))

        'Columna 6 a 15 años
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columnavalida(DTgrid2.Columns(4).ColumnName, "6 a 15 años", 110, "n", 2, 20))

        'Columna 15 a 20 años
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columnavalida(DTgrid2.Columns(5).ColumnName, "15 a 20 años", 110, "n", 2, 20))

        'Columna 20 a mas
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columnavalida(DTgrid2.Columns(6).ColumnName, "20 a mas", 110, "n", 2, 20))

        ' Sorting is disabled so that rows keep the order they were loaded and added in.
        ts.AllowSorting = False

        ' The style is registered before DTgrid2 is bound, so the grid picks it up on binding.
        Dtg_Forestal.TableStyles.Add(ts)

        Dtg_Forestal.DataSource = DTgrid2
        ' Handlers are attached only after the data is loaded. Because of this, the buttons do
        ' nothing until Load has finished.
        AsignarEventos(Me)
        If DTgrid2.Rows.Count > 0 AndAlso (Dtg_Forestal.Item(Dtg_Forestal.CurrentCell.RowNumber, CInt("1")) Is Nothing OrElse _
           IsDBNull(Dtg_Forestal.Item(Dtg_Forestal.CurrentCell.RowNumber, CInt("1"))) OrElse _
           Dtg_Forestal.Item(Dtg_Forestal.CurrentCell.RowNumber, CInt("1")) = "") Then
        End If
    End Sub
    ''' <summary>
    ''' Selecciona Elementos Del Check List Y Llena La Grilla En Base A Ellos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Ckl_Forestal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_Forestal.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, and the handler then does nothing.
        With Ckl_Forestal
            If .SelectedIndex < 0 Then Exit Sub
            If .GetItemChecked(.SelectedIndex) = True Then
                ' A checked item adds one row to DTgrid2, built by llenarDTForestal from the check
                ' list and DTlista.
                DTgrid2.Rows.Add(ObjLista.llenarDTForestal(Ckl_Forestal, DTlista, DTgrid2))
            Else
                ' An unchecked item makes BorrarDTForestal return a table, and that table replaces
                ' DTgrid2.
                DTgrid2 = ObjLista.BorrarDTForestal(Ckl_Forestal, DTgrid2)
            End If
        End With

        ' The grid is rebound because DTgrid2 may now be a different object.
        Dtg_Forestal.DataSource = DTgrid2
    End Sub
    ''' <summary>
    ''' Limpia La Caja De Texto “Descripcion” Posibilitando Insercion De Nuevos Elementos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only clears the text box; the grid and the check list are left as they are.
        Txt_descripcion.Text = ""
    End Sub
    ''' <summary>
    ''' Quita de la lista elementos y se borra de la BDD ademas de actualizar la grilla, se deben quitar para que puedan ser reutilizados
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Deletes the tree named in Txt_descripcion, but only when the usage query returns no
        ' rows. Whatever the outcome, the check list and the grid are then rebuilt from the
        ' database, which also discards any unsaved grid edits.
        Dim conec As New ado
        Dim i As Integer
        Dim j As Integer
        Dim crep As Clas_ColumnStyle
        Dim ts As DataGridTableStyle
        Dim dr As DataRow
        Dim objlim As New Bdd_Parametros
        Dim delete As String
        Dim uti As DataView
        conec.TipoBDD = Nombrebdd
        conec.DataSource = servidor
        Try
            conec.agregaParametro("@descripcion", OleDb.OleDbType.VarChar, Txt_descripcion.Text)
            ' The usage check runs first. A tree still referenced elsewhere is kept and the user
            ' is told so.
            uti = conec.EjecutaDataViewR(objlim.sp_utilizaarbol_forestal(Txt_descripcion.Text))
            If uti.Table.Rows.Count = 0 Then
                delete = objlim.sp_quitar_plantacion(Txt_descripcion.Text)
                Dim valor As Integer
                ' The same connection object is reused, so its parameters are cleared before the
                ' delete's own @descripcion is added. Without this the earlier parameter would
                ' still be in the list.
                conec.LimpiarParametro()
                conec.agregaParametro("@descripcion", OleDb.OleDbType.VarChar, Txt_descripcion.Text)
                valor = conec.EjecutaNonQuery(delete)
                Dim fuente, Pistaauditoria As Object
                fuente = "Eliminar Arbol"
                Pistaauditoria = "Elimino un arbol de las lista"
                ' The audit entry is written only when the delete branch actually ran.
                audi.PistaAuditoria(fuente, Pistaauditoria, "")
            Else
                MsgBox("Este arbol no puede ser borrado", MsgBoxStyle.Information)
            End If
            ' The items are cleared before llenarlistas runs again, so the list is rebuilt from
            ' scratch rather than added to.
            With Ckl_Forestal.Items
                .Clear()
            End With

            DTlista = ObjLista.llenarlistas(Ckl_Forestal)
            Txt_descripcion.Text = ""
            DTgrid2 = New DataTable
            DTgrid2.Columns.Add("Codigo", Type.GetType("System.String"))
            DTgrid2.Columns.Add("Descripcion", Type.GetType("System.String"))
            DTgrid2.Columns.Add("0 a 2 años", GetType(System.Double))
            DTgrid2.Columns.Add("2 a 6 años", GetType(System.Double))
            DTgrid2.Columns.Add("6 a 15 años", GetType(System.Double))
            DTgrid2.Columns.Add("15 a 20 años", GetType(System.Double))
            DTgrid2.Columns.Add("20 a mas", GetType(System.Double))

            Dim m As String
            m = objlim.sp_llenar_gridfores()

            ' The @descripcion parameter from above must be removed before the @desde parameters
            ' are added.
            conec.LimpiarParametro()
            For Each desde As Integer In Clas_Forestal.EdadDesde
                conec.agregaParametro("@desde", OleDb.OleDbType.Integer, desde)
            Next
            DTgrid = conec.EjecutaDataTable(m)
            Dtg_Forestal.DataSource = DTgrid
            ObjLista.CheckedList(Ckl_Forestal, DTgrid)

            ' Unlike Load and Deshacer, this copy takes values as they are, with no conversion of
            ' empty values to 0.
            For i = 0 To DTgrid.Rows.Count - 1
                dr = DTgrid2.NewRow
                DTgrid2.Rows.InsertAt(dr, i)
                For j = 0 To 6
                    DTgrid2.Rows(i).Item(j) = DTgrid.Rows(i).Item(j)
                Next
            Next

            ts = New DataGridTableStyle
            ts.MappingName = DTgrid2.TableName

            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columna("Codigo", "Código", 110, System.Drawing.Brushes.GhostWhite, System.Drawing.Brushes.Navy, 2))

            ts.GridColumnStyles.Add(crep.Columna("Descripcion", "Descripción", 110, System.Drawing.Brushes.WhiteSmoke, System.Drawing.Brushes.Navy, 2))

            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columnavalida("0 a 2 años", "0 a 2 años", 110, "n", 2, 20))
            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columnavalida("2 a 6 años", "2 a 6 años", 110, "n", 2, 20))
            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columnavalida("6 a 15 años", "6 a 15 años", 110, "n", 2, 20))
            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columnavalida("15 a 20 años", "15 a 20 años", 110, "n", 2, 20))
            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columnavalida("20 a mas", "20 a mas", 110, "n", 2, 20))

            ' Old styles are cleared before the new one is added, so only one style with the
            ' current mapping stays registered.
            Dtg_Forestal.TableStyles.Clear()
            Dtg_Forestal.TableStyles.Add(ts)
            Dtg_Forestal.DataSource = DTgrid2
        Catch ex As Exception
            MsgBox("No se pudo eliminar el arbol.", MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Guardando los datos ingresados en la bdd de la ultima forma de lo que consta en ObjLista (Gird)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grabar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim conect As New ado
        Dim objcod As String
        Dim i As Integer
        Dim codigo, total, cadena As String
        Dim numero, longitud As Integer
        Dim objplant As String
        Dim delete, sql As String
        Dim objplan As New Bdd_Parametros
        conect.DataSource = servidor
        conect.TipoBDD = Nombrebdd
        Try
            ' The whole current DTgrid2, including any edits typed into the grid, is handed to
            ' ObjLista, and Guardar_forestal writes it.
            ObjLista.DTForestalIng = DTgrid2
            ObjLista.Guardar_forestal()
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
            Dim fuente, Pistaauditoria As Object
            fuente = "Guardar Forestal"
            Pistaauditoria = "Guardo valores de las plantaciones Forestales "
            audi.PistaAuditoria(fuente, Pistaauditoria, "")
            ' After a successful save, a new instance of this form opens in the same MDI parent
            ' and the current one closes. The grid and the check list are reloaded through Load
            ' instead of being refreshed in place.
            Dim formulario As Cat_ParamForestal
            formulario = New Cat_ParamForestal()
            formulario.MdiParent = (Me.MdiParent)
            formulario.WindowState = FormWindowState.Maximized
            formulario.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Regresando la tabla a los valores almacenados actuales
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Deshacer(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Throws away grid edits and check changes by reloading everything from the database, the
        ' same way Load does.
        Dim i As Integer
        Dim conect As ado
        Dim j As Integer
        Dim fila As Integer
        Dim crep As Clas_ColumnStyle
        Dim ts As DataGridTableStyle
        Dim dr As DataRow
        Dim objplan As New Bdd_Parametros
        Dim m As String
        conect = New ado
        conect.DataSource = servidor
        conect.TipoBDD = Nombrebdd
        ' The list is filled first so that every item index up to DTlista's row count can be
        ' unchecked. The list is then cleared and filled again.
        DTlista = ObjLista.llenarlistas(Ckl_Forestal)
        For j = 0 To DTlista.Rows.Count - 1
            With Ckl_Forestal
                If .Items.Count > 0 Then
                    .SetItemChecked(j, False)
                End If
            End With
        Next
        With Ckl_Forestal.Items
            .Clear()
        End With
        DTlista = ObjLista.llenarlistas(Ckl_Forestal)
        Txt_descripcion.Text = ""
        DTgrid2 = New DataTable
        DTgrid2.Columns.Add("Codigo", Type.GetType("System.String"))
        DTgrid2.Columns.Add("Descripcion", Type.GetType("System.String"))
        DTgrid2.Columns.Add("0 a 2 años", GetType(System.Double))
        DTgrid2.Columns.Add("2 a 6 años", GetType(System.Double))
        DTgrid2.Columns.Add("6 a 15 años", GetType(System.Double))
        DTgrid2.Columns.Add("15 a 20 años", GetType(System.Double))
        DTgrid2.Columns.Add("20 a mas", GetType(System.Double))
        ' conect is new here, so its parameter list is empty before the @desde values are added.
        m = objplan.sp_llenar_gridfores()
        For Each desde As Integer In Clas_Forestal.EdadDesde
            conect.agregaParametro("@desde", OleDb.OleDbType.Integer, desde)
        Next
        DTgrid = conect.EjecutaDataTable(m)

        Dtg_Forestal.DataSource = DTgrid
        ObjLista.CheckedList(Ckl_Forestal, DTgrid)

        For i = 0 To DTgrid.Rows.Count - 1
            dr = DTgrid2.NewRow
            DTgrid2.Rows.InsertAt(dr, i)
            For j = 0 To 6
                If DTgrid.Rows(i).Item(j) = "" Then
                    DTgrid2.Rows(i).Item(j) = 0
                Else
                    DTgrid2.Rows(i).Item(j) = DTgrid.Rows(i).Item(j)
                End If
            Next
        Next
        ts = New DataGridTableStyle
        ts.MappingName = DTgrid2.TableName

        ' A single Clas_ColumnStyle instance is reused to build all seven column styles.
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columna("Codigo", "Codigo", 110, System.Drawing.Brushes.GhostWhite, System.Drawing.Brushes.Navy, 2))

        ts.GridColumnStyles.Add(crep.Columna("Descripcion", "Descripción", 110, System.Drawing.Brushes.WhiteSmoke, System.Drawing.Brushes.Navy, 2))

        ts.GridColumnStyles.Add(crep.Columnavalida("0 a 2 años", "0 a 2 años", 110, "n", 2, 20))
        ts.GridColumnStyles.Add(crep.Columnavalida("2 a 6 años", "2 a 6 años", 110, "n", 2, 20))
        ts.GridColumnStyles.Add(crep.Columnavalida("6 a 15 años", "6 a 15 años", 110, "n", 2, 20))
        ts.GridColumnStyles.Add(crep.Columnavalida("15 a 20 años", "15 a 20 años", 110, "n", 2, 20))
        ts.GridColumnStyles.Add(crep.Columnavalida("20 a mas", "20 a mas", 110, "n", 2, 20))

        Dtg_Forestal.TableStyles.Clear()
        Dtg_Forestal.TableStyles.Add(ts)
        Dtg_Forestal.DataSource = DTgrid2
    End Sub
    ''' <summary>
    ''' Agregando elementos a la bdd, y modificando la lista suasi la grilla
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Btn_Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Agregar.Click
        ' Adds a new tree only when the name is not blank and the existence query returns no rows.
        ' The new code comes from the current maximum code in Tipo_cultivo.
        Dim conec As New ado
        Dim cod As String
        Dim conversor As Integer
        Dim objcod As String
        Dim especial As String
        Dim consulta As DataView
        Dim objnew, objvali As String
        Dim existe As Boolean
        Dim objauditoria As New Bdd_Parametros
        conec.DataSource = servidor
        conec.TipoBDD = Nombrebdd
        especial = "07BA"
        ' Parameters are cleared right after the existence query, so that query's @descripcion
        ' does not reach the insert.
        conec.agregaParametro("@descripcion", OleDb.OleDbType.VarChar, Txt_descripcion.Text)
        consulta = conec.EjecutaDataViewR(objauditoria.sp_comprobar_plantacion(Txt_descripcion.Text))
        conec.LimpiarParametro()
        existe = consulta.Table.Rows.Count <> 0
        ' Or evaluates both sides, but existe has already been computed, so the check costs
        ' nothing extra.
        If Txt_descripcion.Text = "" Or existe = True Then
            MsgBox("Ingrese el nombre de un Arbol no existente", MsgBoxStyle.Information)
        Else
            Try
                ' Obtenermaximo builds the query that reads the highest TipCu_Codigo. The first
                ' cell of its result is taken as that code.
                objvali = modulo.Obtenermaximo("Tipo_cultivo", "TipCu_Codigo")

                consulta = conec.EjecutaDataViewR(objvali)

                objcod = consulta.Table.Rows(0).Item(0)

                ' The first four characters are kept as a prefix, and the rest is read as a number
                ' and increased by one. For example, "TC0109" becomes prefix "TC01" and number 10,
                ' giving "TC0110". Format "00" pads only to at least two digits. A code shorter
                ' than four characters, a non-numeric tail or an empty result throws, and the
                ' Catch reports it.
                cod = Microsoft.VisualBasic.Left(objcod, 4)

                conversor = CInt(CDbl(Microsoft.VisualBasic.Right(objcod, objcod.Length - 4)) + 1)

                objcod = cod & Format(conversor, "00")

                ' Three values are added in order: the new code, the constant especial, and the
                ' upper-cased name. Their order of addition is what the insert receives.
                conec.agregaParametro("@codigo", OleDb.OleDbType.Char, objcod)
                conec.agregaParametro("@codigo", OleDb.OleDbType.Char, especial)
                conec.agregaParametro("@codigo", OleDb.OleDbType.Char, Txt_descripcion.Text.ToUpper)
                objnew = objauditoria.sp_agregar_plantacion
                Dim numerofila As Integer
                numerofila = conec.EjecutaNonQuery(objnew)
                Dim fuente, Pistaauditoria As Object
                fuente = "Agregar Arbol"
                Pistaauditoria = "Agrego un nuevo arbol a las lista"
                audi.PistaAuditoria(fuente, Pistaauditoria, "")
                ' Only the check list is rebuilt, so the new tree appears unchecked. The grid is
                ' left unchanged until the user ticks the tree.
                With Ckl_Forestal.Items
                    .Clear()
                End With
                DTlista = ObjLista.llenarlistas(Ckl_Forestal)
                Txt_descripcion.Text = ""
            Catch ex As Exception
                MsgBox("No se pudo agregar el arbol.", MsgBoxStyle.Information)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Cerando ventana actual sin grabar cambios repentinos
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub salir(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes without saving, so any grid values not yet saved with grabar are lost.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Manejador De Cambios De Posicion En La Grilla
    ''' Desplazandose en ella
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Dtg_Forestal_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dtg_Forestal.CurrentCellChanged
        ' Makes the grid read-only while the current row has no code in its first column, so
        ' values cannot be typed into a row without a tree. Moving to the row just past the data
        ' moves focus to the header control.
        Dim io As Integer
        Dim fila As Integer = Dtg_Forestal.CurrentCell.RowNumber
        Try
            If (Dtg_Forestal.Item(fila, 0)) Is System.DBNull.Value Then
                Dtg_Forestal.ReadOnly = True
            Else
                Dtg_Forestal.ReadOnly = False
            End If
            io = DTgrid2.Rows.Count
            fila = Dtg_Forestal.CurrentCell.RowNumber

            ' When the row number equals DTgrid2's row count, the cursor is on the grid's append
            ' row, beyond the last data row.
            If fila = io Then
                Uc_CabeceraPl1.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    'solo se permiten letras sin numeros
    Private Sub Txt_descripcion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_descripcion.KeyPress
        ' Validarletras receives the event arguments and decides there which keystrokes reach the
        ' text box.
        Validarletras(e)
    End Sub


End Class
