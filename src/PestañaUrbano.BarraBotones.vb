Imports ManipulaDatos

Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Seleccion reads row i of this view for list index i, so the view must keep the same row
    ''' order as lst_ProNombre.
    ''' </summary>
    Dim dv_ProNombreInst As New DataView

#Region "Barra de botones"
    ''' <summary>
    ''' Graba la ficha (ingreso o modificación) si las pestañas están completas, y deja la pista
    ''' de auditoría. Al ingresar abre una ficha nueva; al modificar, lo grabado pasa a ser el
    ''' punto de comparación.
    ''' </summary>
    Public Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        ' validarTodos runs first, so the checks below see whatever state it leaves on the form.
        validarTodos(sender, e)
        ' Horizontal-property units of type "1" or "3" need only other investments and Datos I.
        ' Every other card also needs blocks, land and infrastructure, and Datos II. Because And
        ' does not short-circuit, every listed validator runs even after one fails, so several can
        ' move the tab or show a message before the sub exits.
        If Me.PropHorizontal = True And (TipoPH = "1" Or TipoPH = "3") Then
            If (ValidarOtrasInver() And valida_DatosI_Pestaña()) = False Then Exit Sub
        ElseIf (ValidarOtrasInver() And ValidaBloques(indicePag, flagbloque) And valida_TerrenosInfraS() And validarDatosII() _
                And valida_DatosI_Pestaña()) = False Then
            Exit Sub
        End If
        ' The key joins parish, zone, sector, block, lot and horizontal-property code in that
        ' order. Valida_Clave treats it as complete only at 18 characters or more.
        Dim clave As String = Div_Politica1.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text
        ' The duplicate check applies only on insert. A modified card may keep its own existing
        ' key.
        If AcciónPredialFicha_local = "Ing" AndAlso New Clas_SeleccionDatos1().confirmar_codigo(clave) Then
            MsgBox(" Error: Clave Duplicada, Ingrese una nueva clave ", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Valoracion runs only when the block count is above zero; an empty count is read as zero
        ' by DatoACero.
        If CDbl(DatoACero(txt_NBloques.Text)) > 0 Then Valoracion(True)
        ' PasarDatos loads the owner, location and title fields into Objgrab. The Grabar call
        ' below receives only the remaining data as arguments.
        PasarDatos(clave)
        ' The shares stay Nothing unless the card is a type "1" or "3" horizontal-property unit.
        Dim alicuotas() As String = Nothing
        If PropHorizontal And (TipoPH = "1" Or TipoPH = "3") Then
            ' The four share boxes fill the first four slots and the fifth stays empty. When the
            ' combo is at index 2, only the fifth slot is filled, with the private land share.
            alicuotas = New String() {txt_ALTerrCompar.Text, txt_ALTerrPrivado.Text, txt_ALEdifCompar.Text, txt_ALEdifPrivado.Text, ""}
            If cmb_Alicuotas.SelectedIndex = 2 Then alicuotas = New String() {"", "", "", "", txt_ALTerrPrivado.Text}
        End If
        ' An empty previous key marks an insert. Both the audit branch and the reopen step below
        ' test for it.
        Dim claveAnterior As String = IIf(AcciónPredialFicha_local = "Ing", "", ClaveCatastralModi)
        Try
            ' The blocks table is passed only when there are blocks; otherwise Nothing goes in its
            ' place.
            Objgrab.Grabar(claveAnterior, New String() {txt_CTopografica.Text, txt_FotoAerea.Text, txt_Otros.Text, txt_CoordEste.Text, _
                txt_CoordNorte.Text, txt_LNorte.Text, txt_LSur.Text, txt_LEste.Text, txt_LOeste.Text}, _
                IIf(CDbl(DatoACero(txt_NBloques.Text)) > 0, dtBloques, Nothing), Objval.DtValoresEdBloque, DtEdificacion, DtSuelo, RdtOtrasInver, alicuotas)
        Catch ex As Exception
            ' On failure the sub returns before any audit entry, baseline reset or form change, so
            ' the card stays open with the user's data.
            MsgBox("La ficha no se grabó: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        Dim pista As New Clas_Auditoria
        ' An insert writes a single audit entry. A modification may write a key-change entry plus
        ' whatever the comparison records.
        If claveAnterior = "" Then
            pista.PistaAuditoria("INGRESO FICHA URBANA", clave, "")
        Else
            ' A changed key is logged separately, with the old key first and the new key second.
            If clave <> claveAnterior Then pista.PistaAuditoria("MODIFICACION CLAVE CATASTRAL", claveAnterior, clave)
            ' datatablemodis rebuilds the current values into a new list, which is then compared
            ' with ArrOriginal, the values from the last load or save.
            ArrCambios = New ArrayList
            datatablemodis(ArrCambios)
            Dim copia As New Clas_RepGeneralurbano
            ' The comparison receives the original snapshots of buildings, other investments and
            ' blocks next to copies of the current tables.
            Call New Clas_ModificacionesValores().ComparacionModificaciones(ArrOriginal, ArrCambios, "MODIFICACION FICHA URBANA", clave, _
                dtEdifOrig, copia.CopiarDataTable("EdifCambios", DtEdificacion), dtOInvOrig, copia.CopiarDataTable("otrasInver", RdtOtrasInver), _
                dtbloqOrig, copia.CopiarDataTable("bloques", dtBloques))
            ' From here on, the saved data becomes the baseline. ClaveCatastralModi holds the new
            ' key, so a later save or delete uses it, and the next comparison only reports changes
            ' made after this save.
            ClaveCatastralModi = clave
            lbl_claveCatastralVisible.Text = clave
            ArrOriginal = ArrCambios
            dtEdifOrig = copia.CopiarDataTable("EdifOriginal", DtEdificacion)
            dtOInvOrig = copia.CopiarDataTable("OinvOriginal", RdtOtrasInver)
            dtbloqOrig = copia.CopiarDataTable("bloques", dtBloques)
        End If
        MsgBox("Ficha catastral grabada: " & clave, MsgBoxStyle.Information)
        ' After an insert this form no longer counts as inserting. nuevo then opens a blank card
        ' and closes this one.
        If claveAnterior = "" Then
            AcciónPredialFicha_local = "Modi"
            nuevo(sender, e)
        End If
    End Sub

    ' Pasa los datos de las pestañas a Objgrab.
    Private Sub PasarDatos(ByVal clave As String)
        With Objgrab
            .CodigoPredial = clave
            .Div_Politica1 = Div_Politica1.txt_parrq.Text
            .txt_CodAnterior = txt_CodAnterior.Text
            .Sitio = txt_sitio.Text : .SitioCodigo = txt_Auxsitio.Text
            .Calle = txt_Nombre_Calle.Text : .txt_auxCalle = txt_auxCalle.Text
            .txt_numeroU = txt_numeroU.Text.Trim
            .txt_Nombre = ""
            .Apellidos = txt_ProApellidos.Text : .Nombres = txt_proNombres.Text
            ' An organisation stores its RUC, type and parent type, with Temp_RUC as the previous
            ' RUC. A person stores the cédula instead, with Temp_Cedula as the previous one.
            If rbt_org1.Checked Then
                .RucInstitucion = txt_ProRuc.Text : .CedCiudadano = "" : .RucAnterior = Temp_RUC
                .TipoOrganizacion = txt_auxPro.Text : .TipoOrgPadre = CStr(cmb_tipoOrg.SelectedValue)
            Else
                .RucInstitucion = "" : .CedCiudadano = txt_ProRuc.Text : .CedulaAnterior = Temp_Cedula
            End If
            .txt_ProTelf = txt_ProTelf.Text : .txt_ProMail = txt_ProMail.Text
            .txt_ProCiudad = txt_ProCiudad.Text : .txt_ProDireccion = txt_ProDireccion.Text
            .txt_ProANombres = txt_ProANombres.Text
            ' The representative's id is kept only for organisations, but CedulaRlAnterior is
            ' passed either way.
            .txt_RlRuc = IIf(rbt_org1.Checked, txt_RlRuc.Text, "") : .CedulaRlAnterior = Temp_Cedularl
            .RlApellidos = txt_RlApellidos.Text : .RlNombres = txt_Rlnombres.Text : .RlDireccion = txt_RlDireccion.Text
            .txt_AreaTotal = txt_AreaTotal.Text : .txt_AreaConst = txt_AreaConst.Text
            .txt_FrentePrincipal = txt_FrentePrincipal.Text : .txt_FondoRelativo = txt_FondoRelativo.Text : .FrenteFondo = txt_FactorFf.Text
            .Dominio = txt_Dominio.Text
            ' Escritura becomes "SI" when a deed exists. It is cleared only when "no deed" is
            ' chosen with an empty reason; in any other case it keeps the value Objgrab already
            ' holds.
            If rbt_EscrSi.Checked Then .Escritura = "SI"
            If rbt_EscrNo.Checked And txt_EscrituraNo.Text = "" Then .Escritura = ""
            .txt_Notaria = txt_Notaria.Text : .msk_FechaNotaria = msk_FechaNotaria.CtlText : .txt_Lugar = txt_Lugar.Text
            .txt_RPropiedad = txt_RPropiedad.Text : .msk_FechaProp = msk_FechaProp.CtlText
            .txt_Observaciones = txt_Observaciones.Text
            ' The source of the dimensions is coded as C (cartographic), E (deed) or P (owner), or
            ' empty when none is chosen.
            .chk_Dimensiones = IIf(rbt_SupCart.Checked, "C", IIf(rbt_supEscritura.Checked, "E", IIf(rbt_SupPropietario.Checked, "P", "")))
            .chk_OtraFuente = IIf(chk_OtraFuente.Checked, "SI", "NO")
            .chk_Desconoce = IIf(chk_Desconoce.Checked, "SI", "NO")
            .LinderosDef = IIf(chk_LindSi.Checked, "SI", IIf(chk_LindNo.Checked, "NO", ""))
            .txt_NuevoBloque = txt_NuevoBloque.Text
            ' The extension count is sent only when its box is checked; otherwise "0".
            .nup_Ampliacion = IIf(chk_Ampliacion.Checked, CStr(nup_Ampliacion.Value), "0")
            .Tipopredio = Tipopredio
            .PHorizontal = TipoPH
            ' Every save marks the record with state "A".
            .Estado = "A"
            .medidorEE = txt_EEmedidor.Text : .medidorAgua = txt_Amedidor.Text
        End With
    End Sub

    ''' <summary>
    ''' Elimina el predio abierto, tras confirmarlo, con toda su ficha.
    ''' </summary>
    Public Sub eliminar(ByVal sender As Object, ByVal e As EventArgs)
        ' Any answer other than Yes leaves the property untouched.
        If MsgBox("¿Está seguro que desea eliminar el predio " & ClaveCatastralModi & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Try
            ' If deletion throws, the sub returns before writing the audit entry or closing the
            ' form.
            Objgrab.Eliminar(ClaveCatastralModi)
        Catch ex As Exception
            MsgBox("El predio no se eliminó: " & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        Call New Clas_Auditoria().PistaAuditoria("ELIMINACION FICHA URBANA", ClaveCatastralModi, "")
        MsgBox("Predio eliminado: " & ClaveCatastralModi, MsgBoxStyle.Information)
        ' salir closes the card and, when it was opened for modification, shows the search screen
        ' again.
        salir(sender, e)
    End Sub

    ''' <summary>
    ''' Cierra la ficha y abre otra vacía para ingresar un predio.
    ''' </summary>
    Public Sub nuevo(ByVal sender As Object, ByVal e As EventArgs)
        ' The module-wide action is set to insert before the new form is built with Nothing as its
        ' argument.
        Modulo.AcciónPredialFicha = "Ing"
        Dim ficha As New PestañaUrbano(Nothing)
        ' The new card shares this form's MDI parent and is shown before this one closes.
        ficha.MdiParent = Me.MdiParent
        ficha.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Imprime la pestaña que se está viendo.
    ''' </summary>
    Public Sub imprimir(ByVal sender As Object, ByVal e As EventArgs)
        ' Only a confirmed print dialog prints. PrintPage never sets HasMorePages, so each print
        ' is one page.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The selected tab is rendered into a bitmap of its own size. The form title and the
        ' visible key are written 20 units above the top margin.
        Dim pagina As TabPage = TabControl1.SelectedTab
        Using imagen As New Bitmap(pagina.Width, pagina.Height)
            pagina.DrawToBitmap(imagen, New Rectangle(0, 0, pagina.Width, pagina.Height))
            e.Graphics.DrawString(Me.Text & "   " & lbl_claveCatastralVisible.Text, Me.Font, Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - 20)
            ' The image fills the margin width and keeps the tab's proportions. For example, an
            ' 800×600 tab with a 650-wide margin prints 650×488, since 650*600/800 = 487.5 and
            ' CInt rounds to the even 488.
            e.Graphics.DrawImage(imagen, e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, CInt(e.MarginBounds.Width * pagina.Height / pagina.Width))
        End Using
    End Sub

    ''' <summary>
    ''' Cierra la ficha; la búsqueda que la abrió vuelve a verse.
    ''' </summary>
    Public Sub salir(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
        ' The search screen is shown again only when not inserting and only if it still exists and
        ' is not disposed.
        If AcciónPredialFicha_local <> "Ing" AndAlso Not PantallaModificar Is Nothing AndAlso Not PantallaModificar.IsDisposed Then PantallaModificar.Show()
    End Sub
#End Region

#Region "Validación de Datos II"
    ''' <summary>
    ''' Datos II completos: bloques de más de 6 m2, área de terreno distinta de cero, colindantes,
    ''' dominio, traslado de dominio, frente principal y escritura (con notaría, lugar, registro y
    ''' fechas válidas, o el motivo si no la tiene). Si falta algo lleva a la pestaña y avisa.
    ''' </summary>
    Public Function validarDatosII() As Boolean
        ' Each row's edit in grid column 1 is committed before its area is read. The loop does not
        ' stop at a small block, so every row is committed. For example, blocks of 5.5 and 40 m2
        ' set chico on the first row.
        If CDbl(DatoACero(txt_NBloques.Text)) > 0 Then
            Dim columna As DataGridColumnStyle = dtg_Bloques.TableStyles(0).GridColumnStyles(1)
            Dim chico As Boolean = False
            For i As Integer = 0 To dtBloques.Rows.Count - 1
                dtg_Bloques.EndEdit(columna, i, False)
                If CDbl(DatoACero(dtBloques.Rows(i)(1))) < 6 Then chico = True
            Next
            ' The construction area is recalculated from the blocks even when a block is too
            ' small.
            txt_AreaConst.Text = Format(DATOSII.AreaConstruccion(dtBloques), "n4")
            If chico Then Return NoValido(" El área de los bloques debe ser mayor a 6m2")
        End If
        ' Type "3" cards skip everything after the block check.
        If TipoPH = "3" Then Return True
        ' These checks rely on errors that earlier field validation left on the ErrorVacio
        ' provider. An empty error text means the field passed.
        For Each caja As Control In New Control() {txt_AreaTotal, txt_LEste, txt_LOeste, txt_LNorte, txt_LSur, txt_Dominio, txt_TransDominio, txt_FrentePrincipal, txt_Escritura}
            If ErrorVacio.GetError(caja) <> "" Then Return NoValido(" Datos Incompletos, Ingrese la información completa")
        Next
        ' An empty area is read as zero and rejected here too.
        If CDbl(DatoACero(txt_AreaTotal.Text)) = 0 Then Return NoValido("El área de terreno no puede ser cero")
        If rbt_EscrSi.Checked Then
            For Each caja As Control In New Control() {txt_RPropiedad, txt_Lugar, msk_FechaNotaria, msk_FechaProp, txt_Notaria}
                If ErrorVacio.GetError(caja) <> "" Then Return NoValido(" Datos de Escritura Incompletos, Ingrese la información completa")
            Next
            Dim inscripcion, registro As Date
            ' Both dates must match dd/MM/yyyy exactly. For example, "31/02/2020" or "1/2/2020"
            ' fail to parse and are reported as invalid.
            If Not Date.TryParseExact(msk_FechaNotaria.CtlText, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, inscripcion) _
               Or Not Date.TryParseExact(msk_FechaProp.CtlText, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, registro) Then
                Return NoValido(" Fechas no válidas")
            ElseIf inscripcion > registro Then
                Return NoValido(" Fecha de Inscripción debe ser menor a Fecha de Registro")
            ElseIf inscripcion > Date.Today Or registro > Date.Today Then
                Return NoValido(" No se puede ingresar fechas futuras")
            End If
        ElseIf rbt_EscrNo.Checked And ErrorVacio.GetError(txt_EscrituraNo) <> "" Then
            Return NoValido(" Datos Incompletos, Ingrese la información completa")
        End If
        Return True
    End Function

    ' Vuelve a Datos II con el mensaje.
    Private Function NoValido(ByVal mensaje As String) As Boolean
        ' NoValido sets indicePag to -1, selects tab 1 (Datos II) and shows the message. Returning
        ' False lets callers write Return NoValido(...).
        indicePag = -1
        TabControl1.SelectedIndex = 1
        MsgBox(mensaje, MsgBoxStyle.Information)
        Return False
    End Function
#End Region

#Region "Clave catastral"
    Private Sub txt_Numeros_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_zona.KeyPress, _
            txt_sector.KeyPress, txt_manzana.KeyPress, txt_predio.KeyPress, txt_PHorz.KeyPress, txt_ProRuc.KeyPress, txt_RlRuc.KeyPress, _
            txt_Amedidor.KeyPress, txt_EEmedidor.KeyPress
        ' The same keystroke filter serves the key parts, both id boxes and the two meter numbers.
        Validarnumeros(e)
    End Sub

    ''' <summary>
    ''' La zona urbana va de 01 a 50; vacía toma "01".
    ''' </summary>
    Private Sub txt_zona_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zona.Validated
        ' An empty zone becomes "01" before the checks, so the code is never left empty by this
        ' handler itself.
        If txt_zona.Text = "" Then txt_zona.Text = "01"
        Valida_todo(txt_zona, 2)
        ValidarTxtValor(txt_zona, 0)
        ' The empty test comes first because CInt fails on empty text. A zone above 50 is cleared
        ' and focus returns to the box.
        If txt_zona.Text <> "" AndAlso CInt(txt_zona.Text) > 50 Then
            MsgBox("Código de Zona equivocado, debe ser MENOR o IGUAL a 50", MsgBoxStyle.Exclamation, "Código de Zona")
            txt_zona.Text = ""
            txt_zona.Focus()
        End If
    End Sub

    Private Sub txt_sector_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sector.Validated
        Valida_todo(txt_sector, 2)
        ValidarTxtValor(txt_sector, 0)
    End Sub

    Private Sub txt_manzana_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_manzana.Validated
        Valida_todo(txt_manzana, 2)
        ValidarTxtValor(txt_manzana, 0)
    End Sub

    Private Sub txt_predio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_predio.Validated
        Valida_todo(txt_predio, 3)
        ValidarTxtValor(txt_predio, 0)
    End Sub

    Private Sub txt_PHorz_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_PHorz.Validated
        Valida_todo(txt_PHorz, 3)
    End Sub

    Private Sub Valida_todo(ByVal txt As TextBox, ByVal tañ As Short)
        ' AndAlso checks the length only after the box proves non-empty. Valida_Clave runs only
        ' when both pass, and its result is ignored here.
        If ValidarTxtVacioClave(txt, ErrorVacio) AndAlso ValidarTxttañ(txt, tañ) Then Valida_Clave()
    End Sub

    ''' <summary>
    ''' Al ingresar, con la clave completa: una clave que ya existe se borra para ingresar otra; una unidad de
    ''' propiedad horizontal (distinta de "000") necesita el predio matriz y pide elegir su tipo.
    ''' </summary>
    Private Function Valida_Clave() As Boolean
        Dim clave As String = Div_Politica1.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text
        ' Nothing is checked until the key reaches 18 characters, or when the card is being
        ' modified rather than inserted.
        If clave.Length < 18 Or AcciónPredialFicha_local <> "Ing" Then Return True
        ' A duplicate key clears only the lot number, so the user can retype that part.
        If New Clas_SeleccionDatos1().confirmar_codigo(clave) Then
            MsgBox(" Error: Clave Duplicada, Ingrese una nueva clave ", MsgBoxStyle.Critical)
            txt_predio.Text = ""
            txt_predio.Focus()
            Return False
        End If
        ' Any code other than "000" is a unit, and codigo_propiedadH must accept it. Otherwise the
        ' code is reset to "000", which also hides the group below on the next pass.
        If txt_PHorz.Text <> "000" And Not Objgrab.codigo_propiedadH(clave) Then
            MsgBox("Código de Propiedad Horizontal no válido", MsgBoxStyle.Critical)
            txt_PHorz.Text = "000"
            Return False
        End If
        ' The horizontal-property group is visible only for units.
        grp_ph.Visible = txt_PHorz.Text <> "000"
        Return True
    End Function
#End Region

#Region "Ubicación y propietario"
    ''' <summary>
    ''' Persona jurídica: tipo de institución, RUC de 13 dígitos y representante legal.
    ''' </summary>
    Private Sub rbt_org1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_org1.CheckedChanged
        lbl_tipoOrg.Visible = rbt_org1.Checked
        cmb_tipoOrg.Visible = rbt_org1.Checked
        grp_representanteL.Enabled = rbt_org1.Checked
        ' The id box takes 13 digits for a RUC or 10 for a cédula. Switching does not shorten text
        ' already typed.
        txt_ProRuc.MaxLength = IIf(rbt_org1.Checked, 13, 10)
        Label6.Text = IIf(rbt_org1.Checked, "Tipo Instit.:", "Apellidos:")
        Label7.Text = IIf(rbt_org1.Checked, "Institución:", "Nombres:")
    End Sub

    Private Sub txt_sitio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sitio.KeyUp
        ' Down moves focus into the suggestions. Any other key clears the hidden site code and
        ' queries again, so a site counts as chosen only after picking from the list.
        If e.KeyCode = Keys.Down Then
            Bajar(lst_Sitio)
        Else
            txt_Auxsitio.Text = ""
            dv_ubicacion = Sugerencias(SP.sp_BuscaUbicacion(txt_sitio.Text, "", "4"), Div_Politica1.txt_parrq.Text, lst_Sitio, txt_sitio, 0)
        End If
    End Sub

    Private Sub txt_Nombre_Calle_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Nombre_Calle.KeyUp
        If e.KeyCode = Keys.Down Then
            Bajar(lst_calle)
        Else
            txt_auxCalle.Text = ""
            ' The street search receives the hidden site code, which is empty until a site is
            ' picked from lst_Sitio.
            dv_calle = Sugerencias(SP.sp_BuscaUbicacion(txt_Nombre_Calle.Text, txt_Auxsitio.Text, "8"), Div_Politica1.txt_parrq.Text, lst_calle, txt_Nombre_Calle, 0)
        End If
    End Sub

    Private Sub txt_sitio_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sitio.Validated, txt_Nombre_Calle.Validated
        ' Site and street are required except for type "1" or "3" horizontal-property units.
        If Not (PropHorizontal And (TipoPH = "1" Or TipoPH = "3")) Then ValidarTxtVacio(CType(sender, TextBox), ErrorVacio)
    End Sub

    ''' <summary>
    ''' Apellidos del propietario (persona) o tipo de institución (persona jurídica): ofrece los
    ''' que empiezan por lo escrito. Vaciarlo libera la cédula o el RUC.
    ''' </summary>
    Private Sub txt_ProApellidos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ProApellidos.KeyUp
        If e.KeyCode = Keys.Down Then
            Bajar(lst_ProApellidos)
            Exit Sub
        End If
        txt_auxPro.Text = ""
        ' Emptying the box frees the id field again and disables the modify-id button, reversing
        ' what Propietario locks.
        If txt_ProApellidos.Text = "" Then
            txt_ProRuc.Text = ""
            txt_ProRuc.Enabled = True
            btn_ModiCedula.Enabled = False
        End If
        ' For organisations the list offers institution types filtered by the combo's value. For
        ' persons it offers citizens matching the surnames.
        If rbt_org1.Checked Then
            dv_ProApellido = Sugerencias(SP.sp_BuscaTipoOrganizacion(txt_ProApellidos.Text), CStr(cmb_tipoOrg.SelectedValue), lst_ProApellidos, txt_ProApellidos, 0)
        Else
            dv_ProApellido = New Clas_SeleccionDatos1().llenarlistaProCiudadano(txt_ProApellidos.Text, lst_ProApellidos, txt_ProApellidos)
        End If
    End Sub

    ''' <summary>
    ''' Nombre de la institución del tipo elegido.
    ''' </summary>
    Private Sub txt_proNombres_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_proNombres.KeyUp
        ' Institution-name suggestions apply only to organisations. For persons this box is plain
        ' text.
        If Not rbt_org1.Checked Then Exit Sub
        If e.KeyCode = Keys.Down Then
            Bajar(lst_ProNombre)
        Else
            dv_ProNombreInst = Sugerencias(SP.sp_BuscaInstitucion(txt_proNombres.Text), txt_auxPro.Text, lst_ProNombre, txt_proNombres, 1)
        End If
    End Sub

    Private Sub lst_Sugerencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_ProApellidos.Click, lst_ProApellidos.LostFocus, _
            lst_ProNombre.Click, lst_ProNombre.LostFocus, lst_Sitio.Click, lst_Sitio.LostFocus, lst_calle.Click, lst_calle.LostFocus
        Seleccion(CType(sender, ListBox))
    End Sub

    Private Sub lst_Sugerencias_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lst_ProApellidos.KeyUp, _
            lst_ProNombre.KeyUp, lst_Sitio.KeyUp, lst_calle.KeyUp
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then Seleccion(CType(sender, ListBox))
    End Sub

    ''' <summary>
    ''' Pasa a las cajas la fila elegida en una lista de sugerencias y la oculta.
    ''' </summary>
    Private Sub Seleccion(ByVal lst As ListBox)
        ' LostFocus also calls this, so a hidden list or no selection is ignored. Hiding the list
        ' first makes a second call after a click do nothing.
        If Not lst.Visible Or lst.SelectedIndex < 0 Then Exit Sub
        lst.Visible = False
        Dim i As Integer = lst.SelectedIndex
        Select Case lst.Name
            Case "lst_Sitio"
                txt_sitio.Text = CStr(dv_ubicacion(i)(0))
                txt_Auxsitio.Text = CStr(dv_ubicacion(i)(1))
                txt_Nombre_Calle.Focus()
            Case "lst_calle"
                txt_Nombre_Calle.Text = CStr(dv_calle(i)(0))
                ' OleDb binds parameters by position, so the order is street name, parish, site
                ' code, then the integer 8. If no row comes back, the street code stays empty, as
                ' the KeyUp left it.
                con.LimpiarParametro()
                For Each valor As String In New String() {txt_Nombre_Calle.Text, Div_Politica1.txt_parrq.Text, txt_Auxsitio.Text}
                    con.agregaParametro("@p", OleDb.OleDbType.VarChar, valor)
                Next
                con.agregaParametro("@p", OleDb.OleDbType.Integer, 8)
                Dim dt As DataTable = con.EjecutaDataTable(New Bdd_IngresoUrbano().sp_IUSelectSitio())
                If dt.Rows.Count > 0 Then txt_auxCalle.Text = CStr(dt.Rows(0)(0))
                txt_numeroU.Focus()
            Case "lst_ProApellidos"
                If rbt_org1.Checked Then
                    txt_ProApellidos.Text = CStr(dv_ProApellido(i)(0))
                    txt_auxPro.Text = CStr(dv_ProApellido(i)(1))
                    txt_proNombres.Focus()
                Else
                    Propietario(dv_ProApellido(i), New String() {"", "txt_ProApellidos", "txt_proNombres", "txt_ProCiudad", "txt_ProDireccion", "txt_ProTelf", "txt_ProMail"})
                    ' Clearing Temp_Cedula here, and Temp_RUC below, changes what PasarDatos later
                    ' sends as the previous id.
                    Temp_Cedula = ""
                    txt_ProTelf.Focus()
                End If
            Case "lst_ProNombre"
                Propietario(dv_ProNombreInst(i), New String() {"", "txt_proNombres", "txt_ProCiudad", "txt_ProDireccion", "txt_ProTelf", "txt_ProMail"})
                Temp_RUC = ""
                txt_ProTelf.Focus()
        End Select
    End Sub

    ' La fila (cédula o RUC primero) va a las cajas nombradas; la clave queda fija.
    Private Sub Propietario(ByVal fila As DataRowView, ByVal cajas() As String)
        ' Column 0 is always the id. cajas(0) is an empty placeholder, so cajas(c) pairs with
        ' fila(c); for a person, fila(1) goes to surnames and fila(6) to e-mail. Find(...)(0)
        ' fails if a name is not on the form.
        txt_ProRuc.Text = CStr(fila(0))
        For c As Integer = 1 To cajas.Length - 1
            Me.Controls.Find(cajas(c), True)(0).Text = DatoNulo(fila(c))
        Next
        ' The id stays locked until the surname box is emptied.
        txt_ProRuc.Enabled = False
        btn_ModiCedula.Enabled = True
    End Sub
#End Region

End Class
