''' <summary>
''' Edits the single stored municipality record: on load it fills the text boxes and logo preview
''' from the first row that Clas_municipio returns, and the save handler writes them back. A chosen
''' image is only previewed and remembered in path; saving copies it under a numbered name into a
''' Foto folder, inserts or updates the record depending on whether the query returns rows, logs an
''' audit entry and, on success, pushes the name and logo onto the label and picture box given to
''' the constructor. The save and exit handlers are attached by control name when the form loads,
''' and both end by closing the form.
''' </summary>
Public Class Cat_ParamMunicipio
    ''' <summary>
    ''' Windows message number for a key being pressed; ProcessCmdKey reacts only to this message,
    ''' so key-up and character messages pass through untouched.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    ''' <summary>
    ''' Full path of the image picked in Btn_Seleccionar_Click, or Nothing when no new image was
    ''' picked or it was cancelled; grabar copies a new logo only when this is set.
    ''' </summary>
    Private path As String
    Private pathd As String
    Private sentencia As String
    Private carpeinstal As String
    ''' <summary>
    ''' Result of llenartxt_ruc; only its first row is read, by column position (0 and 2 to 7).
    ''' </summary>
    Private dtruc As DataTable
    Private ArchivoFuente As String
    Private ArchivoDestino As String
    Private objlista As New Clas_municipio
    Private audi As New Clas_Auditoria

    Friend WithEvents lbl_padrenombre As New System.Windows.Forms.Label
    Friend WithEvents pbx_logo As New System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The parent's label and picture box are kept so that a successful save can show the new name
    ''' and logo there without reloading the parent.
    ''' </summary>
    Public Sub New(ByRef lbl_nombreP As Label, ByVal Pbx_logoMunic As PictureBox)
        Me.lbl_padrenombre = lbl_nombreP
        Me.pbx_logo = Pbx_logoMunic
        Me.InitializeComponent()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        ' Enter during key-down is turned into Tab, so it moves focus to the next field; returning
        ' True marks the key as handled so the focused control does not also receive Enter.
        If msg.Msg = WM_KEYDOWN Then
            If keyData = Keys.Enter Then
                SendKeys.Send("{TAB}")
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#Region "Metodos"
    ''' <summary>
    ''' The province and canton controls are locked, so the canton text saved in grabar is whatever
    ''' the user control holds. The flag label starts at 0, meaning no new image has been copied.
    ''' </summary>
    Private Sub Cat_ParamMunicipio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Uc_DivPolitica3.txt_canton.Enabled = False
        Uc_DivPolitica3.txt_prov.Enabled = False
        Uc_DivPolitica3.cmb_prov.Enabled = False
        Uc_DivPolitica3.cmb_canton.Enabled = False
        Lbl_bandera.Text = 0
        AsignarEventos(Me)
        dtruc = objlista.llenartxt_ruc()
        If dtruc.Rows.Count > 0 Then
            Txt_Ruc.Text = dtruc.Rows(0).Item(0)
            Txt_Nombre.Text = dtruc.Rows(0).Item(2)
            Txt_Direccion.Text = dtruc.Rows(0).Item(3)
            Txt_Telefono.Text = dtruc.Rows(0).Item(4)
            Txt_Fax.Text = dtruc.Rows(0).Item(5)
            Txt_email.Text = dtruc.Rows(0).Item(6)
            Txt_icono.Text = DatoNulo(dtruc.Rows(0).Item(7))
            Try
                If Txt_icono.Text.Trim <> "" Then
                    Dim imagen As Bitmap
                    ' Backslashes in the stored path are swapped for the platform separator before
                    ' loading. A missing or unreadable file lands in the Catch and shows the
                    ' relocation message, leaving the other fields filled.
                    imagen = Image.FromFile(Txt_icono.Text.Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Pct_Icono.SizeMode = PictureBoxSizeMode.StretchImage
                    imagen = New System.Drawing.Bitmap(Txt_icono.Text.Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Pct_Icono.Size = New Size(228, 208)
                    Pct_Icono.Image = imagen
                End If
            Catch ex As Exception
                MsgBox("La ubicación de la Imagen ha cambiado, consulte con su Administrador")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first, recursing into every child, so buttons nested in panels
    ''' or group boxes are found by name too. Running it more than once would attach grabar and
    ''' salir again, and one click would then save twice.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As Control)
        Dim midatagrid As Control
        For Each midatagrid In miforma.Controls
            Select Case midatagrid.Name
                Case "btn_nuevo"

                Case "btn_buscar"

                Case "btn_eliminar"

                Case "btn_grabar"
                    AddHandler midatagrid.Click, AddressOf grabar
                Case "btn_salir"
                    AddHandler midatagrid.Click, AddressOf salir
            End Select
            Call AsignarEventos(midatagrid)
        Next
    End Sub
#End Region
    Private Sub Btn_Seleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Seleccionar.Click
        Try
            Dim myStream As System.IO.Stream
            Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()
            openFileDialog1.InitialDirectory = "c:\"
            openFileDialog1.Filter = "Fotos (*.jpg)|*.jpg|Fotos (*.gif)|*.gif|Fotos (*.bmp)|*.bmp"
            openFileDialog1.FilterIndex = 1
            openFileDialog1.RestoreDirectory = True
            openFileDialog1.Title = "Escoja el icono o la imagen de su municipio"
            ' The picked image is only previewed here; nothing is copied or stored until grabar
            ' runs. Any failure, such as a file that is not a valid image, is swallowed and the
            ' preview stays as it was.
            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                myStream = openFileDialog1.OpenFile()
                path = openFileDialog1.FileName
                Btn_cancel.Enabled = True
                Pct_Icono.Visible = True
                Dim imagen As Bitmap
                imagen = Image.FromFile(path)
                Pct_Icono.SizeMode = PictureBoxSizeMode.StretchImage
                imagen = New System.Drawing.Bitmap(path)
                Pct_Icono.Size = New Size(228, 208)
                Pct_Icono.Image = imagen
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clearing path and the icon text makes the next save take the no-new-image branch and store
    ''' an empty logo.
    ''' </summary>
    Private Sub Btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cancel.Click
        Btn_cancel.Enabled = True
        Pct_Icono.Visible = False
        Txt_icono.Text = ""
        path = Nothing
    End Sub

    Private Sub grabar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim sApp As New cApp(Me.GetType)
            pathd = sApp(False)
            ArchivoFuente = path
            ' In Visual Basic a string compared with "" is also equal when it is Nothing, so this
            ' branch covers both "no image picked" and "picked then cancelled"; the existing icon
            ' text becomes the destination and no file is copied.
            If ArchivoFuente = "" Then
                ArchivoDestino = Txt_icono.Text.Trim
                Lbl_bandera.Text = 0
            Else
                ' Takes the last four characters of the source path as the extension, for example
                ' ".jpg" from "C:\img\escudo.jpg".
                Dim extension As String = Microsoft.VisualBasic.Right(ArchivoFuente, 4)
                Dim nombrefoto As String
                If Txt_icono.Text.Trim <> "" Then
                    ' The stored logo name is what follows the last "\" of the stored path. It is
                    ' split into a 4-letter stem, a counter and a 4-character extension. For
                    ' "Logo3.jpg" the stem is "Logo", the counter 3 becomes 4 and the new name is
                    ' "Logo4". For "Logo.jpg" the counter is empty and the new name is "Logo0".
                    ' Each save of a new image gets a new file name.
                    nombrefoto = Mid(Txt_icono.Text.Trim, InStrRev(Txt_icono.Text.Trim, "\") + 1)
                    ' A stored name shorter than eight characters makes Right or Left raise an
                    ' argument error here; the outer Catch swallows it, no copy is made, and the
                    ' database step still runs.
                    Dim extension2 As String = Microsoft.VisualBasic.Left(nombrefoto, 4)
                    Dim num As String = Microsoft.VisualBasic.Right(nombrefoto, nombrefoto.Length - 4)
                    num = Microsoft.VisualBasic.Left(num, num.Length - 4)
                    If num.Length <> 0 Then
                        num = num + 1
                    Else
                        num = 0
                    End If
                    nombrefoto = extension2 & num
                Else
                    nombrefoto = "Logo"
                End If
                Txt_icono.Text = nombrefoto & extension
                ' carpeinstal is the Foto folder under the value from cApp, with a separator;
                ' pathd gets "Foto" appended without one and is what the icon text shows when the
                ' flag is 1.
                carpeinstal = pathd & "\" & "Foto"
                pathd = pathd & "Foto"
                Try
                    ' MkDir raises an error when the folder already exists; the empty Catch lets
                    ' the copy go ahead either way.
                    MkDir(carpeinstal)
                Catch ex As Exception
                End Try

                Try
                    ArchivoDestino = carpeinstal & "\" & nombrefoto & "" & extension & ""
                    FileCopy(ArchivoFuente, ArchivoDestino)
                    ' The flag becomes 1 only when the copy succeeds; a failed copy shows its
                    ' message and leaves the flag at 0.
                    Lbl_bandera.Text = 1
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
            Btn_cancel.Enabled = True
        Catch ex As Exception
        End Try
        'viene int graba tabla
        Try
            Dim conex As New ManipulaDatos.ado
            Dim bddp As New Bdd_Parametros
            conex.TipoBDD = Modulo.Nombrebdd
            conex.DataSource = Modulo.servidor

            If CDbl(Lbl_bandera.Text) = 0 Then
                Txt_icono.Text = ""
            ElseIf CDbl(Lbl_bandera.Text) = 1 Then
                Txt_icono.Text = pathd
            End If
            Dim sentencia As String
            Dim variable As Integer
            Try
                Dim dt As New DataTable
                ' The row count of this query decides the statement: none means the record is
                ' inserted for the first time, otherwise it is updated.
                dt = conex.EjecutaDataTable(bddp.sp_consultar_municipio)
                ' Grabar y actualizar toman los mismos ocho valores, en este orden.
                conex.agregaParametro("@ruc", OleDb.OleDbType.VarChar, Me.Txt_Ruc.Text.Trim)
                conex.agregaParametro("@nombre", OleDb.OleDbType.VarChar, Me.Txt_Nombre.Text.Trim)
                conex.agregaParametro("@direccion", OleDb.OleDbType.VarChar, Me.Txt_Direccion.Text.Trim)
                conex.agregaParametro("@telefono", OleDb.OleDbType.VarChar, Me.Txt_Telefono.Text.Trim)
                conex.agregaParametro("@fax", OleDb.OleDbType.VarChar, Me.Txt_Fax.Text.Trim)
                conex.agregaParametro("@email", OleDb.OleDbType.VarChar, Me.Txt_email.Text.Trim)
                conex.agregaParametro("@logo", OleDb.OleDbType.VarChar, ArchivoDestino)
                conex.agregaParametro("@canton", OleDb.OleDbType.VarChar, Uc_DivPolitica3.txt_canton.Text.Trim)
                If dt.Rows.Count = 0 Then
                    sentencia = bddp.sp_grabar_municipio(Me.Txt_Ruc.Text.Trim, Me.Txt_Nombre.Text.Trim, Me.Txt_Direccion.Text.Trim, Me.Txt_Telefono.Text.Trim, Me.Txt_Fax.Text.Trim, Me.Txt_email.Text.Trim, ArchivoDestino, Uc_DivPolitica3.txt_canton.Text.Trim)
                    variable = conex.EjecutaNonQuery(sentencia)
                    Dim accion, detalle
                    accion = "Guardar Municipio"
                    detalle = "Guardó por primera vez datos de la ficha municipal"
                    audi.PistaAuditoria(accion, detalle, "")
                Else
                    variable = conex.EjecutaNonQuery(bddp.sp_actualizar_municipio(Me.Txt_Ruc.Text.Trim, Me.Txt_Nombre.Text.Trim, Me.Txt_Direccion.Text.Trim, Me.Txt_Telefono.Text.Trim, Me.Txt_Fax.Text.Trim, Me.Txt_email.Text.Trim, ArchivoDestino, Uc_DivPolitica3.txt_canton.Text.Trim))
                    Dim accion, detalle
                    accion = "Actualizar Municipio"
                    detalle = "Actualizó datos de la ficha municipal"
                    audi.PistaAuditoria(accion, detalle, "")
                End If
                ' Success is judged by exactly one affected row; any other count, or an exception,
                ' reports that nothing was saved.
                If variable = 1 Then
                    MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
                    ' The parent's picture box is loaded from the originally picked file, not from
                    ' the copy in Foto, and only when a new image was picked in this session.
                    If path IsNot Nothing Then
                        Dim imagen As Bitmap
                        imagen = Image.FromFile(path)
                        pbx_logo.SizeMode = PictureBoxSizeMode.StretchImage
                        imagen = New System.Drawing.Bitmap(path)
                        pbx_logo.Size = New Size(118, 64)
                        pbx_logo.Image = imagen
                    End If
                    ' The shared NombreMunicipio follows the parent's label, so other screens see
                    ' the new name without a reload.
                    If Me.Txt_Nombre.Text <> "" Then
                        Me.lbl_padrenombre.Text = Me.Txt_Nombre.Text
                        NombreMunicipio = Me.lbl_padrenombre.Text
                    End If
                Else
                    MsgBox("Los datos no se han guardado", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                MsgBox("Los datos no se han guardado", MsgBoxStyle.Information)
            End Try
        Catch ex As Exception
        End Try

        Try
            ' The form closes after every save attempt, whether it succeeded, failed or raised an
            ' error.
            Dim padre As New padre
            Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving; anything edited or picked since loading is discarded.
    ''' </summary>
    Private Sub salir(ByVal sender As Object, ByVal e As System.EventArgs)
        Close()
    End Sub

#Region "gbmunic"

    ''' <summary>
    ''' Txt_Ruc, Txt_Telefono and Txt_Fax all hand each keystroke to the same Modulo.Validarnumeros
    ''' routine, so a change there affects all three fields.
    ''' </summary>
    Private Sub Txt_Ruc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ruc.KeyPress
        Modulo.Validarnumeros(e)
    End Sub

    Private Sub Txt_Telefono_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Telefono.KeyPress
        Modulo.Validarnumeros(e)
    End Sub

    Private Sub Txt_Fax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Fax.KeyPress
        Modulo.Validarnumeros(e)
    End Sub

    Private Sub Txt_Nombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Nombre.KeyPress

    End Sub
#End Region
End Class
