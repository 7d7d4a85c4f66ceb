' Edits general determination parameters in a Windows form. On load it reads one query result into
' text boxes and check boxes by row position, shows the urban group, the rural group or both
' according to Modulo.tipoPredialArchivo, and snapshots the displayed values. The save button is
' wired by name at runtime. Saving validates required fields and the municipal rate ranges, then
' sends one update per parameter inside a single transaction on the shared con connection. After
' the commit it takes a second snapshot, passes both snapshots to the audit class and replaces
' itself with a fresh instance, so the screen reloads from the database.
Imports ManipulaDatos
Imports Lybra.Forms.Controls
Public Class CatDet_Parametros
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows message code for a key press. ProcessCmdKey uses it so that only key-down messages
    ''' are remapped.
    ''' </summary>
    Const WM_KEYDOWN As Integer = &H100

    ''' <summary>
    ''' Shared data-access object. Load sets its database type and server, Fnc_Inicio queries
    ''' through it, and grabar opens, transacts and closes on it.
    ''' </summary>
    Dim con As New ado
    Dim Objsp As New Bdd_ParametrosGeneralesDeterminacion
    Dim objTes As New Clas_Impuestos

    ''' <summary>
    ''' Holds the transaction returned by con.IniciaTrans. It is declared as Object, so Commit and
    ''' Rollback are resolved late. The Finally block in grabar resets it to Nothing so that no
    ''' stale transaction survives between saves.
    ''' </summary>
    Dim Transac As Object

    Dim ObjSpTes As New Bdd_Tesoreria
    ''' <summary>
    ''' Snapshot of the displayed values taken at load time, before the user edits anything. It is
    ''' the "before" list that grabar passes to the audit trail.
    ''' </summary>
    Dim arrNuevos As ArrayList
    ''' <summary>
    ''' Snapshot taken after a successful commit. It is built by the same Datatablemodis call, so
    ''' its entries follow the same order as arrNuevos.
    ''' </summary>
    Dim arrCambios As ArrayList

    ''' <summary>
    ''' Turns Enter into Tab so that Enter moves focus to the next control. Returning True marks the
    ''' key as handled, so Enter gets no further processing. Every other key goes to the base
    ''' implementation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If msg.Msg = WM_KEYDOWN Then
            If keyData = Keys.Enter Then
                SendKeys.Send("{TAB}")
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' arrNuevos is created before the Try block so that it exists even if loading fails. The order
    ''' inside the Try matters: connection settings come first, because Fnc_Inicio queries through
    ''' con. Datatablemodis runs last so that the snapshot captures the values just loaded.
    ''' </summary>
    Private Sub CatDet_Parametros_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        arrNuevos = New ArrayList
        Try
            con.TipoBDD = Modulo.Nombrebdd
            con.DataSource = Modulo.servidor
            AsignarEventos(Me)
            Fnc_Inicio()
            chb_IPRDividendos.Checked = objTes.ComboImpuestos()

            ' "U" shows only the urban group and "R" shows only the rural group. Any other value,
            ' including an empty one, shows both groups.
            If Modulo.tipoPredialArchivo = "U" Then
                grp_urbano.Visible = True
            ElseIf Modulo.tipoPredialArchivo = "R" Then
                grp_Rural.Visible = True
            Else
                grp_urbano.Visible = True
                grp_Rural.Visible = True
            End If
            Datatablemodis(arrNuevos)
        Catch ex As Exception
            ' Closing is posted with BeginInvoke, so it runs after the Load handler returns. This
            ' keeps the form from being torn down while it is still inside its own Load event.
            MsgBox("Error abriendo esta pantalla, por favor comuníquese con el administrador", MsgBoxStyle.Critical)
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End Try
    End Sub
    ''' <summary>
    ''' Walks the control tree recursively, so buttons nested inside group boxes or panels are found
    ''' too. Handlers are attached by control name. A button that is renamed in the designer
    ''' silently loses its handler.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As Control)
        Dim micontrol As Control
        Dim nombre As String
        For Each micontrol In miforma.Controls
            nombre = micontrol.Name
            If nombre = "btn_grabar" Then
                AddHandler micontrol.Click, AddressOf grabar
            ElseIf nombre = "btn_salir" Then
                AddHandler micontrol.Click, AddressOf salir
            End If
            AsignarEventos(micontrol)
        Next
    End Sub
    Private Sub Fnc_Inicio()
        Try
            ' Everything below depends on the row order of this result. Rows are read by position,
            ' so row 0 feeds the urban rate, row 1 the rural rate, and so on. Only an empty result
            ' is skipped. A non-empty result is read from row 0 through row 15.
            Dim dtTemp2 As DataTable = con.EjecutaDataTable(Objsp.sp_ConsultaParametros)
            If dtTemp2.Rows.Count > 0 Then
                txt_TasaMunicipalUPorc.Text = dtTemp2.Rows(0).Item(1)
                txt_TasaMunicipalRPorc.Text = dtTemp2.Rows(1).Item(1)
                ' The percentage-per-thousand value is also shown as a decimal fraction. For
                ' example, 2.5 divided by 1000 gives 0.0025, which format n5 shows as 0.00250,
                ' with culture-dependent separators. DatoACero keeps the conversion from running
                ' on an empty cell.
                txt_TasaMunicipalUDecimal.Text = Format(CDbl(DatoACero(txt_TasaMunicipalUPorc.Text)) / 1000, "n5")
                txt_TasaMunicipalRDecimal.Text = Format(CDbl(DatoACero(txt_TasaMunicipalRPorc.Text)) / 1000, "n5")
                txt_tasaAdministrativa.Text = dtTemp2.Rows(2).Item(1)
                ' The stored value is implicitly converted to Boolean for the check box. The same
                ' pattern applies to every Checked assignment below.
                chb_Bomberos.Checked = dtTemp2.Rows(3).Item(1)
                txt_RBU.Text = dtTemp2.Rows(4).Item(1)
                chb_RegulacionU.Checked = dtTemp2.Rows(5).Item(1)
                txt_BasePrestPorc.Text = dtTemp2.Rows(6).Item(1)
                ' The loan base is a plain percentage, so it is divided by 100. For example, 40
                ' becomes 0.4, shown as 0.4000 with n4.
                txt_BasePrestDec.Text = Format(CDbl(DatoACero(txt_BasePrestPorc.Text)) / 100, "n4")
                chb_excencionesrurales.Checked = dtTemp2.Rows(7).Item(1)
                txt_tasaAdmiRural.Text = dtTemp2.Rows(8).Item(1)
                chb_BomberosRural.Checked = dtTemp2.Rows(9).Item(1)
                chb_exencionesBomberosRural.Checked = dtTemp2.Rows(10).Item(1)
                chb_exencionesBomberosUrbano.Checked = dtTemp2.Rows(11).Item(1)
                ' Rows 12 to 15 carry optional value names in CoeDeE_Descripcion. A non-empty name
                ' checks the matching activation box. That fires CheckedChanged, and
                ' fnActivarTextVal then enables the text box before the name is written into it.
                If dtTemp2.Rows(12).Item("CoeDeE_Descripcion") <> "" Then
                    ch_activar1Urb.Checked = True
                    txt_nombreVal1Urb.Text = dtTemp2.Rows(12).Item("CoeDeE_Descripcion")
                End If
                If dtTemp2.Rows(13).Item("CoeDeE_Descripcion") <> "" Then
                    ch_activar2Urb.Checked = True
                    txt_nombreVal2Urb.Text = dtTemp2.Rows(13).Item("CoeDeE_Descripcion")
                End If
                If dtTemp2.Rows(14).Item("CoeDeE_Descripcion") <> "" Then
                    ch_activar1Rur.Checked = True
                    txt_nombreVal1Rur.Text = dtTemp2.Rows(14).Item("CoeDeE_Descripcion")
                End If
                If dtTemp2.Rows(15).Item("CoeDeE_Descripcion") <> "" Then
                    ch_activar2Rur.Checked = True
                    txt_nombreVal2Rur.Text = dtTemp2.Rows(15).Item("CoeDeE_Descripcion")
                End If
            End If
        Catch ex As Exception
            ' Rethrows so that the Load handler shows its error message and closes the form.
            Throw
        End Try
    End Sub
    Private Sub grabar(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dtTemp As DataTable
        Try
            ' Nothing touches the database unless ValidarTodos passes. This also guarantees that
            ' the numeric text boxes converted with CDbl below are not empty and that the
            ' municipal rates are within range.
            If ValidarTodos(sender, e) = True Then
            Else
                Exit Sub
            End If

            If con.FncConexion Then

                Transac = con.IniciaTrans

                ' Row count returned by each update. Zero is treated as "parameter not updated"
                ' and only produces a message.
                Dim numreg As Int16
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                con.agregaParametro("@RBU", OleDb.OleDbType.Double, CDbl(txt_RBU.Text.Trim))
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0205")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar RBU, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                con.agregaParametro("@TarifaU", OleDb.OleDbType.Double, CDbl(txt_TasaMunicipalUPorc.Text.Trim))
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0201")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar Tarifa Municipal Urbana, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                con.agregaParametro("@TarifaR", OleDb.OleDbType.Double, CDbl(txt_TasaMunicipalRPorc.Text.Trim))
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0202")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar Tarifa Municipal Rural, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                con.agregaParametro("@TarifaAdmi", OleDb.OleDbType.Double, CDbl(txt_tasaAdministrativa.Text.Trim))
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0203")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar Tarifa Administrativa Urbana, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                con.agregaParametro("@TarifaAdmiRural", OleDb.OleDbType.Double, CDbl(txt_tasaAdmiRural.Text.Trim))
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0209")

                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar Tarifa Administrativa Rural, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                con.agregaParametro("@TarifaU", OleDb.OleDbType.Double, CDbl(txt_BasePrestPorc.Text.Trim))
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0207")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar la Base Porcentual de Préstamos, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                Dim chb As String
                con.LimpiarParametro()
                ' Check box states are sent as 1 or 0 in a Double parameter. The same conversion
                ' is used for every flag below.
                If chb_Bomberos.Checked = True Then
                    chb = 1
                Else
                    chb = 0
                End If
                con.agregaParametro("@Bomberos", OleDb.OleDbType.Double, chb)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0204")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar Bomberos en Urbano, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                If chb_exencionesBomberosUrbano.Checked = True Then
                    chb = 1
                Else
                    chb = 0
                End If
                con.agregaParametro("@excBomberos", OleDb.OleDbType.Double, chb)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0212")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar Bomberos en Urbano, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                Dim chb2 As String
                If chb_BomberosRural.Checked = True Then
                    chb2 = 1
                Else
                    chb2 = 0
                End If
                con.LimpiarParametro()
                con.agregaParametro("@Bomberos", OleDb.OleDbType.Double, chb2)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0210")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar exenciones para Bomberos en Rural, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                If chb_exencionesBomberosRural.Checked = True Then
                    chb = 1
                Else
                    chb = 0
                End If
                con.agregaParametro("@excBomberos", OleDb.OleDbType.Double, chb)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0211")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar exenciones para Bomberos en Rural, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------

                Dim chb3 As String
                con.LimpiarParametro()
                If chb_excencionesrurales.Checked = True Then
                    chb3 = 1
                Else
                    chb3 = 0
                End If
                con.agregaParametro("@ExcencionesRur", OleDb.OleDbType.Double, chb3)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0208")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar las excenciones Rurales, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                Dim chb6 As String
                con.LimpiarParametro()
                If chb_RegulacionU.Checked = True Then
                    chb6 = 1
                Else
                    chb6 = 0
                End If
                con.agregaParametro("@Bomberos", OleDb.OleDbType.Double, chb6)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0206")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametros)
                If numreg = 0 Then
                    MsgBox("Error al actualizar la regulación Urbana, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                con.LimpiarParametro()
                ' The checked state of chb_IPRDividendos, which Load took from
                ' objTes.ComboImpuestos, is stored as 6 or 12. This update goes through the
                ' treasury procedure, not the parameters procedure.
                If chb_IPRDividendos.Checked = True Then
                    con.agregaParametro("@Duracion", OleDb.OleDbType.Numeric, 6)
                Else
                    con.agregaParametro("@Duracion", OleDb.OleDbType.Numeric, 12)
                End If
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0302")
                numreg = CInt(Me.con.EjecutaNonQueryTrans(ObjSpTes.sp_ActualizaImpuesto))
                '-----------------------------------------------------------------
                If ch_activar1Urb.Checked = True Then
                    If txt_nombreVal1Urb.Text.Trim = "" Then
                        MsgBox("Ingrese el nombre del nuevo valor 1 para Urbano", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
                con.LimpiarParametro()
                con.agregaParametro("@CoeDeE_Descripcion", OleDb.OleDbType.VarChar, txt_nombreVal1Urb.Text)
                con.agregaParametro("@CoeDeE_Codigo", OleDb.OleDbType.VarChar, "0213")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametrosDescripcion)
                If numreg = 0 Then
                    MsgBox("Error al actualizar el nombre del nuevo valor 1 para Urbano, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                If ch_activar2Urb.Checked = True Then
                    If txt_nombreVal2Urb.Text.Trim = "" Then
                        MsgBox("Ingrese el nombre del nuevo valor 2 para Urbano", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
                con.LimpiarParametro()
                con.agregaParametro("@nombreval2", OleDb.OleDbType.VarChar, txt_nombreVal2Urb.Text.Trim)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0214")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametrosDescripcion)
                If numreg = 0 Then
                    MsgBox("Error al actualizar el nombre del nuevo valor 2 para Urbano, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                If ch_activar1Rur.Checked = True Then
                    If txt_nombreVal1Rur.Text.Trim = "" Then
                        MsgBox("Ingrese el nombre del nuevo valor 1 para Rural", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
                con.LimpiarParametro()
                con.agregaParametro("@nombreval1", OleDb.OleDbType.VarChar, txt_nombreVal1Rur.Text.Trim)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0215")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametrosDescripcion)
                If numreg = 0 Then
                    MsgBox("Error al actualizar el nombre del nuevo valor 1 para Rural, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '-----------------------------------------------------------------
                If ch_activar2Rur.Checked = True Then
                    If txt_nombreVal2Rur.Text.Trim = "" Then
                        MsgBox("Ingrese el nombre del nuevo valor 2 para Rural", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
                con.LimpiarParametro()
                con.agregaParametro("@nombreval2", OleDb.OleDbType.VarChar, txt_nombreVal2Rur.Text.Trim)
                con.agregaParametro("@Codigo", OleDb.OleDbType.VarChar, "0216")
                numreg = Me.con.EjecutaNonQueryTrans(Me.Objsp.sp_ActualizaParametrosDescripcion)
                If numreg = 0 Then
                    MsgBox("Error al actualizar el nombre del nuevo valor 2 para Rural, revise los valores ingresados", MsgBoxStyle.Information)
                End If
                '--------------------------------------------------------------------------------------
            End If
            ' Commit happens only after every update block has run without an exception.
            Transac.Commit()
            MsgBox("Parámetros guardados exitosamente", MsgBoxStyle.Information)
            'auditoria
            arrCambios = New ArrayList
            Datatablemodis(arrCambios)
            Dim reportes As New Clas_RepGeneralurbano
            Dim cPista As New Clas_Auditoria
            Dim pistaNombre As String
            pistaNombre = "Modificación Parámetros Generales"
            cPista.PistasComparacionModificaciones(arrNuevos, arrCambios, pistaNombre)
            Dim objfactoint As CatDet_Parametros

            ' A new instance under the same MDI parent reloads every value from the database. It
            ' also captures a fresh arrNuevos for the next save.
            objfactoint = New CatDet_Parametros
            objfactoint.MdiParent = Me.MdiParent
            objfactoint.Show()
            Me.Close()
        Catch ex As Exception
            ' Any exception from validation, conversion or an update rolls back every update made
            ' so far in this save.
            If Transac IsNot Nothing Then Transac.Rollback()
            MsgBox("Parámetros no se han guardado, verifique los datos", MsgBoxStyle.Information)
        Finally
            Transac = Nothing
            ' Runs on success, failure and early Exit Sub alike, so the connection is always
            ' closed when grabar returns.
            con.FncCierreConexion()
        End Try
    End Sub
    ''' <summary>
    ''' Attached to btn_salir by AsignarEventos. It closes the form without saving.
    ''' </summary>
    Private Sub salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub txt_VigenciaImpuesto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Modulo.Validarnumeros(e)
    End Sub
    ''' <summary>
    ''' The current text goes to Modulo.ValidarDecimales together with the key event, so each
    ''' keystroke can be judged against what is already typed. The KeyPress handlers below follow
    ''' the same pattern.
    ''' </summary>
    Private Sub txt_TasaMunicipalUPorc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_TasaMunicipalUPorc.KeyPress
        Call Modulo.ValidarDecimales(e, txt_TasaMunicipalUPorc.Text)
    End Sub
    Private Sub txt_tasaAdministrativa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_tasaAdministrativa.KeyPress
        Call Modulo.ValidarDecimales(e, txt_tasaAdministrativa.Text)
    End Sub
    Private Sub txt_tasaAdmiRural_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_tasaAdmiRural.KeyPress
        Call Modulo.ValidarDecimales(e, txt_tasaAdmiRural.Text)
    End Sub
    Private Sub txt_TasaMunicipalRPorc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_TasaMunicipalRPorc.KeyPress
        Call Modulo.ValidarDecimales(e, txt_TasaMunicipalRPorc.Text)
    End Sub
    Private Sub txt_RBU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_RBU.KeyPress
        Call Modulo.ValidarDecimales(e, txt_RBU.Text)
    End Sub
    Private Sub txt_BasePrestPorc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_BasePrestPorc.KeyPress
        Call Modulo.ValidarDecimales(e, txt_BasePrestPorc.Text)
    End Sub
    ''' <summary>
    ''' The Validated handlers are called directly so that empty-field errors are set even on text
    ''' boxes the user never focused. The loan base has no Validated handler, so its check is called
    ''' here explicitly.
    ''' </summary>
    Private Function ValidarTodos(ByVal sender As Object, ByVal e As System.EventArgs) As Boolean
        txt_tasaAdministrativa_Validated(sender, e)
        txt_tasaAdmiRural_Validated(sender, e)
        txt_RBU_Validated(sender, e)
        txt_TasaMunicipalRPorc_Validated(sender, e)
        txt_TasaMunicipalUPorc_Validated(sender, e)
        Modulo.ValidarTxtVacio(txt_BasePrestPorc, Me.ErrorP)

        ' Checks for empty fields come before the range checks. As a result, CDbl below never
        ' receives an empty required rate.
        If ErrorP.GetError(txt_tasaAdministrativa) <> "" Or ErrorP.GetError(txt_RBU) <> "" Or ErrorP.GetError(txt_TasaMunicipalRPorc) <> "" Or ErrorP.GetError(txt_TasaMunicipalUPorc) <> "" Or ErrorP.GetError(txt_tasaAdmiRural) <> "" Or ErrorP.GetError(txt_BasePrestPorc) <> "" Then
            MsgBox(" Datos Incompletos, Ingrese la información completa", MsgBoxStyle.Information)
            Return False
        ElseIf CDbl(txt_TasaMunicipalRPorc.Text) < 0.25 Or CDbl(txt_TasaMunicipalRPorc.Text) > 3 Then
            MsgBox(" Valor de la Tarifa Municipal Rural esta fuera del rango: (0,25 a 3 por mil) ", MsgBoxStyle.Information)
            Return False
        ElseIf CDbl(txt_TasaMunicipalUPorc.Text) < 0.25 Or CDbl(txt_TasaMunicipalUPorc.Text) > 5 Then
            MsgBox(" Valor de la Tarifa Municipal Urbana esta fuera del rango: (0,25 a 5 por mil) ", MsgBoxStyle.Information)
            Return False
        Else : Return True
        End If
    End Function
    ''' <summary>
    ''' Also runs when focus leaves the field, so the ErrorP marker shows up during editing and not
    ''' only at save time. The four handlers below behave the same way.
    ''' </summary>
    Private Sub txt_tasaAdmiRural_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_tasaAdmiRural.Validated
        Modulo.ValidarTxtVacio(txt_tasaAdmiRural, Me.ErrorP)
    End Sub
    Private Sub txt_tasaAdministrativa_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_tasaAdministrativa.Validated
        Modulo.ValidarTxtVacio(txt_tasaAdministrativa, Me.ErrorP)
    End Sub
    Private Sub txt_RBU_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_RBU.Validated
        Modulo.ValidarTxtVacio(txt_RBU, Me.ErrorP)
    End Sub
    Private Sub txt_TasaMunicipalRPorc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_TasaMunicipalRPorc.Validated
        Modulo.ValidarTxtVacio(txt_TasaMunicipalRPorc, Me.ErrorP)
    End Sub
    Private Sub txt_TasaMunicipalUPorc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_TasaMunicipalUPorc.Validated
        Modulo.ValidarTxtVacio(txt_TasaMunicipalUPorc, Me.ErrorP)
    End Sub
    ''' <summary>
    ''' Live preview of the per-thousand fraction while the user types. A partial entry that CDbl
    ''' cannot convert raises an exception, and the empty catch swallows it, so the preview keeps
    ''' its last value. Clearing the field resets the preview to zero.
    ''' </summary>
    Private Sub txt_TasaMunicipalUPorc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_TasaMunicipalUPorc.KeyUp
        Try
            If txt_TasaMunicipalUPorc.Text <> "" Then
                txt_TasaMunicipalUDecimal.Text = Format(CDbl(txt_TasaMunicipalUPorc.Text) / 1000, "n5")
            Else : txt_TasaMunicipalUDecimal.Text = "0,00000"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same live preview for the loan base, divided by 100 instead of 1000.
    ''' </summary>
    Private Sub txt_BasePrestPorc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_BasePrestPorc.KeyUp
        Try
            If txt_BasePrestPorc.Text <> "" Then
                txt_BasePrestDec.Text = Format(CDbl(txt_BasePrestPorc.Text) / 100, "n4")
            Else : txt_BasePrestDec.Text = "0,000"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rural counterpart of the urban preview. It divides by 1000 and formats with n5.
    ''' </summary>
    Private Sub txt_TasaMunicipalRPorc_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_TasaMunicipalRPorc.KeyUp
        Try
            If txt_TasaMunicipalRPorc.Text <> "" Then
                txt_TasaMunicipalRDecimal.Text = Format(CDbl(txt_TasaMunicipalRPorc.Text) / 1000, "n5")
            Else : txt_TasaMunicipalRDecimal.Text = "0,00000"
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends twelve labeled values to the given list, for use as an audit snapshot. Municipal
    ''' rates are taken from the decimal preview boxes, not the percentage fields. Check boxes are
    ''' written through CStr as Boolean text. Because both snapshots come from this method, any
    ''' change to the labels or their order affects the "before" and "after" lists alike.
    ''' </summary>
    Private Sub Datatablemodis(ByVal arr As ArrayList)
        Dim dData As New Clas_IngresoU_R
        Dim ub, ua As String
        Try
            arr.Add("Remuneración Básica Unificada: " + txt_RBU.Text)
            arr.Add("Tarifa Mun Rural: " + txt_TasaMunicipalRDecimal.Text)
            arr.Add("Tasa Administrativa Rural: " + txt_tasaAdmiRural.Text)
            arr.Add("Exenciones Rurales: " + CStr(chb_excencionesrurales.Checked))
            arr.Add("Bomberos - Rural: " + CStr(chb_BomberosRural.Checked))
            arr.Add("Exenciones para Bomberos Rural: " + CStr(chb_exencionesBomberosRural.Checked))
            arr.Add("Tarifa Mun Urbana: " + txt_TasaMunicipalUDecimal.Text)
            arr.Add("Tasa Administrativa Urbana: " + txt_tasaAdministrativa.Text)
            arr.Add("Regulación Urbana: " + CStr(chb_RegulacionU.Checked))
            arr.Add("Bomberos - Urbano: " + CStr(chb_Bomberos.Checked))
            arr.Add("Exenciones para Bomberos Urbano: " + CStr(chb_exencionesBomberosUrbano.Checked))
            arr.Add("Base porcentual de préstamos: " + txt_BasePrestPorc.Text)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Each activation check box enables or disables its own name box. Setting Checked from code,
    ''' as Fnc_Inicio does, fires these handlers too.
    ''' </summary>
    Private Sub ch_activar1Urb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ch_activar1Urb.CheckedChanged
        fnActivarTextVal(ch_activar1Urb, txt_nombreVal1Urb)
    End Sub
    Private Sub ch_activar2Urb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ch_activar2Urb.CheckedChanged
        fnActivarTextVal(ch_activar2Urb, txt_nombreVal2Urb)
    End Sub
    Private Sub ch_activar1Rur_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ch_activar1Rur.CheckedChanged
        fnActivarTextVal(ch_activar1Rur, txt_nombreVal1Rur)
    End Sub
    Private Sub ch_activar2Rur_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ch_activar2Rur.CheckedChanged
        fnActivarTextVal(ch_activar2Rur, txt_nombreVal2Rur)
    End Sub
    ''' <summary>
    ''' Unchecking disables the text box and also clears it. That is why grabar sends an empty
    ''' description for a deactivated value.
    ''' </summary>
    Private Sub fnActivarTextVal(ByVal chk As CheckBox, ByRef txt As TextBox)
        If chk.Checked = True Then
            txt.Enabled = True
        Else
            txt.Enabled = False
            txt.Text = ""
        End If
    End Sub
End Class
