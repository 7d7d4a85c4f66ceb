Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ManipulaDatos


Imports System.Runtime.InteropServices
''' <summary>
''' Windows form for maintaining the list of plantations and their Crecimiento, Producción and
''' Decrecimiento values: the checked list picks the plantations shown in the grid, the grid edits
''' their values, and the buttons add, delete, undo and save against the database through ado and
''' Bdd_Parametros.
''' </summary>
Public Class Cat_Plantaciones
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Table returned by llenarlistas when the checked list is filled; it is reloaded whenever the
    ''' list is cleared and filled again.
    ''' </summary>
    Dim DTlista As New DataTable
    ''' <summary>
    ''' Rows read from the database with sp_llenar_gridplantaciones; its row count is the baseline
    ''' that grabar compares DTgrid2 against.
    ''' </summary>
    Dim DTgrid As New DataTable
    ''' <summary>
    ''' Editable table bound to the grid; the name "Plantaciones" is what the table style's
    ''' MappingName points at in Load.
    ''' </summary>
    Dim DTgrid2 As New DataTable("Plantaciones")
    ''' <summary>
    ''' Filled by Cmb_Descripcion_SelectedIndexChanged; Btn_Agregar_Click searches it to turn the
    ''' Cmb_Codpadre text (column 0) into a code (column 1).
    ''' </summary>
    Dim DTcmbpadre As New DataTable
    ''' <summary>
    ''' Filled once in Load and searched by description in Cmb_Descripcion_SelectedIndexChanged.
    ''' </summary>
    Dim DTcmbdesc As New DataTable
    Dim lista As New Clas_Forestal
    Dim ObjLista As New Clas_Plantaciones
    Dim dv As New DataView
    Dim audi As New Clas_Auditoria

    ''' <summary>
    ''' Walks the whole control tree recursively, so buttons inside panels or group boxes are found
    ''' too, and hooks the four buttons to their handlers by control name. It is called once, at the
    ''' end of Load; a second call would attach every handler again.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As Control)
        Dim MiControl As Control
        Dim cadena As String
        For Each MiControl In miforma.Controls
            cadena = MiControl.Name
            Select Case cadena
                Case "btn_Deshacer"
                    AddHandler MiControl.Click, AddressOf Me.Deshacer
                Case "btn_eliminar"
                    AddHandler MiControl.Click, AddressOf Me.eliminar
                Case "btn_grabar"
                    AddHandler MiControl.Click, AddressOf Me.grabar
                Case "btn_salir"
                    AddHandler MiControl.Click, AddressOf Me.salir
            End Select
            AsignarEventos(MiControl)
        Next
    End Sub

    ''' <summary>
    ''' Builds the form in a fixed order: combos and checked list first, then the database rows,
    ''' then the five-column grid table, then the grid's table style, and finally the button
    ''' handlers.
    ''' </summary>
    Private Sub Cat_ParamPlantaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ado As New ado
        Dim DTplantaciones As New DataTable
        Dim DTplantaciones2 As New DataTable
        Dim DTvalores As New DataTable
        Dim i, j, l As Integer
        Dim dato As String
        Dim clavez As String
        Dim DTcmbpadre_form As New DataTable
        Dim objplantaciones As New Clas_Plantaciones
        Dim CodValorZona As String
        Dim clasa As New Bdd_Parametros
        Try
            Dtg_Plantaciones.tipo = 2 'al dar doble clic a la pantalla se oculta la estructura del grid
            Ckl_Plantaciones.CheckOnClick = True 'puede seleccionar dando un click y no dos

            ' The connection settings come from Modulo and must be set before any Ejecuta call.
            Ado.TipoBDD = Modulo.Nombrebdd
            Ado.DataSource = Modulo.servidor

            ' The table behind the description combo is kept so later selections can be looked up
            ' in it.
            DTcmbdesc = ObjLista.llenarCmb_descripcion(Cmb_Descripcion, "")
            DTlista = ObjLista.llenarlistas(Me.Ckl_Plantaciones)
            DTgrid2.Columns.Add("Codigo", GetType(String))
            DTgrid2.Columns.Add("Descripcion", GetType(String))
            DTgrid2.Columns.Add("Crecimiento", GetType(Double))
            DTgrid2.Columns.Add("Produccion", GetType(Double))
            DTgrid2.Columns.Add("Decrecimiento", GetType(Double))
            CodValorZona = clasa.sp_llenar_gridplantaciones
            ' One @tipo parameter is added for each entry in TiposConservacion, in that order,
            ' before the query runs.
            For Each tipo As String In Clas_Plantaciones.TiposConservacion
                Ado.agregaParametro("@tipo", OleDbType.VarChar, tipo)
            Next
            DTgrid = Ado.EjecutaDataTable(CodValorZona)

            Me.ObjLista.CheckedList(Ckl_Plantaciones, DTgrid)
            ' Copies the first five columns of each database row into a new DTgrid2 row at the
            ' same index, so row i of both tables refers to the same plantation.
            For i = 0 To DTgrid.Rows.Count - 1
                Dim drw As DataRow = DTgrid2.NewRow()
                DTgrid2.Rows.InsertAt(drw, i)
                For j = 0 To 4
                    dato = DTgrid.Rows(i).Item(j)
                    ' An empty string becomes 0, since the last three DTgrid2 columns are Double
                    ' and cannot hold text; for example a row whose Produccion is "" shows 0 in
                    ' the grid.
                    If DTgrid.Rows(i).Item(j) = "" Then
                        DTgrid2.Rows(i).Item(j) = 0
                    Else
                        DTgrid2.Rows(i).Item(j) = DTgrid.Rows(i).Item(j)
                    End If
                Next
            Next

            Dim ts As New DataGridTableStyle
            ' The style applies only while the bound table's name equals this MappingName, which
            ' is why DTgrid2 was created with a name.
            ts.MappingName = DTgrid2.TableName
            Dim cs0 As New Clas_ColumnStyle 'este objeto se creo para evitar el nullreference exception
            ts.GridColumnStyles.Add(cs0.Columna(DTgrid2.Columns(0).ColumnName, "Código", 155, Brushes.GhostWhite, Brushes.Navy, 2))
            ts.GridColumnStyles.Add(cs0.Columna(DTgrid2.Columns(1).ColumnName, "Descripción", 155, Brushes.WhiteSmoke, Brushes.Navy, 2))
            'si la forma se cambio la columna vale 0 (cero)
            ts.GridColumnStyles.Add(cs0.Columnavalida(DTgrid2.Columns(2).ColumnName, "Crecimiento", 155, "n2", 2, 20))
            ' A fresh Clas_ColumnStyle is created before each further validated column, so each of
            ' these column styles comes from its own instance.
            cs0 = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(cs0.Columnavalida(DTgrid2.Columns(3).ColumnName, "Producción", 155, "n2", 2, 20))
            cs0 = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(cs0.Columnavalida(DTgrid2.Columns(4).ColumnName, "Decrecimiento", 155, "n2", 2, 20))
            ts.AllowSorting = False
            Dtg_Plantaciones.TableStyles.Add(ts)
            Dtg_Plantaciones.DataSource = DTgrid2
        Catch ex As Exception
            MsgBox("No se pudieron cargar los datos de las plantaciones: " & ex.Message, MsgBoxStyle.Information)
        End Try
        ' Outside the Try, so the buttons are wired even when loading the data fails.
        AsignarEventos(Me)
    End Sub

    ''' <summary>
    ''' With CheckOnClick on, a single click both selects and toggles the item, so this runs once
    ''' per toggle; a negative index means nothing is selected.
    ''' </summary>
    Private Sub Ckl_Plantaciones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_Plantaciones.SelectedIndexChanged
        Dim SelectIndex As Integer
        With Ckl_Plantaciones
            If .SelectedIndex < 0 Then Exit Sub
            If .GetItemChecked(.SelectedIndex) Then 'se suma sólo si se esta agregando un item
                SelectIndex = .GetItemChecked(.SelectedIndex)
                ' Checking an item appends the row built by llenarDTPlantaciones to the grid
                ' table.
                DTgrid2.Rows.Add(ObjLista.llenarDTPlantaciones(Ckl_Plantaciones, DTlista, DTgrid2))
            Else
                ' Unchecking replaces DTgrid2 with the table BorrarDTPlantaciones returns, which
                ' is why the grid is rebound below.
                DTgrid2 = ObjLista.BorrarDTPlantaciones(Ckl_Plantaciones, DTgrid2)
            End If
        End With
        Dtg_Plantaciones.DataSource = DTgrid2
    End Sub

    ''' <summary>
    ''' Deletes the plantation named in Txt_descripcion only when the usage query returns no rows,
    ''' then reloads the checked list and rebuilds the grid from the database, discarding unsaved
    ''' grid edits.
    ''' </summary>
    Private Sub eliminar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ado As New ado
        Dim dv As DataView
        Dim i As Integer
        Dim clave As String
        Dim row As Integer
        Dim clases As New Bdd_Parametros
        ado.TipoBDD = Modulo.Nombrebdd
        ado.DataSource = Modulo.servidor
        Try
            Dim Comprobarvalor As String 'sirve para comprobar si una especie ya tiene valores
            Comprobarvalor = clases.sp_utiliza_plantacion(Txt_descripcion.Text)
            ado.agregaParametro("@descripcion", OleDbType.VarChar, Txt_descripcion.Text)
            dv = ado.EjecutaDataViewR(Comprobarvalor)
            ' Any returned row means the plantation already has values, and the delete is refused.
            If dv.Table.Rows.Count = 0 Then 'si la especie no ha sido valorizada, entonces se borra de la lista
                clave = clases.sp_quitar_plantacion(Txt_descripcion.Text)
                ' Parameters build up on the same ado instance, so the earlier @descripcion is
                ' cleared before being added again for the delete.
                ado.LimpiarParametro()
                ado.agregaParametro("@descripcion", OleDbType.VarChar, Txt_descripcion.Text)
                row = ado.EjecutaNonQuery(clave)
                Dim accion, descripcion As Object
                accion = "Eliminar Plantación"
                descripcion = "Elimino una especie de las lista"
                audi.PistaAuditoria(accion, descripcion, "")
            Else
                MsgBox("Esta plantación no puede ser borrada, ya ha sido valorizada", MsgBoxStyle.Information)
            End If

            ' Runs whether or not the delete happened, so the list always reflects the database
            ' afterwards.
            Ckl_Plantaciones.Items.Clear() 'la lista de cherckboxlist se debe borrar otra vez para buscar los nuevos elementos
            DTlista = ObjLista.llenarlistas(Ckl_Plantaciones)
            Txt_descripcion.Text = ""


            ' The grid table is rebuilt from scratch; the column names here must match the names
            ' given to the column styles below, including the accented Producción.
            DTgrid2 = New data.DataTable
            DTgrid2.Columns.Add("Codigo", Type.GetType("System.String"))
            DTgrid2.Columns.Add("Descripcion", Type.GetType("System.String"))
            DTgrid2.Columns.Add("Crecimiento", Type.GetType("System.Decimal"))
            DTgrid2.Columns.Add("Producción", Type.GetType("System.Decimal"))
            DTgrid2.Columns.Add("Decrecimiento", Type.GetType("System.Decimal"))


            Dim llenarplantaciones As String
            llenarplantaciones = clases.sp_llenar_gridplantaciones
            ' Clears the @descripcion parameter left over from the delete before the @tipo
            ' parameters are added.
            ado.LimpiarParametro()
            For Each tipo As String In Clas_Plantaciones.TiposConservacion
                ado.agregaParametro("@tipo", OleDbType.VarChar, tipo)
            Next
            DTgrid = ado.EjecutaDataTable(llenarplantaciones)

            ' The grid briefly shows DTgrid until DTgrid2 is filled and bound again further down.
            Dtg_Plantaciones.DataSource = DTgrid
            Me.ObjLista.CheckedList(Ckl_Plantaciones, DTgrid)

            ' Copies the five columns straight across; unlike Load, no empty-string check is done
            ' here.
            For i = 0 To DTgrid.Rows.Count - 1
                Dim drw As DataRow = DTgrid2.NewRow()
                DTgrid2.Rows.InsertAt(drw, i)
                For j As Integer = 0 To 4
                    DTgrid2.Rows(i).Item(j) = DTgrid.Rows(i).Item(j)
                Next
            Next

            Dim ts As New DataGridTableStyle

            ' The style is mapped to whatever name the new DTgrid2 carries, so it matches the
            ' table bound at the end.
            ts.MappingName = DTgrid2.TableName

            Dim cs0 As New Clas_ColumnStyle 'este objeto se creo para evitar el nullreference exception

            ts.GridColumnStyles.Add(cs0.Columna("Codigo", "Código", 155, Brushes.GhostWhite, Brushes.Navy, 2))
            ts.GridColumnStyles.Add(cs0.Columna("Descripcion", "Descripción", 155, Brushes.WhiteSmoke, Brushes.Navy, 2))
            ts.GridColumnStyles.Add(cs0.Columnavalida("Crecimiento", "Crecimiento", 155, "n", 2, 20))
            ts.GridColumnStyles.Add(cs0.Columnavalida("Producción", "Producción", 155, "n", 2, 20))
            ts.GridColumnStyles.Add(cs0.Columnavalida("Decrecimiento", "Decrecimiento", 155, "n", 2, 20))

            ' Removes the style added in Load before adding the new one.
            Dtg_Plantaciones.TableStyles.Clear()
            Dtg_Plantaciones.TableStyles.Add(ts)

            Dtg_Plantaciones.DataSource = DTgrid2

        Catch ex As Exception
            MsgBox("No se pudo eliminar la plantación: " & ex.Message, MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the edited grid table and the original row count to ObjLista.Guardar_Plantaciones,
    ''' records an audit entry, then replaces this form with a fresh instance.
    ''' </summary>
    Private Sub grabar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ado As New ado
        Dim clave As String
        Dim clave1 As String
        Dim clave2 As String
        Dim cmpdatos As Boolean
        Dim jk, q As String
        Dim j, l As Integer
        Dim h As Integer
        Dim ctd As Integer

        Dim clases As New Bdd_Parametros
        ado.DataSource = Modulo.servidor
        ado.TipoBDD = Modulo.Nombrebdd
        ' Rows were added by checking items, so DTgrid2 now holds more rows than were read from
        ' the database; for example 5 read and 7 shown sets nuevasfilas.
        If DTgrid2.Rows.Count > DTgrid.Rows.Count Then
            ObjLista.nuevasfilas = True
        End If
        Try
            ctd = DTgrid.Rows.Count
            ' indi gets the original database row count, so Guardar_Plantaciones receives how many
            ' leading rows of DTplantacionesIng came from the database.
            ObjLista.indi = ctd
            ObjLista.DTplantacionesIng = DTgrid2
            ObjLista.Guardar_Plantaciones()
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)


            Dim accion, descripcion As Object
            accion = "Guardar Plantación"
            descripcion = "Guardó valores de las plantaciones perennes"
            audi.PistaAuditoria(accion, descripcion, "")

            ' The new instance loads everything again from the database in its Load, inside the
            ' same MDI parent, and this one then closes.
            Dim frm As New Cat_Plantaciones
            frm.MdiParent = MdiParent
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            Me.Close()
        Catch ex As Exception
            ' Any failure during the save, the audit entry or the reopen ends here, with no detail
            ' shown.
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Discards the current edits: unchecks and reloads the checked list, clears the text box, and
    ''' rebuilds the grid from the database the same way eliminar does.
    ''' </summary>
    Private Sub Deshacer(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim j, l As Integer
        Dim ado As ado
        Dim dv As DataView
        Dim clave As String
        Dim clases As New Bdd_Parametros
        ado = New ado
        ado.DataSource = Modulo.servidor
        ado.TipoBDD = Modulo.Nombrebdd
        ' Unchecks positions 0 to DTlista.Rows.Count - 1 while the list has items, before the list
        ' is cleared and filled again.
        For j = 0 To DTlista.Rows.Count - 1
            'si esta checkeado deschequea
            With Ckl_Plantaciones
                If .Items.Count > 0 Then
                    .SetItemChecked(j, False)
                End If
            End With
        Next
        Ckl_Plantaciones.Items.Clear() 'la lista de cherckboxlist se debe borrar otra vez para buscar los nuevos elementos
        DTlista = ObjLista.llenarlistas(Ckl_Plantaciones)
        Txt_descripcion.Text = ""

        DTgrid2 = New DataTable

        DTgrid2.Columns.Add("Codigo", Type.GetType("System.String"))
        DTgrid2.Columns.Add("Descripcion", Type.GetType("System.String"))
        DTgrid2.Columns.Add("Crecimiento", GetType(Decimal))
        DTgrid2.Columns.Add("Producción", GetType(Decimal))
        DTgrid2.Columns.Add("Decrecimiento", GetType(Decimal))

        Dim llenarplantaciones As String
            llenarplantaciones = clases.sp_llenar_gridplantaciones
        ' This ado instance is new, so no parameters need clearing before the @tipo values are
        ' added.
        For Each tipo As String In Clas_Plantaciones.TiposConservacion
            ado.agregaParametro("@tipo", OleDbType.VarChar, tipo)
        Next
        DTgrid = ado.EjecutaDataTable(llenarplantaciones)
        Dtg_Plantaciones.DataSource = DTgrid

        Me.ObjLista.CheckedList(Ckl_Plantaciones, DTgrid)

        For i = 0 To DTgrid.Rows.Count - 1
            Dim drw As DataRow = DTgrid2.NewRow()
            DTgrid2.Rows.InsertAt(drw, i)
            For j = 0 To 4
                DTgrid2.Rows(i).Item(j) = DTgrid.Rows(i).Item(j)
            Next
        Next

        Dim ts As New DataGridTableStyle

        ts.MappingName = DTgrid2.TableName

        Dim cs0 As New Clas_ColumnStyle 'este objeto se creo para evitar el nullreference exception

        ts.GridColumnStyles.Add(cs0.Columna("Codigo", "Código", 155, Brushes.GhostWhite, Brushes.Navy, 2))
        ts.GridColumnStyles.Add(cs0.Columna("Descripcion", "Descripción", 155, Brushes.WhiteSmoke, Brushes.Navy, 2))
        ts.GridColumnStyles.Add(cs0.Columnavalida("Crecimiento", "Crecimiento", 155, "n", 2, 20))
        ts.GridColumnStyles.Add(cs0.Columnavalida("Producción", "Producción", 155, "n", 2, 20))
        ts.GridColumnStyles.Add(cs0.Columnavalida("Decrecimiento", "Decrecimiento", 155, "n", 2, 20))
        Dtg_Plantaciones.TableStyles.Clear()
        Dtg_Plantaciones.TableStyles.Add(ts)

        Dtg_Plantaciones.DataSource = DTgrid2

    End Sub

    ''' <summary>
    ''' Adds a new plantation under the chosen parent: it rejects empty fields or an existing name,
    ''' looks up the parent code, derives the next child code from the current maximum and inserts
    ''' the row.
    ''' </summary>
    Private Sub Btn_Agregar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Agregar.Click
        Dim Ado As New ado
        Dim maximo As Integer
        Dim codigo As String
        Dim maximo1 As String
        Dim bandera As Boolean
        Dim dv As DataView
        Dim l As Integer
        Dim clave As String
        Dim row As Integer
        Dim cod_valor As String
        Dim clases As New Bdd_Parametros
        Ado.DataSource = Modulo.servidor
        Ado.TipoBDD = Modulo.Nombrebdd

        'Aqui comprobara que la plantacion no exista en la lista, sólo debido a sustitución sino para su despliegue
        Dim buscaplantacion As String
        buscaplantacion = clases.sp_comprobar_plantacion(Txt_descripcion.Text)
        Ado.agregaParametro("@descripcion", OleDbType.VarChar, Txt_descripcion.Text)
        dv = Ado.EjecutaDataViewR(buscaplantacion)
        ' A row count converted to Boolean is True for any nonzero value, so one existing match is
        ' enough to refuse the add.
        bandera = dv.Table.Rows.Count
        If Cmb_Codpadre.Text = "" Or Cmb_Descripcion.Text = "" Or Txt_descripcion.Text = "" Or bandera Then
            MsgBox("Asegurese de ingresar el tipo de plantación y que el nombre no exista", MsgBoxStyle.Information)
        Else
            Try
                ' The last matching row wins; if none matches, codigo stays Nothing.
                For l = 0 To DTcmbpadre.Rows.Count - 1
                    If DTcmbpadre.Rows(l).Item(0) = Cmb_Codpadre.Text Then
                        codigo = DTcmbpadre.Rows(l).Item(1)
                    End If
                Next

                Dim sqlcma As String
                sqlcma = clases.Obtenermaximo_plantacion(codigo)
                Ado.LimpiarParametro()
                Ado.agregaParametro("@codpadre", OleDbType.VarChar, codigo)
                dv = Ado.EjecutaDataViewR(sqlcma)
                Ado.LimpiarParametro()
                ' First column of the first row of the maximum query; an empty result throws and
                ' is reported by the Catch below.
                maximo1 = dv.Table.Rows(0).Item(0)
                ' The first four characters are taken as the parent prefix, and the rest as the
                ' numeric suffix.
                codigo = Strings.Left(maximo1, 4)

                ' For example a maximum of "010307" gives prefix "0103", suffix 7, next value 8
                ' and new code "010308"; the "00" format pads to at least two digits, so 100 would
                ' give three.
                maximo = CDbl(Strings.Right(maximo1, maximo1.Length - 4)) + 1
                maximo1 = codigo & Format(maximo, "00")

                ' Parameters are added in the order @codigo, @codpadre, @desc, and the description
                ' is stored in upper case.
                Ado.agregaParametro("@codigo", OleDbType.Char, maximo1)
                Ado.agregaParametro("@codpadre", OleDbType.Char, codigo)
                Ado.agregaParametro("@desc", OleDbType.Char, Txt_descripcion.Text.ToUpper)
                Dim agregarplantacion As String
                agregarplantacion = clases.sp_agregar_plantacion
                row = Ado.EjecutaNonQuery(agregarplantacion)
                Dim accion, descripcion As Object
                accion = "Agregar Plantación"
                descripcion = "Agrego una nueva plantación a la lista"
                audi.PistaAuditoria(accion, descripcion, "")
                ' The checked list is reloaded so the new plantation shows up; the grid is left as
                ' it is.
                Ckl_Plantaciones.Items.Clear() 'la lista de cherckboxlist se debe borrar otra vez para buscar los nuevos elementos
                DTlista = ObjLista.llenarlistas(Ckl_Plantaciones)
                Cmb_Codpadre.Text = ""
                Cmb_Descripcion.Text = ""
                Txt_descripcion.Text = ""
            Catch ex As Exception
                MsgBox("No se pudo agregar la plantación: " & ex.Message, MsgBoxStyle.Information)
            End Try
        End If
    End Sub
    Private Sub salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes the grid read-only on rows whose first cell is DBNull and moves focus to the header
    ''' control when the current row is the one just past the last data row; any exception from
    ''' reading the cell is ignored.
    ''' </summary>
    Private Sub Dtg_Plantaciones_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtg_Plantaciones.CurrentCellChanged
        Dim rowcount As Integer
        Dim row As Integer
        row = Dtg_Plantaciones.CurrentCell.RowNumber
        Try
            If Dtg_Plantaciones.Item(row, 0) Is DBNull.Value Then
                Dtg_Plantaciones.ReadOnly = True
            Else
                Dtg_Plantaciones.ReadOnly = False
            End If
            rowcount = DTgrid2.Rows.Count

            row = Dtg_Plantaciones.CurrentCell.RowNumber
            If row = rowcount Then
                Uc_CabeceraPl1.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Txt_descripcion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_descripcion.KeyPress
        Validarletras(e)
    End Sub

    ''' <summary>
    ''' Finds the description row matching the combo text and fills Cmb_Codpadre from its second
    ''' column, keeping the returned table in DTcmbpadre for Btn_Agregar_Click.
    ''' </summary>
    Private Sub Cmb_Descripcion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Descripcion.SelectedIndexChanged
        Dim l As String
        Dim i, j As Integer
        l = Cmb_Descripcion.Text
        For i = 0 To DTcmbdesc.Rows.Count - 1
            If Cmb_Descripcion.Text = DTcmbdesc.Rows(i).Item(0) Then
                DTcmbpadre = ObjLista.llenarCmb_codpadre1(DTcmbdesc.Rows(i).Item(1), Cmb_Codpadre)
            End If
        Next
    End Sub
End Class
