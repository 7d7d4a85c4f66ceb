''' <summary>
''' Form for changing a property's cadastral key. The key is six parish characters followed by zone
''' (2), sector (2), block or polygon (2), lot (3) and horizontal-property or division (3), 18
''' characters in all. The caller sets codigo_parroquia, Clave_anterior and Tipo, and passes its own
''' key text boxes and labels to the constructor. Each box's Validated handler re-checks the
''' assembled key through Valida_todo and Valida_Clave, which clear boxes and move focus when a rule
''' fails. On Accept, the new parts are copied into the caller's controls and the form closes.
''' </summary>
Public Class Cat_ModiClaveCatastral
    Public codigo_parroquia As String
    Public Clave_anterior As String
    ''' <summary>
    ''' Holds the key last assembled by Valida_Clave or btn_aceptar_Click; it is rebuilt before each
    ''' use rather than kept in step with the boxes.
    ''' </summary>
    Dim codigo_catastro As String
    Public Tipo As String
    ''' <summary>
    ''' The default instances are placeholders. The constructor replaces them with the caller's
    ''' controls, so writes made on Accept land on the calling form.
    ''' </summary>
    Dim txtparrqm As New TextBox, txtzona As New TextBox, txtsector As New TextBox, txtmanzana As New TextBox, txtpredio As New TextBox, txtphor As New TextBox, txtlbl_codigo As New Label, lbl_nombreCA As New Label
    Public Sub New(ByVal zona As TextBox, ByVal sector As TextBox, ByVal manzana As TextBox, ByVal predio As TextBox, ByVal phor As TextBox, ByVal lbl_codigo As Label, ByVal lbl_nombre As Label, _
      ByVal txtparrm As TextBox)
        ' The caller's controls are stored before InitializeComponent runs; none of them are read
        ' until btn_aceptar_Click.
        txtparrqm = txtparrm
        txtzona = zona
        txtsector = sector
        txtmanzana = manzana
        txtpredio = predio
        txtphor = phor
        txtlbl_codigo = lbl_codigo
        lbl_nombreCA = lbl_nombre
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent()

    End Sub
    Private Sub Cat_ModiClaveCatastral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tipo and codigo_parroquia must be set before the form loads, because Tipo.ToUpper throws
        ' if Tipo is Nothing. Province and canton stay locked, so only the parish code from the
        ' caller is used.
        Uc_DivPolitica3.txt_parrq.Text = codigo_parroquia
        Uc_DivPolitica3.txt_prov.Enabled = False
        Uc_DivPolitica3.txt_canton.Enabled = False
        Uc_DivPolitica3.cmb_prov.Enabled = False
        Uc_DivPolitica3.cmb_canton.Enabled = False
        ' Any value other than "URBANO", in any letter case, gets the rural captions.
        If Tipo.ToUpper = "URBANO" Then
            lbl_ManzPolig.Text = "Manzana"
            lbl_PHoriz.Text = "P. Horz."
        Else
            lbl_ManzPolig.Text = "Polígono"
            lbl_PHoriz.Text = "División"
        End If
        ' Marks any key boxes that start empty so that valida_DatosI_Pestaña blocks Accept until
        ' they are filled.
        RevisaVacios()
    End Sub
    Private Sub txt_zona_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zona.Validated
        Dim zona As Integer
        Valida_todo(txt_zona, 2)
        ValidarTxtValor(txt_zona, 0)

        ' The zone range depends on tipoPredial, not on Tipo, and the comparison is
        ' case-sensitive. Urban zones are 50 or below, and rural zones are above 50. For example,
        ' an urban zone of "55" is cleared and refocused, while an empty rural zone becomes "51".
        If tipoPredial = "Urbano" Then
            If txt_zona.Text = "" Then
                txt_zona.Text = "01"
                Valida_todo(txt_zona, 2)
            Else
                ' TryParse failing on non-numeric text is treated the same as an out-of-range
                ' value.
                If Not Integer.TryParse(txt_zona.Text, zona) OrElse zona > 50 Then
                    MsgBox("Código de Zona equivocado, debe ser MENOR o IGUAL a 50", MsgBoxStyle.Exclamation, "Código de Zona")
                    txt_zona.Text = ""
                    txt_zona.Focus()
                End If
            End If
        ElseIf tipoPredial = "Rural" Then
            If txt_zona.Text = "" Then
                txt_zona.Text = "51"
                Valida_todo(txt_zona, 2)
            Else
                If Not Integer.TryParse(txt_zona.Text, zona) OrElse zona <= 50 Then
                    MsgBox("Código de Zona equivocado, debe ser MAYOR a 50", MsgBoxStyle.Exclamation, "Código de Zona")
                    txt_zona.Text = ""
                    txt_zona.Focus()
                End If
            End If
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
        ' Unlike the other parts, this box skips ValidarTxtValor, so a value such as "000" passes
        ' through to the key rules.
        Valida_todo(txt_PHorz, 3)
    End Sub
    Private Sub Valida_todo(ByVal txt As TextBox, ByVal tañ As Short)
        ' Valida_Clave runs only when both checks on the edited box succeed; its Boolean result is
        ' discarded here.
        If ValidarTxtVacioClave(txt, ErrorVacio) And ValidarTxttañ(txt, tañ) Then
            Valida_Clave()
        Else
        End If
    End Sub
    Private Function Valida_Clave() As Boolean
        Try
            ' Parts are concatenated as typed. The 18-character checks below apply only once every
            ' part has its full width.
            codigo_catastro = Uc_DivPolitica3.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text

            Dim comprobar As New Clas_SeleccionDatos1
            ' A key that confirmar_codigo reports as already existing clears all five editable
            ' parts, so the whole key must be re-entered.
            If comprobar.confirmar_codigo(codigo_catastro) Then
                MsgBox(" Error: Clave Duplicada, Ingrese una nueva clave ", MsgBoxStyle.Critical)
                txt_zona.Text = ""
                txt_sector.Text = ""
                txt_manzana.Text = ""
                txt_predio.Text = ""
                txt_PHorz.Text = ""
                txt_zona.Focus()
                Return False

            Else
                ' These checks stop a key ending in "000" from becoming one with a nonzero last
                ' group. For example, if the old key ends in 000 and the new key differs only in
                ' the last three characters, ending in 001, the first message applies. With a
                ' different 15-character prefix, the second message applies.
                If Clave_anterior.Length = 18 And codigo_catastro.Length = 18 Then
                    If Microsoft.VisualBasic.Left(Clave_anterior, 15) = Microsoft.VisualBasic.Left(codigo_catastro, 15) And Microsoft.VisualBasic.Right(Clave_anterior, 3) = "000" And Microsoft.VisualBasic.Right(codigo_catastro, 3) <> "000" Then
                        MsgBox(" Datos Incorrectos, No se puede modificar una propiedad horizontal por un condómino propio", MsgBoxStyle.Information)
                        txt_PHorz.Text = ""
                        txt_PHorz.Focus()
                        Return False
                    ElseIf Microsoft.VisualBasic.Right(Clave_anterior, 3) = "000" And Microsoft.VisualBasic.Right(codigo_catastro, 3) <> "000" Then
                        MsgBox(" Datos Incorrectos, No se puede modificar una propiedad horizontal por un condómino diferente,   Ingrese igual tipo de predio", MsgBoxStyle.Information)
                        txt_PHorz.Text = ""
                        txt_PHorz.Focus()
                        Return False
                    End If
                End If
            End If
            Dim existe As New Clas_IngresoU_R
            ' When codigo_propiedadH returns True the key is accepted. Otherwise, a complete key
            ' with a horizontal part other than "000" has that part reset to "000" and is
            ' rejected.
            If existe.codigo_propiedadH(codigo_catastro) Then

            Else

                If txt_PHorz.Text <> "000" And codigo_catastro.Length = 18 Then
                    MsgBox("Código de Propiedad Horizontal no válido", MsgBoxStyle.Critical)
                    txt_PHorz.Text = "000"
                    Return False

                End If
            End If
            ' Any exception is reported and flags the zone box, so the function then returns False.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message & "; Error al validar la clave catastral", MsgBoxStyle.Critical)
            ErrorVacio.SetError(txt_zona, ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' This is declared as a Function but returns nothing; it is called only for its side effect of
    ''' setting ErrorVacio marks.
    ''' </summary>
    Private Function RevisaVacios()
        ValidarTxtVacio(txt_zona, ErrorVacio)
        ValidarTxtVacio(txt_sector, ErrorVacio)
        ValidarTxtVacio(txt_manzana, ErrorVacio)
        ValidarTxtVacio(txt_predio, ErrorVacio)
        ValidarTxtVacio(txt_PHorz, ErrorVacio)
    End Function
    Private Function valida_DatosI_Pestaña() As Boolean
        ' Any error text left on any key box, from the empty checks or from the exception handler
        ' in Valida_Clave, blocks Accept.
        If ErrorVacio.GetError(txt_zona) <> "" Or ErrorVacio.GetError(txt_parrq) <> "" Or ErrorVacio.GetError(txt_sector) <> "" Or ErrorVacio.GetError(txt_manzana) <> "" Or ErrorVacio.GetError(txt_predio) <> "" Or ErrorVacio.GetError(txt_PHorz) <> "" Then
            MsgBox(" Datos Incompletos, Ingrese la clave completa", MsgBoxStyle.Information)
            txt_zona.Focus()
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub txt_zona_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zona.KeyUp
        ' Focus moves to the next part as soon as the current box reaches its field width. The
        ' last part has no handler, so focus stays there.
        If txt_zona.Text.Length = 2 Then
            txt_sector.Focus()
        End If
    End Sub
    Private Sub txt_sector_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sector.KeyUp
        If txt_sector.Text.Length = 2 Then
            txt_manzana.Focus()
        End If
    End Sub
    Private Sub txt_manzana_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_manzana.KeyUp
        If txt_manzana.Text.Length = 2 Then
            txt_predio.Focus()
        End If
    End Sub
    Private Sub txt_predio_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_predio.KeyUp
        If txt_predio.Text.Length = 3 Then
            txt_PHorz.Focus()
        End If
    End Sub
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancelar.Click
        Me.Close()
    End Sub

    Private Sub btn_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aceptar.Click
        Try
            codigo_catastro = Uc_DivPolitica3.txt_parrq.Text & txt_zona.Text & txt_sector.Text & txt_manzana.Text & txt_predio.Text & txt_PHorz.Text
            ' An incomplete key makes Accept do nothing, with no message and without closing the
            ' form.
            If codigo_catastro.Length < 18 Then
                Exit Sub
            End If
            If valida_DatosI_Pestaña() Then
                Dim resp As MsgBoxResult = MsgBox("Está seguro que desea modificar la Clave Catastral: " & Clave_anterior & " por la Clave: " & codigo_catastro & "?", MsgBoxStyle.OkCancel, "Modificación de Clave - SIC")
                If resp = MsgBoxResult.Ok Then
                    ' Only the caller's controls change here; the success message tells the user
                    ' that saving still has to be done on the calling form.
                    txtparrqm.Text = Uc_DivPolitica3.txt_parrq.Text
                    txtzona.Text = txt_zona.Text
                    txtsector.Text = txt_sector.Text
                    txtmanzana.Text = txt_manzana.Text
                    txtpredio.Text = txt_predio.Text
                    txtphor.Text = txt_PHorz.Text
                    txtlbl_codigo.Visible = True
                    lbl_nombreCA.Visible = True
                    ' Shows the old key grouped by part. For example, an 18-character old key is
                    ' split into groups of 6, 2, 2, 2, 3 and 3 characters separated by spaces. A
                    ' Clave_anterior shorter than 18 characters makes Substring throw, which the
                    ' Catch reports.
                    txtlbl_codigo.Text = Clave_anterior.Substring(0, 6)
                    txtlbl_codigo.Text += " " + Clave_anterior.Substring(6, 2)
                    txtlbl_codigo.Text += " " + Clave_anterior.Substring(8, 2)
                    txtlbl_codigo.Text += " " + Clave_anterior.Substring(10, 2)
                    txtlbl_codigo.Text += " " + Clave_anterior.Substring(12, 3)
                    txtlbl_codigo.Text += " " + Clave_anterior.Substring(15, 3)

                    MsgBox("Clave modificada exitosamente, Presione el botón 'Guardar' para almacenar los cambios realizados", MsgBoxStyle.Information)
                End If
                ' The form closes after the confirmation whether the user chose Ok or Cancel. It
                ' stays open only when valida_DatosI_Pestaña fails.
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message & "; Error en la modificación de la clave, Consulte con su administrador", MsgBoxStyle.Information)
        End Try
    End Sub
End Class
