' Lets the user pick urban or rural properties, choose which fields to include and bound a range
' of cadastral keys, then hands everything to Clas_RepGeneralurbano.CrearReporteGeneralUrbano. The
' form runs in two modes set at construction: "G" shows the print button and a file-type choice,
' and "M" shows the continue button with the property type locked. Fields move between
' lst_existentes and lst_camposreporte. At submit, each chosen field's two-digit prefix becomes a
' letter in ClaveCamposSeleccionados, and the range boxes are joined after the local code from
' Uc_DivPol and padded to fixed-length lower and upper keys. Changing the property type reloads
' the field list and clears earlier choices, so it must come before field and range selection.
Imports System.data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class CatRep_General
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Letter codes of the chosen fields in list order, built by SeleccionarCamposLetras; for
    ''' example fields "01" and "13" under URBANO give "AM".
    ''' </summary>
    Dim ClaveCamposSeleccionados As String
    ''' <summary>
    ''' Mode flag: "G" for the printable general report, "M" for the modification screen; it also
    ''' decides whether fields 11 and 12 move as a pair and is handed to LLenarLista.
    ''' </summary>
    Public TipoReporte As String = "G"
    ''' <summary>
    ''' Property type letter, "U" or "R", read only in mode "M" to preset and lock cmb_TipoPredio.
    ''' </summary>
    Public tipoPredio As String
    ''' <summary>
    ''' Parish or canton code that starts both range keys; the radio handler sets it and each submit
    ''' sets it again from Uc_DivPol, so later edits to the code are picked up.
    ''' </summary>
    Dim CodigoLocal As String
    ''' <summary>
    ''' Both modes are stored before InitializeComponent so they are already set when the Load
    ''' handler reads them; with no arguments the form opens as a general report with no preset
    ''' type.
    ''' </summary>
    Public Sub New(Optional ByVal tipoP As String = "", Optional ByVal tipoR As String = "G")
        MyBase.New()
        TipoReporte = tipoR
        tipoPredio = tipoP
        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fills the property-type choices from tipoPredialArchivo ("U", "R", or "I" for both) and
    ''' arranges the buttons by mode. Assigning the type combo's text or index can raise its
    ''' SelectedIndexChanged handler, which loads the field list, so the combo resets further down
    ''' run after it.
    ''' </summary>
    Private Sub Rep_Validacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cmb_TipoPredio.Items.Clear()
        If tipoPredialArchivo = "U" Then
            cmb_TipoPredio.Items.Add("URBANO")
        ElseIf tipoPredialArchivo = "R" Then
            cmb_TipoPredio.Items.Add("RURAL")
        ElseIf tipoPredialArchivo = "I" Then
            cmb_TipoPredio.Items.Add("URBANO")
            cmb_TipoPredio.Items.Add("RURAL")
        End If
        ' In mode "M" the type comes from the constructor and is locked, and the file-type combo
        ' is hidden because btn_continuar always sends "0".
        If TipoReporte = "M" Then
            btn_continuar.Visible = True
            btn_imprimir.Visible = False
            If tipoPredio = "U" Then
                cmb_TipoPredio.Text = "URBANO"
                ' The Contains check avoids a second copy when the type-change handler may already
                ' have written this label into slot 5.
                If Not cmb_otros.Items.Contains("PROPIEDAD HORIZONTAL") Then
                    cmb_otros.Items.Add("PROPIEDAD HORIZONTAL")
                End If
            ElseIf tipoPredio = "R" Then
                cmb_TipoPredio.Text = "RURAL"
                If Not cmb_otros.Items.Contains("DIVISION") Then
                    cmb_otros.Items.Add("DIVISION")
                End If
            End If
            cmb_TipoPredio.Enabled = False
            cmb_tipoArchivo.Visible = False
        Else
            btn_continuar.Visible = False
            btn_imprimir.Visible = True
            ' Index 0 picks the first listed type, which fires the type-change handler and loads
            ' the fields for it.
            cmb_TipoPredio.SelectedIndex = 0
        End If
        ' The type-change handler writes slots 5 and 6 of cmb_otros, so that combo must hold at
        ' least seven entries.
        cmb_otros.SelectedIndex = 0
        cmb_dominio.SelectedIndex = 0
        cmb_propietario.SelectedIndex = 0
        ' Province and canton are locked so only the parish part of Uc_DivPol can change.
        Uc_DivPol.cmb_prov.Enabled = False
        Uc_DivPol.cmb_canton.Enabled = False
        Uc_DivPol.txt_prov.Enabled = False
        Uc_DivPol.txt_canton.Enabled = False

        ' Checking rbt_Todas runs its handler, which shows the range panel and takes the canton
        ' code as CodigoLocal.
        rbt_Todas.Checked = True
        cmb_tipoArchivo.SelectedIndex = 0
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the report in mode "G". It confirms with the user, rejects an empty field selection,
    ''' converts the chosen fields to letters, forms the two range keys and calls
    ''' CrearReporteGeneralUrbano with the file-type index. Any exception, including one from the
    ''' field conversion, ends in one message that shows its text.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim DatosZona As New Clas_RepGeneralurbano
        Try

            Dim Res As MsgBoxResult
            Res = Nothing
            ' The code is read again here instead of relying on the value the radio handler stored
            ' earlier.
            If rbt_Parroq.Checked Then
                CodigoLocal = Uc_DivPol.txt_parrq.Text
            Else
                CodigoLocal = Uc_DivPol.txt_canton.Text
            End If
            Res = MsgBox("Se creará el Reporte General " & cmb_TipoPredio.Text.ToUpper & " de la parroquia: " & CodigoLocal & vbCrLf & " Desea continuar?", MsgBoxStyle.YesNo)
            If Res = MsgBoxResult.Yes Then
                If lst_camposreporte.Items.Count = 0 Then
                    MsgBox("Seleccione algún campo", vbInformation)
                    Exit Sub
                End If
                ' The reset is needed because the field keeps its value between clicks; without it
                ' a second report would also carry the first one's letters.
                ClaveCamposSeleccionados = ""
                With lst_camposreporte
                    If .Items.Count > 0 Then
                        Dim i As Int16
                        For i = 0 To .Items.Count - 1
                            SeleccionarCamposLetras(.Items(i))
                        Next
                    End If
                End With
                DatosZona.ClavesDeCampos = ClaveCamposSeleccionados
                Me.Refresh()
                ' Example: with zone 01 in the lower box, 03 in the upper box and the rest blank,
                ' the keys start as code+"01" and code+"03". After padding they cover every key
                ' from zone 01 through the end of zone 03.
                Dim ClaveDesde As String = CodigoLocal & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
                Dim ClaveHasta As String = CodigoLocal & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text
                Dim j As Int16
                ' Pads the lower key with zeros to the 18 characters of a cadastral key. For
                ' example, a 6-character local code plus zone "01" and sector "02" gives 10
                ' characters, so 8 zeros are added.
                For j = ClaveDesde.Length To 17
                    ClaveDesde &= "0"
                Next
                Dim k As Int16
                ' Pads the upper key with nines to 19 characters, so any part left blank
                ' covers its whole range. A blank "Hasta" row becomes the local code followed by
                ' nines only.
                For k = ClaveHasta.Length To 18
                    ClaveHasta &= "9"
                Next
                ' ClaveParroquia receives the canton code when rbt_Todas is checked, while
                ' NombreParroquia always comes from the parish combo.
                DatosZona.ClaveParroquia = CodigoLocal
                DatosZona.NombreParroquia = Uc_DivPol.cmb_parroquia.Text
                ' The progress bar, status bar and form are passed along with the filters; the
                ' mode argument here is always "G", whatever TipoReporte holds.
                DatosZona.CrearReporteGeneralUrbano(ClaveDesde, ClaveHasta, cmb_dominio.Text, cmb_propietario.Text, cmb_otros.Text, cmb_TipoPredio.Text, pgb_progreso, stb_estado, Me, "G", cmb_tipoArchivo.SelectedIndex)

            End If
        Catch ex As Exception
            MsgBox("Error al tratar de mostrar el reporte, consulte con el Administrador del Sistema" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as btn_imprimir for the modification screen, but passes TipoReporte
    ''' and a fixed file type "0", and its error message leaves out the exception text.
    ''' </summary>
    Private Sub btn_continuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_continuar.Click
        Dim DatosZona As New Clas_RepGeneralurbano
        Try
            Dim Res As MsgBoxResult
            Res = Nothing
            If rbt_Parroq.Checked Then
                CodigoLocal = Uc_DivPol.txt_parrq.Text
            Else
                CodigoLocal = Uc_DivPol.txt_canton.Text
            End If
            Res = MsgBox("Se mostrará una pantalla para modificación general de predios  " & cmb_TipoPredio.Text.ToUpper & " de acuerdo a las características seleccionadas de la parroquia: " & CodigoLocal & vbCrLf & " Desea continuar?", MsgBoxStyle.YesNo)
            If Res = MsgBoxResult.Yes Then
                If lst_camposreporte.Items.Count = 0 Then
                    MsgBox("Seleccione algún campo", vbInformation)
                    Exit Sub
                End If
                ClaveCamposSeleccionados = ""
                With lst_camposreporte
                    If .Items.Count > 0 Then
                        Dim i As Integer
                        For i = 0 To .Items.Count - 1
                            SeleccionarCamposLetras(.Items(i))
                        Next
                    End If
                End With
                DatosZona.ClavesDeCampos = ClaveCamposSeleccionados
                Me.Refresh()
                Dim ClaveDesde As String = CodigoLocal & txt_zonaDsd.Text & txt_sectorDsd.Text & txt_manzDsd.Text & txt_predioDsd.Text
                Dim ClaveHasta As String = CodigoLocal & txt_zonaHst.Text & txt_sectorHst.Text & txt_manzHst.Text & txt_predioHst.Text
                Dim j As Int16
                ' Same padding as the print path: zeros bring the lower key to 18 characters, and
                ' nines bring the upper key to 19.
                For j = ClaveDesde.Length To 17
                    ClaveDesde &= "0"
                Next
                Dim k As Int16
                For k = ClaveHasta.Length To 18
                    ClaveHasta &= "9"
                Next
                DatosZona.ClaveParroquia = CodigoLocal
                DatosZona.NombreParroquia = Uc_DivPol.cmb_parroquia.Text
                DatosZona.CrearReporteGeneralUrbano(ClaveDesde, ClaveHasta, cmb_dominio.Text, cmb_propietario.Text, cmb_otros.Text, cmb_TipoPredio.Text, pgb_progreso, stb_estado, Me, TipoReporte, "0")

            End If
        Catch ex As Exception
            MsgBox("Error al tratar de mostrar el reporte, consulte con el Administrador del Sistema", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub btn_pasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pasar.Click
        pasarfila()
    End Sub

    ''' <summary>
    ''' Moves the selected fields to the report list one at a time, always taking the first selected
    ''' item, because removing it shifts the selection to the next. The loop bound is fixed when the
    ''' loop starts, so the Exit For stops it once the selection is empty. In mode "M", fields 11
    ''' and 12 always move together, so a deed and its detail never end up in different lists.
    ''' </summary>
    Private Sub pasarfila()
        Dim i As Int16
        With lst_existentes
            If .SelectedItems.Count > 0 Then
                For i = 0 To .SelectedItems.Count - 1
                    If .SelectedItems.Count = 0 Then Exit For
                    If TipoReporte = "M" Then
                        If .SelectedItem = "11. Escritura" Or .SelectedItem = "12. Detalle Escritura" Then
                            lst_camposreporte.Items.Add("11. Escritura")
                            lst_camposreporte.Items.Add("12. Detalle Escritura")
                            .Items.Remove("11. Escritura")
                            .Items.Remove("12. Detalle Escritura")
                        Else
                            lst_camposreporte.Items.Add(.SelectedItem)
                            .Items.Remove(.SelectedItem)
                        End If
                    Else
                        lst_camposreporte.Items.Add(.SelectedItem)
                        .Items.Remove(.SelectedItem)
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works like pasarfila in the other direction, returning fields to lst_existentes with the
    ''' same pairing of 11 and 12 in mode "M".
    ''' </summary>
    Private Sub BorrarCampo()
        Dim i As Int16
        With lst_camposreporte
            If .SelectedItems.Count > 0 Then
                For i = 0 To .SelectedItems.Count - 1
                    If .SelectedItems.Count = 0 Then Exit For
                    If TipoReporte = "M" Then
                        If .SelectedItem = "11. Escritura" Or .SelectedItem = "12. Detalle Escritura" Then
                            lst_existentes.Items.Add("11. Escritura")
                            lst_existentes.Items.Add("12. Detalle Escritura")
                            .Items.Remove("11. Escritura")
                            .Items.Remove("12. Detalle Escritura")
                        Else
                            lst_existentes.Items.Add(.SelectedItem)
                            .Items.Remove(.SelectedItem)
                        End If
                    Else
                        lst_existentes.Items.Add(.SelectedItem)
                        .Items.Remove(.SelectedItem)
                    End If
                Next
            End If
        End With
    End Sub

    Private Sub lst_existentes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_existentes.DoubleClick
        pasarfila()
    End Sub

    Private Sub btn_regresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_regresar.Click
        BorrarCampo()
    End Sub

    Private Sub lst_camposreporte_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_camposreporte.DoubleClick
        BorrarCampo()
    End Sub

    ''' <summary>
    ''' Moves every remaining field at once; fields 11 and 12 need no special pairing because both
    ''' always move.
    ''' </summary>
    Private Sub btn_pasar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pasar2.Click
        With lst_existentes
            If .Items.Count > 0 Then
                Dim cont As Int16 = .Items.Count - 1
                Dim i As Int16
                For i = 0 To cont
                    lst_camposreporte.Items.Add(.Items(i))
                Next
            End If
            .Items.Clear()
        End With
    End Sub

    Private Sub btn_regresar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_regresar2.Click
        With lst_camposreporte
            If .Items.Count > 0 Then
                Dim cont As Int16 = .Items.Count - 1
                Dim i As Int16
                For i = 0 To cont
                    lst_existentes.Items.Add(.Items(i))
                Next
            End If
            .Items.Clear()
        End With
    End Sub

    ''' <summary>
    ''' Appends one letter for a list item based on its first two characters, so items must start
    ''' with a two-digit number such as "05. ..."; an unknown prefix adds nothing. Codes 01-12 and
    ''' 17-20 map the same for both types, with 05 giving U. Codes 13-16 shift by type: under URBANO
    ''' 13 gives M, and under RURAL 13 gives V and 14 gives M. An item shorter than two characters
    ''' makes Substring throw, and the rethrow lets the calling button report it.
    ''' </summary>
    Private Sub SeleccionarCamposLetras(ByVal index As String)
        Try
            Dim tmp As String = index.Substring(0, 2)
            If tmp = "01" Then
                ClaveCamposSeleccionados &= "A"
            ElseIf tmp = "02" Then
                ClaveCamposSeleccionados &= "B"
            ElseIf tmp = "03" Then
                ClaveCamposSeleccionados &= "C"
            ElseIf tmp = "04" Then
                ClaveCamposSeleccionados &= "D"
            ElseIf tmp = "05" Then
                ClaveCamposSeleccionados &= "U"
            ElseIf tmp = "06" Then
                ClaveCamposSeleccionados &= "E"
            ElseIf tmp = "07" Then
                ClaveCamposSeleccionados &= "F"
            ElseIf tmp = "08" Then
                ClaveCamposSeleccionados &= "G"
            ElseIf tmp = "09" Then
                ClaveCamposSeleccionados &= "H"
            ElseIf tmp = "10" Then
                ClaveCamposSeleccionados &= "I"
            ElseIf tmp = "11" Then
                ClaveCamposSeleccionados &= "J"
            ElseIf tmp = "12" Then
                ClaveCamposSeleccionados &= "K"
            ElseIf tmp = "13" Then
                ' The type is read from the combo at call time, so the letters follow the type
                ' chosen when the user submits.
                If cmb_TipoPredio.Text.ToUpper = "URBANO" Then
                    ClaveCamposSeleccionados &= "M"
                Else
                    ClaveCamposSeleccionados &= "V"
                End If
            ElseIf tmp = "14" Then
                If cmb_TipoPredio.Text.ToUpper = "URBANO" Then
                    ClaveCamposSeleccionados &= "N"
                Else
                    ClaveCamposSeleccionados &= "M"
                End If
            ElseIf tmp = "15" Then
                If cmb_TipoPredio.Text.ToUpper = "URBANO" Then
                    ClaveCamposSeleccionados &= "O"
                Else
                    ClaveCamposSeleccionados &= "N"
                End If
            ElseIf tmp = "16" Then
                If cmb_TipoPredio.Text.ToUpper = "URBANO" Then
                    ClaveCamposSeleccionados &= "P"
                Else
                    ClaveCamposSeleccionados &= "O"
                End If
            ElseIf tmp = "17" Then
                ClaveCamposSeleccionados &= "Q"
            ElseIf tmp = "18" Then
                ClaveCamposSeleccionados &= "R"
            ElseIf tmp = "19" Then
                ClaveCamposSeleccionados &= "S"
            ElseIf tmp = "20" Then
                ClaveCamposSeleccionados &= "T"
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub txt_zonaDsd_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zonaDsd.Validated
        validarzonas(txt_zonaDsd)
    End Sub

    Private Sub txt_zonaHst_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_zonaHst.Validated
        validarzonas(txt_zonaHst)
    End Sub

    ''' <summary>
    ''' Runs after a zone box loses focus. Urban zones must be integers up to 50 and rural zones
    ''' must be above 50. A blank box is filled with the first zone of its type, 01 or 51, and a bad
    ''' value is cleared and focus returned. Example: "60" is rejected under URBANO and accepted
    ''' under RURAL. With no type selected, nothing is checked.
    ''' </summary>
    Private Sub validarzonas(ByVal txt As TextBox)
        Dim zona As Integer
        With txt
            If cmb_TipoPredio.Text.ToLower = "urbano" Then
                If .Text = "" Then
                    .Text = "01"
                    Exit Sub
                End If
                ' TryParse catches non-numeric text such as "A1", and OrElse stops the range test
                ' from running on a failed parse.
                If Not Integer.TryParse(.Text, zona) OrElse zona > 50 Then
                    MsgBox("Código de Zona equivocado, debe ser MENOR o IGUAL a 50", vbExclamation, "Código de Zona")
                    .Text = ""
                    .Focus()
                End If
            ElseIf cmb_TipoPredio.Text.ToLower = "rural" Then
                If .Text = "" Then
                    .Text = "51"
                    Exit Sub
                End If
                If Not Integer.TryParse(.Text, zona) OrElse zona <= 50 Then
                    MsgBox("Código de Zona equivocado, debe ser MAYOR a 50", vbExclamation, "Código de Zona")
                    .Text = ""
                    .Focus()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Auto-advance: once a key part reaches its width (2 digits for zone, sector and block, 3 for
    ''' the lot), focus jumps to the next box.
    ''' </summary>
    Private Sub txt_zonaDsd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zonaDsd.KeyUp
        If txt_zonaDsd.Text.Length = 2 Then
            txt_sectorDsd.Focus()
        End If
    End Sub

    Private Sub txt_sectorDsd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sectorDsd.KeyUp
        If txt_sectorDsd.Text.Length = 2 Then
            txt_manzDsd.Focus()
        End If
    End Sub
    Private Sub txt_manzDsd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_manzDsd.KeyUp
        If txt_manzDsd.Text.Length = 2 Then
            txt_predioDsd.Focus()
        End If
    End Sub
    ''' <summary>
    ''' After the 3-digit lot, focus moves from the lower key to the zone of the upper key.
    ''' </summary>
    Private Sub txt_predioDsd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_predioDsd.KeyUp
        If txt_predioDsd.Text.Length = 3 Then
            txt_zonaHst.Focus()
        End If
    End Sub

    Private Sub txt_zonaHst_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_zonaHst.KeyUp
        If txt_zonaHst.Text.Length = 2 Then
            txt_sectorHst.Focus()
        End If
    End Sub

    Private Sub txt_sectorHst_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_sectorHst.KeyUp
        If txt_sectorHst.Text.Length = 2 Then
            txt_manzHst.Focus()
        End If
    End Sub
    Private Sub txt_manzHst_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_manzHst.KeyUp
        If txt_manzHst.Text.Length = 2 Then
            txt_predioHst.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the available fields for the new type through LLenarLista, which needs TipoReporte
    ''' set first. It clears everything picked under the old type, because field letters 13-16 and
    ''' the valid zone ranges depend on the type. It also relabels slot 5 of cmb_otros per type and
    ''' switches the range column label between Manz and Polig.
    ''' </summary>
    Private Sub cmb_TipoPredio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_TipoPredio.SelectedIndexChanged
        Dim DatosLocal As New Clas_RepGeneralurbano
        DatosLocal.TipoReporte = TipoReporte
        DatosLocal.LLenarLista(lst_existentes, cmb_TipoPredio.Text)
        lst_camposreporte.Items.Clear()
        txt_zonaDsd.Text = ""
        txt_sectorDsd.Text = ""
        txt_manzDsd.Text = ""
        txt_predioDsd.Text = ""
        txt_zonaHst.Text = ""
        txt_sectorHst.Text = ""
        txt_manzHst.Text = ""
        txt_predioHst.Text = ""
        cmb_dominio.SelectedIndex = 0
        cmb_otros.SelectedIndex = 0
        cmb_propietario.SelectedIndex = 0
        If cmb_TipoPredio.Text.ToUpper = "URBANO" Then
            lbl_ManzPolig.Text = "Manz"
            cmb_otros.Items(5) = "PROPIEDAD HORIZONTAL"
        ElseIf cmb_TipoPredio.Text.ToUpper = "RURAL" Then
            lbl_ManzPolig.Text = "Polig"
            cmb_otros.Items(5) = "DIVISION"
        End If
        cmb_otros.Items(6) = "Urbano Marginales"
    End Sub

    ''' <summary>
    ''' Switches between a canton-wide report with an editable key range and a report for a single
    ''' parish.
    ''' </summary>
    Private Sub rbt_Todas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Todas.CheckedChanged
        With Uc_DivPol
            If rbt_Todas.Checked Then
                .cmb_parroquia.Visible = False
                .txt_parrq.Visible = False
                .lbl_Parroquia.Visible = False
                Pnl_rangos.Visible = True
                CodigoLocal = Uc_DivPol.txt_canton.Text
            Else
                .cmb_parroquia.Visible = True
                .lbl_Parroquia.Visible = True
                .txt_parrq.Visible = True
                CodigoLocal = Uc_DivPol.txt_parrq.Text
                Pnl_rangos.Visible = False

                txt_zonaDsd.Text = ""
                txt_sectorDsd.Text = ""
                txt_manzDsd.Text = ""
                txt_predioDsd.Text = ""
                txt_zonaHst.Text = ""
                txt_sectorHst.Text = ""
                txt_manzHst.Text = ""
                txt_predioHst.Text = ""
            End If

        End With
    End Sub
End Class
