''' <summary>
''' A window for editing a canton's name and adding or updating its parishes. On load, a recursive
''' walk over the controls wires the save and exit buttons by name, and fnc_Inicio fills the canton
''' boxes and the parish grid through objlista and locks the edit fields. Picking a grid row,
''' pressing the new-parish button or the canton modify button unlocks fields. grabar saves only the
''' sections whose name box is enabled, logs each save through audi, updates the caller's label and
''' reloads through fnc_Inicio. Choosing a parish type fills the code box with a value built from
''' Modulo.DP and a stored-procedure result.
''' </summary>
Public Class Cat_ParamAdmDivPo
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Replaced in the constructor by the caller's label, so grabar's "Municipio de" text appears
    ''' on the calling screen.
    ''' </summary>
    Dim lbl_NombreCanton As New System.Windows.Forms.Label()
    Dim contvalida As Short
    ''' <summary>
    ''' Grid row index of the current cell, set each time the selection changes.
    ''' </summary>
    Dim item As Integer
    Dim audi As New Clas_Auditoria
    Dim objlista As New Clas_AdmDivPo
    ''' <summary>
    ''' The caller's label is stored before InitializeComponent, so the field never refers to a
    ''' label owned by this form.
    ''' </summary>
    Public Sub New(ByVal lbl As Label)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        lbl_NombreCanton = lbl
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    Private Sub Cat_ParamAdmDivPo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Handlers are attached before data loads, so the buttons work once fnc_Inicio
            ' succeeds.
            Call AsignarEventos(Me)

            Call fnc_Inicio()

        Catch ex As Exception
            ' Any failure while wiring or loading shows this message, and the window closes.
            MsgBox("Error abriendo esta pantalla, por favos comuníquese con el administrador", MsgBoxStyle.Critical)
            ' Queues the close to run after the Load handler returns instead of closing the form
            ' while it is still loading.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End Try
    End Sub
    Private Sub AsignarEventos(ByVal miforma As Windows.Forms.Control)

        Dim Elemento As Windows.Forms.Control
        Dim codele As String

        ' Each child is walked too, so buttons inside group boxes are found; a btn_nuevo match
        ' attaches nothing.
        For Each Elemento In miforma.Controls

            codele = Elemento.Name

            Select Case codele
                Case "btn_nuevo"

                Case "btn_grabar"
                    AddHandler Elemento.Click, AddressOf grabar

                Case "btn_salir"
                    AddHandler Elemento.Click, AddressOf salir
            End Select

            AsignarEventos(Elemento)
        Next

    End Sub
    Private Sub fnc_Inicio()
        Try
            Dim ado As New ManipulaDatos.ado
            ado.TipoBDD = Modulo.Nombrebdd
            ado.DataSource = Modulo.servidor
            ' The third argument is True here and False in grabar, where the returned view
            ' supplies the stored name.
            Dim ds As DataView = objlista.llenarcanton(Txt_Cantoncod, Txt_Cantonom, True)
            objlista.llenarparroquia(Dtg_Parroq)
            ' Index 0 is the one the type-change handler skips, so this reset never generates a
            ' parish code.
            cmb_tipoParroquia.SelectedIndex = 0
            Txt_Parrnom.Text = ""
            Txt_Parrcod.Text = ""
            ' With the name boxes disabled, grabar skips both sections until a row click or button
            ' enables them.
            Txt_Parrnom.Enabled = False
            Txt_Cantonom.Enabled = False
            cmb_tipoParroquia.Enabled = False
        Catch ex As Exception
            ' Rethrown so Load's catch shows its message and closes the form; from grabar, its own
            ' catch reports the error.
            Throw
        End Try
    End Sub
    Private Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        Dim ado As New ManipulaDatos.ado
        Dim nom_antiguo As String
        Dim ds As DataView
        Dim numfilas As Integer
        Dim objUsuario As New BDD_Usuario
        Dim sql_up As String
        'para este caso usaremos siempre el nombre de la base cargado en una var global
        ado.TipoBDD = Modulo.Nombrebdd
        'para este caso usaremos siempre el servidor cargado en una var global
        ado.DataSource = Modulo.servidor

        ds = objlista.llenarcanton(Txt_Cantoncod, Txt_Cantonom, False)
        ' The stored canton name, taken from the first column of the first row, is compared below
        ' to detect a change.
        nom_antiguo = ds.Table.Rows(0).Item(0)
        Try
            If Txt_Cantonom.Enabled = True Then
                If Txt_Cantoncod.Text = "" Or Txt_Cantonom.Text = "" Then
                    MsgBox("Asegurese de Llenar todos los campos del cantón correctamente", MsgBoxStyle.Exclamation)
                Else
                    ' An unchanged name writes nothing, shows no message and adds no audit entry.
                    If nom_antiguo <> Txt_Cantonom.Text Then
                        objlista.actcanton(Txt_Cantoncod.Text, Txt_Cantonom.Text)
                        MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
                        Dim accion As Object = "Modificación de Cantón"
                        Dim descripcion As Object = "Realizó una modificación del cantón" + Txt_Cantoncod.Text

                        audi.PistaAuditoria(accion, descripcion, "")
                    End If
                End If
            End If

            If Txt_Parrnom.Enabled = True Then
                If Txt_Parrcod.Text = "" Or Txt_Parrnom.Text = "" Then
                    MsgBox("Asegurese de Llenar todos los campos de parroquia correctamente", MsgBoxStyle.Exclamation)
                Else
                    'si nom tiene datos quiere decir q estamos modificando y si no estamos guardando nueva parroq
                    ds = objlista.buscarparroqcodnom(Txt_Parrcod.Text, Txt_Parrnom.Text)

                    numfilas = ds.Table.Rows.Count

                    If numfilas = 0 Then 'guardamos nuevo parroq
                        ' The type flag is the first letter of the combo text, so "Urbano" gives
                        ' "U".
                        objlista.nuevaparro(Txt_Parrcod.Text, Txt_Cantoncod.Text, Txt_Parrnom.Text, Microsoft.VisualBasic.Left(cmb_tipoParroquia.Text, 1))
                        MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
                        Dim accion As Object = "Guardar Parroquia"
                        Dim descripcion As Object = "Realizó una inserción de nueva Parroquia - " + Txt_Parrcod.Text
                        audi.PistaAuditoria(accion, descripcion, "")

                    ElseIf numfilas <> 0 Then 'actualizamos el parroq
                        ' Updates always send the fixed type "R", whatever the combo shows.
                        objlista.actparro(Txt_Parrcod.Text, Txt_Cantoncod.Text, Txt_Parrnom.Text, "R")
                        MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
                        Dim accion As Object = "Actualizar Parroquias"
                        Dim descripcion As Object = "Realizó una actualización de la Parroquia" + Txt_Parrcod.Text
                        audi.PistaAuditoria(accion, descripcion, "")

                    End If
                End If

            End If
            ' The caller's label is refreshed even when neither section saved anything.
            lbl_NombreCanton.Text = "Municipio de " + Txt_Cantonom.Text
            ' Reloading clears the parish boxes and locks the fields again.
            Call fnc_Inicio()
        Catch ex As Exception
            ' The exception text comes first, with the not-saved note joined directly after it.
            MsgBox(ex.Message + "Los datos no se han guardado", MsgBoxStyle.Information)

        End Try
    End Sub
    Private Sub salir(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub
    Private Sub Dtg_Parroq_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Dtg_Parroq.CurrentCellChanged
        Dim ds As New DataView
        Dim ado As New ManipulaDatos.ado
        Dim sql As String
        Dim cat_opc As String
        Dim objUsuario As New BDD_Usuario
        Dim resultado As DataView
        Dim sql3 As String

        resultado = New DataView

        ' Columns 0 and 1 of this row go into the parish code and name boxes.
        item = Dtg_Parroq.CurrentCell.RowNumber
        Txt_Parrnom.Enabled = True
        cmb_tipoParroquia.Enabled = True
        Txt_Parrcod.Text = Dtg_Parroq.Item(item, 0)
        Txt_Parrnom.Text = Dtg_Parroq.Item(item, 1)
        'Creamos una bandera para modificar
        Lbl_bandera.Text = "1"
    End Sub
    Private Sub Txt_Parrcod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Parrcod.KeyPress
        ' Both code boxes run keystrokes through the same shared helper.
        Validarnumeros(e)
    End Sub
    Private Sub Txt_Cantoncod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Cantoncod.KeyPress
        Validarnumeros(e)
    End Sub
    Private Sub Txt_Parrcod_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Parrcod.Validated
        ' The same length argument, 6, is used for the canton code and for the @tamaño parameter
        ' in code generation.
        ValidarTxttañ(Me.Txt_Parrcod, 6)
    End Sub

    Private Sub Txt_Cantoncod_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Cantoncod.Validated
        ValidarTxttañ(Me.Txt_Cantoncod, 6)
    End Sub

    Private Sub btn_modiCanton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_modiCanton.Click
        ' Enabling the name box is what makes grabar include the canton section on the next save.
        Txt_Cantonom.Enabled = True
    End Sub

    Private Sub btn_nuevoParr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_nuevoParr.Click
        Txt_Parrcod.Text = ""
        Txt_Parrnom.Text = ""
        Txt_Parrnom.Enabled = True
        cmb_tipoParroquia.Enabled = True
        ' Marks a new entry, against "1" set on a row click; grabar itself chooses insert or
        ' update by database lookup, not by this flag.
        Lbl_bandera.Text = 0
    End Sub

    Private Sub Dtg_Parroq_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles Dtg_Parroq.Navigate

    End Sub

    Private Sub cmb_tipoParroquia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_tipoParroquia.SelectedIndexChanged
        Dim ado As New ManipulaDatos.ado
        Dim ds As DataTable
        Dim sp As New Bdd_Parametros

        ' Index 0 is skipped, so resetting the combo in fnc_Inicio does not query the database.
        If cmb_tipoParroquia.SelectedIndex <> 0 Then
            'para este caso usaremos siempre el nombre de la base cargado en una var global
            ado.TipoBDD = Modulo.Nombrebdd
            'para este caso usaremos siempre el servidor cargado en una var global
            ado.DataSource = Modulo.servidor
            ado.agregaParametro("@tamaño", OleDb.OleDbType.VarChar, 6)
            ado.agregaParametro("@dp", OleDb.OleDbType.VarChar, Modulo.DP)
            ' The query text comes from sp_GenerarCodigo with the chosen type text and Modulo.DP,
            ' using the two parameters added above.
            ds = ado.EjecutaDataTable(sp.sp_GenerarCodigo(cmb_tipoParroquia.Text, Modulo.DP))
            If ds.Rows.Count > 0 Then 'si existe localidad
                ' An empty first value means the locality has no parishes yet: with DP 1701,
                ' Urbano gives 170101 and any other type gives 170151.
                If ds.Rows(0).Item(0) = "" Then 'no hay ninguna parroquia
                    If cmb_tipoParroquia.Text = "Urbano" Then
                        Txt_Parrcod.Text = Modulo.DP & "01"
                    Else
                        Txt_Parrcod.Text = Modulo.DP & "51"
                    End If
                Else 'si hay parroquias
                    'comapramos el numero retornado y colocamos correctamente el codigo
                    If ds.Rows(0).Item(0) < 10 Then
                        ' Values below 10 get a leading zero, so 7 gives DP & "07", while 12 gives
                        ' DP & "12".
                        Txt_Parrcod.Text = Modulo.DP & "0" & ds.Rows(0).Item(0)
                    ElseIf ds.Rows(0).Item(0) >= 10 Then
                        Txt_Parrcod.Text = Modulo.DP & ds.Rows(0).Item(0)
                    End If

                End If

            End If
        End If
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
