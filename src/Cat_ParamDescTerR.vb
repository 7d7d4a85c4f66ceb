' Edits the rural terrain parameter lists, with one DataGrid per list, each bound to its own
' three-column table (codigo, Descripcion, Valor). Load fills every table through
' Clas_ParamGenerales, using llenargridterren or llenargridinfra with a two-digit group code. It
' then styles and binds each grid, and last of all walks the control tree to hook up the toolbar
' buttons and each grid's Enter event. Entering a grid makes it the target of nuevo and eliminar.
' Buscar and grabar instead run over the nine grids from Grillas, taking each grid's loader kind
' and group from Grupo, so Grupo must keep matching the codes used in Load.
Partial Public Class Cat_ParamDescTerR

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Scratch table reused by every block in Load; it holds a loader's result only until that
    ''' result is handed to pasargrid.
    ''' </summary>
    Private dtintermedio As New DataTable
    ''' <summary>
    ''' Load puts each table's name into its style's MappingName. A DataGrid applies a table style
    ''' only when MappingName equals the bound table's name, so these names tie each grid to its
    ''' column layout.
    ''' </summary>
    Private DttopografiaR As New DataTable("topografiaR")
    Private DterosionR As New DataTable("erosionR")
    Private DtTipoRiesgo As New DataTable("TipoRiesgR")
    Private DtformaR As New DataTable("formaR")
    Private DtDrenaje As New DataTable("DrenajeR")
    Private DtUsosuelo As New DataTable("usosuelo")
    Private DtviasR As New DataTable("ViasR")
    Private Dtriego As New DataTable("riego")
    Private DtservbasR As New DataTable("servbasR")
    Private DtPoblaciones As New DataTable("Poblaciones")
    ''' <summary>
    ''' A single helper instance shared by every load, row addition, row removal and save on this
    ''' form.
    ''' </summary>
    Private Objlista As New Clas_ParamGenerales

    Private Sub Cat_ParamDescTerR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All ten tables get the same three columns before any fill. Only Descripcion and Valor
        ' get column styles below, so codigo is kept in the table but not shown in the grid.
        DttopografiaR.Columns.Add("codigo", Type.GetType("System.String"))
        DttopografiaR.Columns.Add("Descripcion", Type.GetType("System.String"))
        DttopografiaR.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DterosionR.Columns.Add("codigo", Type.GetType("System.String"))
        DterosionR.Columns.Add("Descripcion", Type.GetType("System.String"))
        DterosionR.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DtTipoRiesgo.Columns.Add("codigo", Type.GetType("System.String"))
        DtTipoRiesgo.Columns.Add("Descripcion", Type.GetType("System.String"))
        DtTipoRiesgo.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DtformaR.Columns.Add("codigo", Type.GetType("System.String"))
        DtformaR.Columns.Add("Descripcion", Type.GetType("System.String"))
        DtformaR.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DtDrenaje.Columns.Add("codigo", Type.GetType("System.String"))
        DtDrenaje.Columns.Add("Descripcion", Type.GetType("System.String"))
        DtDrenaje.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DtUsosuelo.Columns.Add("codigo", Type.GetType("System.String"))
        DtUsosuelo.Columns.Add("Descripcion", Type.GetType("System.String"))
        DtUsosuelo.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DtPoblaciones.Columns.Add("codigo", Type.GetType("System.String"))
        DtPoblaciones.Columns.Add("Descripcion", Type.GetType("System.String"))
        DtPoblaciones.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DtviasR.Columns.Add("codigo", Type.GetType("System.String"))
        DtviasR.Columns.Add("Descripcion", Type.GetType("System.String"))
        DtviasR.Columns.Add("Valor", Type.GetType("System.Decimal"))

        Dtriego.Columns.Add("codigo", Type.GetType("System.String"))
        Dtriego.Columns.Add("Descripcion", Type.GetType("System.String"))
        Dtriego.Columns.Add("Valor", Type.GetType("System.Decimal"))

        DtservbasR.Columns.Add("codigo", Type.GetType("System.String"))
        DtservbasR.Columns.Add("Descripcion", Type.GetType("System.String"))
        DtservbasR.Columns.Add("Valor", Type.GetType("System.Decimal"))

        dtintermedio = New DataTable
        ' Each list goes through the same steps: load the rows for its grid and group, pass them
        ' to pasargrid and keep the table it returns, build a style mapped to that table's name,
        ' then add the style and bind the table.
        dtintermedio = Objlista.llenargridterren(Me.Dtg_topografiaR, "06")
        DttopografiaR = Objlista.pasargrid(Me.DttopografiaR, dtintermedio)
        Dim miformatoTopografiaR As New DataGridTableStyle
        miformatoTopografiaR.MappingName = DttopografiaR.TableName
        Dim micolumna As New Clas_ColumnStyle
        miformatoTopografiaR.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 97, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        miformatoTopografiaR.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 50, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_topografiaR.TableStyles.Add(miformatoTopografiaR)
        Me.Dtg_topografiaR.DataSource = DttopografiaR

        dtintermedio = New DataTable
        ' The same code strings are not unique to one loader: "11", "08", "07" and "06" are passed
        ' to both llenargridterren and llenargridinfra.
        dtintermedio = Objlista.llenargridterren(Me.Dtg_Erosion, "11")
        DterosionR = Objlista.pasargrid(DterosionR, dtintermedio)
        Dim miformatoerosionR As New DataGridTableStyle
        miformatoerosionR.MappingName = DterosionR.TableName
        miformatoerosionR.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 97, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        miformatoerosionR.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 50, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_Erosion.TableStyles.Add(miformatoerosionR)
        Me.Dtg_Erosion.DataSource = DterosionR

        dtintermedio = New DataTable
        dtintermedio = Objlista.llenargridterren(Me.Dtg_Tiporiesgo, "07")
        DtTipoRiesgo = Objlista.pasargrid(DtTipoRiesgo, dtintermedio)
        Dim miformatoTipoRiesgo As New DataGridTableStyle
        miformatoTipoRiesgo.MappingName = DtTipoRiesgo.TableName
        miformatoTipoRiesgo.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 97, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        miformatoTipoRiesgo.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 52, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_Tiporiesgo.TableStyles.Add(miformatoTipoRiesgo)
        Me.Dtg_Tiporiesgo.DataSource = DtTipoRiesgo

        dtintermedio = New DataTable
        dtintermedio = Objlista.llenargridterren(Me.Dtg_FormaR, "08")
        DtformaR = Objlista.pasargrid(DtformaR, dtintermedio)
        Dim Miformatoforma As New DataGridTableStyle
        Miformatoforma.MappingName = DtformaR.TableName
        Miformatoforma.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 97, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        Miformatoforma.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 50, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_FormaR.TableStyles.Add(Miformatoforma)
        Me.Dtg_FormaR.DataSource = DtformaR

        dtintermedio = New DataTable
        dtintermedio = Objlista.llenargridterren(Me.Dtg_Drenaje, "12")
        DtDrenaje = Objlista.pasargrid(DtDrenaje, dtintermedio)
        Dim MiformatoDrenajeR As New DataGridTableStyle
        MiformatoDrenajeR.MappingName = DtDrenaje.TableName
        MiformatoDrenajeR.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 95, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        MiformatoDrenajeR.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 48, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_Drenaje.TableStyles.Add(MiformatoDrenajeR)
        Me.Dtg_Drenaje.DataSource = DtDrenaje

        dtintermedio = New DataTable
        DtUsosuelo = Objlista.pasargrid(DtUsosuelo, dtintermedio)
        Dim MiformatoUsoSuelo As New DataGridTableStyle
        MiformatoUsoSuelo.MappingName = DtUsosuelo.TableName
        MiformatoUsoSuelo.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 85, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        MiformatoUsoSuelo.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 45, Brushes.White, Brushes.Navy, "n4", 2))

        dtintermedio = New DataTable
        dtintermedio = Objlista.llenargridinfra(Me.Dtg_ServBasR, "08")
        DtservbasR = Objlista.pasargrid(DtservbasR, dtintermedio)
        Dim miformatoservbasR As New DataGridTableStyle
        miformatoservbasR.MappingName = DtservbasR.TableName
        miformatoservbasR.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 97, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        miformatoservbasR.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 50, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_ServBasR.TableStyles.Add(miformatoservbasR)
        Me.Dtg_ServBasR.DataSource = DtservbasR

        dtintermedio = New DataTable
        dtintermedio = Objlista.llenargridinfra(Me.Dtg_Poblaciones, "11")
        DtPoblaciones = Objlista.pasargrid(DtPoblaciones, dtintermedio)
        Dim miformatoPoblacion As New DataGridTableStyle
        miformatoPoblacion.MappingName = DtPoblaciones.TableName
        miformatoPoblacion.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 140, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        miformatoPoblacion.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 50, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_Poblaciones.TableStyles.Add(miformatoPoblacion)
        Me.Dtg_Poblaciones.DataSource = DtPoblaciones

        dtintermedio = New DataTable
        dtintermedio = Objlista.llenargridinfra(Me.Dtg_ViasR, "07")
        DtviasR = Objlista.pasargrid(DtviasR, dtintermedio)
        Dim miformatoviasR As New DataGridTableStyle
        miformatoviasR.MappingName = DtviasR.TableName
        miformatoviasR.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 105, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        miformatoviasR.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 50, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_ViasR.TableStyles.Add(miformatoviasR)
        Me.Dtg_ViasR.DataSource = DtviasR

        dtintermedio = New DataTable
        dtintermedio = Objlista.llenargridinfra(Me.Dtg_Riego, "06")
        Dtriego = Objlista.pasargrid(Dtriego, dtintermedio)
        Dim miformatoRiego As New DataGridTableStyle
        miformatoRiego.MappingName = Dtriego.TableName
        miformatoRiego.GridColumnStyles.Add(micolumna.Columnaformat("Descripcion", "  Descripción", 105, Brushes.GhostWhite, Brushes.Navy, "n4", 0))
        miformatoRiego.GridColumnStyles.Add(micolumna.Columnaformat("Valor", "Valor", 50, Brushes.White, Brushes.Navy, "n4", 2))
        Me.Dtg_Riego.TableStyles.Add(miformatoRiego)
        Me.Dtg_Riego.DataSource = Me.Dtriego

        AsignarEventos(Me)
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first and wires handlers by control name. It is called only
    ''' once, at the end of Load; a second call would attach every handler again.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As Control)
        Dim cntrl As Control
        Dim nombre As String
        For Each cntrl In miforma.Controls
            nombre = cntrl.Name
            If nombre = "btn_nuevo" Then
                AddHandler cntrl.Click, AddressOf nuevo
            ElseIf nombre = "btn_buscar" Then
                AddHandler cntrl.Click, AddressOf Buscar
            ElseIf nombre = "btn_eliminar" Then
                AddHandler cntrl.Click, AddressOf eliminar
            ElseIf nombre = "btn_grabar" Then
                AddHandler cntrl.Click, AddressOf grabar
            ElseIf nombre = "btn_salir" Then
                AddHandler cntrl.Click, AddressOf salir
            ElseIf TypeOf cntrl Is DataGrid Then
                AddHandler cntrl.Enter, AddressOf grilla_Enter
            End If
            ' Recursing into every child reaches buttons and grids that sit inside panels or tabs,
            ' not only those placed directly on the form.
            AsignarEventos(cntrl)
        Next
    End Sub

    ''' <summary>
    ''' Grilla en la que estuvo el usuario por última vez; nuevo y eliminar obran sobre ella.
    ''' </summary>
    Private grillaActual As DataGrid
    ''' <summary>
    ''' Supplies, through sp_DescTerreno keyed by "T" or "I", the values that eliminar and grabar
    ''' pass on to Objlista.
    ''' </summary>
    Private bdd As New Bdd_Parametros

    ''' <summary>
    ''' Attached to every DataGrid by AsignarEventos. Focus moving into a grid is what selects the
    ''' grid that nuevo and eliminar act on.
    ''' </summary>
    Private Sub grilla_Enter(ByVal sender As Object, ByVal e As EventArgs)
        grillaActual = CType(sender, DataGrid)
    End Sub

    ''' <summary>
    ''' Gives the order in which Buscar reloads the grids and grabar saves them. DtUsosuelo has no
    ''' grid in this list, so neither of those methods touches it.
    ''' </summary>
    Private Function Grillas() As DataGrid()
        Return New DataGrid() {Dtg_topografiaR, Dtg_Erosion, Dtg_Tiporiesgo, Dtg_FormaR, Dtg_Drenaje, _
                               Dtg_ServBasR, Dtg_Poblaciones, Dtg_ViasR, Dtg_Riego}
    End Function

    ' Tabla de la grilla ("T" descripción del terreno, "I" infraestructura) y su grupo, los de Load.
    Private Function Grupo(ByVal grilla As DataGrid) As String()
        ' The lookup goes by control name. For example, Dtg_Poblaciones yields {"I", "11"}, so
        ' Buscar calls llenargridinfra(grid, "11"), exactly as Load did. Case Else covers
        ' Dtg_Riego and also any grid whose name is not listed, so a renamed grid would be routed
        ' to I/06.
        Select Case grilla.Name
            Case "Dtg_topografiaR" : Return New String() {"T", "06"}
            Case "Dtg_Erosion" : Return New String() {"T", "11"}
            Case "Dtg_Tiporiesgo" : Return New String() {"T", "07"}
            Case "Dtg_FormaR" : Return New String() {"T", "08"}
            Case "Dtg_Drenaje" : Return New String() {"T", "12"}
            Case "Dtg_ServBasR" : Return New String() {"I", "08"}
            Case "Dtg_Poblaciones" : Return New String() {"I", "11"}
            Case "Dtg_ViasR" : Return New String() {"I", "07"}
            Case Else : Return New String() {"I", "06"}
        End Select
    End Function

    ''' <summary>
    ''' Abre la grilla actual a la edición y le agrega una fila; su código se genera al grabar.
    ''' </summary>
    Private Sub nuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' If no grid has been entered yet, the topography grid is used, so the button always has a
        ' target.
        If grillaActual Is Nothing Then grillaActual = Dtg_topografiaR
        grillaActual.ReadOnly = False
        ' A column style's own ReadOnly flag can still block editing after the grid's flag is
        ' cleared, so each column is cleared as well. TableStyles(0) is the one style that Load
        ' adds to each grid.
        For Each columna As DataGridColumnStyle In grillaActual.TableStyles(0).GridColumnStyles
            columna.ReadOnly = False
        Next
        Objlista.AgregarFila(grillaActual)
    End Sub

    ''' <summary>
    ''' Vuelve a leer todas las grillas de la base, sin los cambios no grabados, y las deja en
    ''' consulta.
    ''' </summary>
    Private Sub Buscar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each grilla As DataGrid In Grillas()
            ' This is the same table object that Load bound, so the grid keeps showing it after
            ' the refill.
            Dim dt As DataTable = CType(grilla.DataSource, DataTable)
            Dim g() As String = Grupo(grilla)
            ' Clearing removes the rows outright, together with any unsaved additions, edits or
            ' pending deletions.
            dt.Rows.Clear()
            If g(0) = "T" Then
                ' Unlike in Load, the table returned by pasargrid is not kept or rebound; the grid
                ' shows new rows only to the extent that pasargrid fills dt itself.
                Objlista.pasargrid(dt, Objlista.llenargridterren(grilla, g(1)))
            Else
                Objlista.pasargrid(dt, Objlista.llenargridinfra(grilla, g(1)))
            End If
            ' Makes the whole grid read-only even though nuevo left its column styles editable;
            ' the next nuevo on that grid opens it again.
            grilla.ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Quita la fila actual de la grilla si ningún predio usa su código; se borra al grabar.
    ''' </summary>
    Private Sub eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Does nothing until some grid has been entered, unlike nuevo, which falls back to a
        ' default grid. The second argument is the fifth entry of what sp_DescTerreno returns for
        ' the grid's kind.
        If Not grillaActual Is Nothing Then Objlista.QuitarFila(grillaActual, bdd.sp_DescTerreno(Grupo(grillaActual)(0))(4))
    End Sub

    ''' <summary>
    ''' Graba las altas, cambios y bajas de todas las grillas y las deja en la pista de auditoría.
    ''' </summary>
    Private Sub grabar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Grids are saved one after another in the Grillas order. If a later grid throws, the
            ' grids before it have already gone through GrabarCambios and the loop does not undo
            ' them.
            For Each grilla As DataGrid In Grillas()
                Dim g() As String = Grupo(grilla)
                ' The group code is passed twice, once on its own and once alongside "R" in the
                ' object array. The final text argument is the same for all nine grids.
                Objlista.GrabarCambios(CType(grilla.DataSource, DataTable), 1, 3, bdd.sp_DescTerreno(g(0)), g(1), _
                                       New Object() {g(1), "R"}, "Parámetros Terreno Rural")
            Next
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub salir(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes without calling grabar, so any edits not yet saved are lost.
        Me.Close()
    End Sub
End Class
