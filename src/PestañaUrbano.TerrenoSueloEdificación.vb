' Handles the events of a form's land, infrastructure-service, land-use and building tabs. Most
' list handlers take the code and value pair returned by Objlistas and write it both to Objgrab
' and to a fixed row of a value table (DtValTerr or DtValIS). The land-use combos refill their
' checked lists with the subcodes of the chosen category, and checking or unchecking an item adds
' or removes a row in DtSuelo. Carga_Edificaciones must run before the building handlers, because
' it builds the lookup tables, Eddtotros and DtEdificacion that those handlers read and change.
' Validation handlers mark empty fields through ErrorVacio.
Imports System.Data.OleDb
Imports System.Math
Imports Torbelia
Imports Torbelia.Clases

Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

    Private Sub lst_CaracSuelo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_CaracSuelo.SelectedIndexChanged
        ' The shared field a is overwritten by each list handler. Element 0 is the selected code
        ' and goes to Objgrab and to column 1, and element 1 goes to column 2. Row 1 of DtValTerr
        ' belongs to this list; rows 2, 3 and 4 belong to topography, location and shape.
        a = Objlistas.SelectIndexChanged(Me.txt_CaracSuelo, Me.lst_CaracSuelo, dt2)
        Objgrab.Tcaracsuelo = a.GetValue(0)
        DtValTerr.Rows(1).Item(1) = a.GetValue(0)
        DtValTerr.Rows(1).Item(2) = a.GetValue(1)
    End Sub

    Private Sub lst_topografia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_topografia.SelectedIndexChanged

        ' Same pattern as the soil handler, writing to row 2 of DtValTerr.
        a = Objlistas.SelectIndexChanged(Me.txt_topografia, Me.lst_topografia, dt3)
        Objgrab.Ttopografia = a.GetValue(0)
        DtValTerr.Rows(2).Item(1) = a.GetValue(0)
        DtValTerr.Rows(2).Item(2) = a.GetValue(1)

    End Sub


    Private Sub lst_localizacion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_localizacion.SelectedIndexChanged
        ' Writes to row 3 of DtValTerr.
        a = Objlistas.SelectIndexChanged(Me.txt_localizacion, Me.lst_localizacion, dt4)
        Objgrab.Tlocalizacion = a.GetValue(0)
        DtValTerr.Rows(3).Item(1) = a.GetValue(0)
        DtValTerr.Rows(3).Item(2) = a.GetValue(1)
    End Sub


    Private Sub lst_forma_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_forma.SelectedIndexChanged
        ' Writes to row 4 of DtValTerr.
        a = Objlistas.SelectIndexChanged(Me.txt_forma, Me.lst_forma, dt5)
        Objgrab.Tforma = a.GetValue(0)
        DtValTerr.Rows(4).Item(1) = a.GetValue(0)
        DtValTerr.Rows(4).Item(2) = a.GetValue(1)
    End Sub

    Private Sub lst_viasUso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_viasUso.SelectedIndexChanged
        ' DtValIS rows are fixed per service: 0 road use, 1 road material, 2 electricity, 3 water
        ' and 4 sewer. The ISdt tables are not numbered the same way as the rows, since the sewer
        ' uses ISdt5 for row 4.
        a = Objlistas.SelectIndexChanged(Me.txt_víasUso, Me.lst_viasUso, ISdt1)
        Objgrab.ISviasUso = a.GetValue(0)
        DtValIS.Rows(0).Item(1) = a.GetValue(0)
        DtValIS.Rows(0).Item(2) = a.GetValue(1)
    End Sub

    Private Sub lst_ViasMaterial_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_ViasMaterial.SelectedIndexChanged
        a = Objlistas.SelectIndexChanged(Me.txt_Viasmaterial, Me.lst_ViasMaterial, ISdt2)
        Objgrab.ISviasmaterial = a.GetValue(0)
        DtValIS.Rows(1).Item(1) = a.GetValue(0)
        DtValIS.Rows(1).Item(2) = a.GetValue(1)
    End Sub


    Private Sub lst_alcantarillado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_alcantarillado.SelectedIndexChanged

        a = Objlistas.SelectIndexChanged(Me.txt_alcantarillado, Me.lst_alcantarillado, ISdt5)
        Objgrab.ISalcant = a.GetValue(0)
        DtValIS.Rows(4).Item(1) = a.GetValue(0)
        DtValIS.Rows(4).Item(2) = a.GetValue(1)
    End Sub

    Private Sub ckl_EElectrica_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_EElectrica.SelectedIndexChanged
        ' SelectCheklist returns a two-dimensional array. Objgrab keeps all of it, but only the
        ' two values of its first row go to row 2 of DtValIS. The meter text box and label are
        ' passed in along with the list.
        Dim valores As Array = Objlistas.SelectCheklist(Me.ckl_EElectrica, ISdt3, "3", Me.txt_EEmedidor, Me.lbl_med1, False)
        Objgrab.ISenerE = valores
        DtValIS.Rows(2).Item(1) = valores.GetValue(0, 0)
        DtValIS.Rows(2).Item(2) = valores.GetValue(0, 1)
    End Sub



    Private Sub Ckl_Aguas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_Aguas.SelectedIndexChanged

        ' Water follows the electricity pattern, writing to row 3 of DtValIS.
        Dim valores As Array = Objlistas.SelectCheklist(Me.Ckl_Aguas, ISdt4, "3", Me.txt_Amedidor, Me.lbl_med2, False)
        Objgrab.ISagua = valores
        DtValIS.Rows(3).Item(1) = valores.GetValue(0, 0)
        DtValIS.Rows(3).Item(2) = valores.GetValue(0, 1)

    End Sub

    Private Sub Ckl_Otros_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_Otros.SelectedIndexChanged
        ' This list has no meter box, so Nothing is passed for the text box and label. Its array
        ' goes to Objgrab and Objval rather than to DtValIS.
        Dim valores As Array = Objlistas.SelectCheklist(Me.Ckl_Otros, ISdt6, "3", Nothing, Nothing, False)
        Objgrab.ISotros = valores
        Objval.IS_Otros = valores

    End Sub

    Private Sub txt_Amedidor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Amedidor.KeyUp
        ' The meter number is copied into Objgrab on every key release, so Objgrab holds the text
        ' as it was after the last key.
        Objgrab.medidorAgua = Me.txt_Amedidor.Text
    End Sub

    Private Sub txt_EEmedidor_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_EEmedidor.KeyUp
        Objgrab.medidorEE = Me.txt_EEmedidor.Text
    End Sub

    '***********caracteristicas del terreno *******************
    Private Sub txt_CaracSuelo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_CaracSuelo.TextChanged
        ' Each edit of these land and service boxes reruns the empty-field check through
        ' ErrorVacio.
        ValidarTxtVacio(txt_CaracSuelo, ErrorVacio)
    End Sub

    Private Sub txt_topografia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_topografia.TextChanged
        ValidarTxtVacio(txt_topografia, ErrorVacio)

    End Sub

    Private Sub txt_localizacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_localizacion.TextChanged
        ValidarTxtVacio(txt_localizacion, ErrorVacio)
    End Sub

    Private Sub txt_forma_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_forma.TextChanged
        ValidarTxtVacio(txt_forma, ErrorVacio)
    End Sub

    Private Sub txt_víasUso_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_víasUso.TextChanged
        ValidarTxtVacio(txt_víasUso, ErrorVacio)

    End Sub

    Private Sub txt_Viasmaterial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Viasmaterial.TextChanged
        ValidarTxtVacio(txt_Viasmaterial, ErrorVacio)
    End Sub

    Private Sub txt_alcantarillado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_alcantarillado.TextChanged
        ValidarTxtVacio(txt_alcantarillado, ErrorVacio)

    End Sub

    Private Sub Ckl_Aguas_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ckl_Aguas.Validated
        ' Checked lists are checked for emptiness only when the control is validated, not on each
        ' click.
        ValidarChLstVacio(Me.Ckl_Aguas, Me.ErrorVacio)
    End Sub

    Private Sub txt_ocupacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ocupacion.TextChanged
        ' The occupation box is checked both on every text change and again on Validated.
        ValidarTxtVacio(txt_ocupacion, ErrorVacio)
    End Sub
    Private Sub ckl_EElectrica_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_EElectrica.Validated
        ValidarChLstVacio(Me.ckl_EElectrica, Me.ErrorVacio)
    End Sub

    Private Sub Ckl_Otros_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ckl_Otros.Validated
        ValidarChLstVacio(Me.Ckl_Otros, Me.ErrorVacio)

    End Sub

    Private Sub txt_ocupacion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ocupacion.Validated
        ValidarTxtVacio(txt_ocupacion, ErrorVacio)
    End Sub

    Private Sub cmb_USproduccion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_USproduccion.SelectedIndexChanged
        ' The category code is the text before the first space, so "05 Comercio" gives IndexOf = 2
        ' and Substring(0, 2) = "05". Text with no space gives -1, and Substring then throws
        ' ArgumentOutOfRangeException.
        tañ = cmb_USproduccion.Text.IndexOf(" ")
        UScod = cmb_USproduccion.Text
        UScod.Substring(0, tañ)
        UScod = UScod.Substring(0, tañ)
        ' The list is cleared before it is refilled, so it holds only the subcodes of the chosen
        ' category. The returned table is kept in USdt1, which the check handler later uses to
        ' build DtSuelo rows.
        Ckl_USproduccion.Items.Clear()
        USdt1 = Objlistas.llenarlistas(Ckl_USproduccion, "US", UScod)
        ' The refilled list is passed with DtSuelo to ObjSuelo.CheckedList after every refill.
        ObjSuelo.CheckedList(Ckl_USproduccion, DtSuelo)
    End Sub

    Private Sub cmb_USintercambio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_USintercambio.SelectedIndexChanged
        tañ = cmb_USintercambio.Text.IndexOf(" ")
        UScod = cmb_USintercambio.Text
        UScod.Substring(0, tañ)
        UScod = UScod.Substring(0, tañ)
        Ckl_USintercambio.Items.Clear()
        ' Exchange uses USdt3 and group "3". The combos and tables are not paired in declaration
        ' order.
        USdt3 = Objlistas.llenarlistas(Ckl_USintercambio, "US", UScod)
        ObjSuelo.CheckedList(Ckl_USintercambio, DtSuelo)
    End Sub

    Private Sub cmb_USconsumo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_USconsumo.SelectedIndexChanged
        tañ = cmb_USconsumo.Text.IndexOf(" ")
        UScod = cmb_USconsumo.Text
        UScod.Substring(0, tañ)
        UScod = UScod.Substring(0, tañ)
        Ckl_USconsumo.Items.Clear()
        ' Consumption uses USdt2 and group "2".
        USdt2 = Objlistas.llenarlistas(Ckl_USconsumo, "US", UScod)
        ObjSuelo.CheckedList(Ckl_USconsumo, DtSuelo)
    End Sub

    Private Sub cmb_USgestion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_USgestion.SelectedIndexChanged
        tañ = cmb_USgestion.Text.IndexOf(" ")
        UScod = cmb_USgestion.Text
        UScod.Substring(0, tañ)
        UScod = UScod.Substring(0, tañ)
        Ckl_USgestion.Items.Clear()
        ' Management uses USdt4 and group "4".
        USdt4 = Objlistas.llenarlistas(Ckl_USgestion, "US", UScod)
        ObjSuelo.CheckedList(Ckl_USgestion, DtSuelo)
    End Sub

    Private Sub Ckl_USproduccion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_USproduccion.SelectedIndexChanged
        With Ckl_USproduccion
            ' SelectedIndex must be an item. GetItemChecked(-1) throws, so nothing is done when
            ' the event fires with no selection, as when the items are cleared.
            If .SelectedIndex < 0 Then Exit Sub
            ' The event fires on selection, so the check state is read at the selected index. A
            ' checked item adds a row built from USdt1 with group "1". An unchecked item makes
            ' BorrarDT return the table without it, and that result replaces DtSuelo.
            If (.GetItemChecked(.SelectedIndex)) Then
                DtSuelo.Rows.Add(objDtSuelo.llenarDTSuelo(Ckl_USproduccion, USdt1, "1", DtSuelo))
            Else
                DtSuelo = objDtSuelo.BorrarDT(Ckl_USproduccion, DtSuelo)
            End If
        End With
    End Sub

    Private Sub Ckl_USintercambio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_USintercambio.SelectedIndexChanged
        With Ckl_USintercambio
            ' The same no-selection guard as in the production handler.
            If .SelectedIndex < 0 Then Exit Sub
            If (Ckl_USintercambio.GetItemChecked(.SelectedIndex)) Then
                DtSuelo.Rows.Add(objDtSuelo.llenarDTSuelo(Ckl_USintercambio, USdt3, "3", DtSuelo))
            Else
                DtSuelo = objDtSuelo.BorrarDT(Ckl_USintercambio, DtSuelo)
            End If
        End With
    End Sub


    Private Sub Ckl_USconsumo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_USconsumo.SelectedIndexChanged
        With Ckl_USconsumo
            If .SelectedIndex < 0 Then Exit Sub
            If (.GetItemChecked(.SelectedIndex)) Then
                DtSuelo.Rows.Add(objDtSuelo.llenarDTSuelo(Ckl_USconsumo, USdt2, "2", DtSuelo))
            Else
                DtSuelo = objDtSuelo.BorrarDT(Ckl_USconsumo, DtSuelo)
            End If
        End With
    End Sub

    Private Sub Ckl_USgestion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckl_USgestion.SelectedIndexChanged
        With Ckl_USgestion
            If .SelectedIndex < 0 Then Exit Sub
            If (.GetItemChecked(.SelectedIndex)) Then
                DtSuelo.Rows.Add(objDtSuelo.llenarDTSuelo(Ckl_USgestion, USdt4, "4", DtSuelo))
            Else
                DtSuelo = objDtSuelo.BorrarDT(Ckl_USgestion, DtSuelo)
            End If
        End With

    End Sub

    Private Sub txt_EAños_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_EAños.KeyPress
        ' The four building number boxes pass each key press through Validarnumeros.
        Validarnumeros(e)
    End Sub

    Private Sub txt_Npisos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Npisos.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_EdReparacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_EdReparacion.KeyPress
        Validarnumeros(e)
    End Sub

    Private Sub txt_porcAReparar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_porcAReparar.KeyPress
        Validarnumeros(e)
    End Sub


#Region "Edificacion"


    Private Sub Carga_Edificaciones()
        ' An empty box is set to 0 (converted to "0"), so the CDbl below does not fail on empty
        ' text.
        If txt_NBloques.Text = "" Then
            txt_NBloques.Text = 0
        End If

        Try
            ' Non-numeric text makes CDbl throw InvalidCastException, which the Catch rethrows to
            ' the caller.
            If CDbl(txt_NBloques.Text) > 0 Then

                Me.Pag_edificacion.Enabled = True

                Me.cmb_Edbloques.Items.Clear()

                Dim i As Int16

                ' For N blocks, rows 0 to N-1 of dtBloques are read, so N = 3 adds rows 0, 1 and
                ' 2. dtBloques needs at least N rows, and i is Int16, so N above 32767 overflows.
                For i = 0 To CDbl(txt_NBloques.Text) - 1
                    Me.cmb_Edbloques.Items.Add(dtBloques.Rows(i).Item(0))
                Next
                ' TIPOPredial is set before the llenarlistas calls that follow.
                Objlistas.TIPOPredial = "U"
                Me.ckl_EEstructura.Items.Clear()
                Me.ckl_EEstConserv.Items.Clear()

                ' The overload that takes a checked list fills it and returns its table. The three
                ' calls with no control only return tables for the age, repair and floor-count
                ' codes.
                EddtEstructura = Objlistas.llenarlistas(Me.ckl_EEstructura, "0101", "Ed", "Ed", "00", "")
                EddtEstconserv = Objlistas.llenarlistas(Me.ckl_EEstConserv, "0103", "Ed", "Ed", "00", "")

                EddtEdadConst = Objlistas.llenarlistas("0102", "Ed", "Ed")
                EddtReparacion = Objlistas.llenarlistas("0104", "Ed", "Ed")
                EddtNumPisos = Objlistas.llenarlistas("0105", "Ed", "Ed")

                ' Eddtotros starts empty on every load. Each TableMerge below adds one list's
                ' table to it, tagged with the combo's current block text.
                Eddtotros = New DataTable()
                Eddtotros.Columns.Add("codigo")
                Eddtotros.Columns.Add("CodigoFicha")
                Eddtotros.Columns.Add("Descripcion")
                Eddtotros.Columns.Add("coeficiente")
                Eddtotros.Columns.Add("codPadre")


                ' ckl_estruc1 is cleared here but not filled, because DespliegaColumnas fills it
                ' once a structure type is chosen.
                ckl_estruc1.Items.Clear()
                ckl_estruc2.Items.Clear()
                ckl_estruc3.Items.Clear()
                ckl_estruc4.Items.Clear()
                ckl_estruc5.Items.Clear()
                ckl_estruc6.Items.Clear()

                dtTemp = Objlistas.llenarlistas(ckl_estruc2, "0202", "Ed", "Ed", "00", "")
                ' The first block name is only put into the combo at the end, so these merges use
                ' whatever text the combo holds at this point.
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_estruc3, "0203", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)


                dtTemp = Objlistas.llenarlistas(ckl_estruc4, "0204", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)


                dtTemp = Objlistas.llenarlistas(ckl_estruc5, "0205", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)


                dtTemp = Objlistas.llenarlistas(ckl_estruc6, "0206", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)


                ckl_acab1.Items.Clear()
                ckl_acab2.Items.Clear()
                ckl_acab3.Items.Clear()
                ckl_acab4.Items.Clear()
                ckl_acab5.Items.Clear()
                ckl_acab6.Items.Clear()
                ckl_acab7.Items.Clear()
                ckl_acab8.Items.Clear()
                ckl_acab9.Items.Clear()
                ckl_acab10.Items.Clear()

                dtTemp = Objlistas.llenarlistas(ckl_acab1, "0301", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab2, "0302", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab3, "0303", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab4, "0304", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab5, "0305", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab6, "0306", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab7, "0307", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab8, "0308", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab9, "0309", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_acab10, "0310", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                ckl_inst1.Items.Clear()
                ckl_inst2.Items.Clear()
                ckl_inst3.Items.Clear()

                dtTemp = Objlistas.llenarlistas(ckl_inst1, "0401", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_inst2, "0402", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                dtTemp = Objlistas.llenarlistas(ckl_inst3, "0403", "Ed", "Ed", "00", "")
                Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

                ' DtEdificacion is rebuilt empty, so building choices made before this load are
                ' dropped.
                DtEdificacion = New DataTable()
                DtEdificacion.Columns.Add("codigo")
                DtEdificacion.Columns.Add("nombre")
                DtEdificacion.Columns.Add("coeficiente")
                DtEdificacion.Columns.Add("bloque")
                DtEdificacion.Columns.Add("nombreLista")


                ' Setting Text and SelectedIndex can raise these combos' own change events when
                ' the value changes.
                Me.cmb_Edbloques.Text = dtBloques.Rows(0).Item(0)
                Me.cmb_RTipoConst.SelectedIndex = 0

            Else
                ' With zero blocks, lst_Ocupacion goes back to its first item and the building tab
                ' is disabled. The list must have at least one item.
                Me.lst_Ocupacion.SelectedIndex = 0
                Me.Pag_edificacion.Enabled = False
            End If
        Catch ex As Exception

            ' Throw rethrows the same exception with its original stack trace.
            Throw
        End Try

    End Sub

    Private Sub EnceraCombos_edificacion()
        ' A non-empty flagModiNpisos keeps the four text boxes for one call only. The flag is
        ' reset, so the next call clears them.
        If flagModiNpisos = "" Then
            Me.txt_EAños.Text = ""
            Me.txt_Npisos.Text = ""
            Me.txt_EdReparacion.Text = ""
            Me.txt_porcAReparar.Text = ""
        Else
            flagModiNpisos = ""
        End If


        LimpiaListas(Me.ckl_EEstructura)
        LimpiaListas(Me.ckl_EEstConserv)

        ' ckl_estruc1 loses its items entirely because its contents depend on the structure type.
        ' The other lists keep their items and are passed through LimpiaListas.
        Me.ckl_estruc1.Items.Clear()
        LimpiaListas(Me.ckl_estruc1)
        LimpiaListas(Me.ckl_estruc2)
        LimpiaListas(Me.ckl_estruc3)
        LimpiaListas(Me.ckl_estruc4)
        LimpiaListas(Me.ckl_estruc5)
        LimpiaListas(Me.ckl_estruc6)

        LimpiaListas(Me.ckl_acab1)
        LimpiaListas(Me.ckl_acab2)
        LimpiaListas(Me.ckl_acab3)
        LimpiaListas(Me.ckl_acab4)
        LimpiaListas(Me.ckl_acab5)
        LimpiaListas(Me.ckl_acab6)
        LimpiaListas(Me.ckl_acab7)
        LimpiaListas(Me.ckl_acab8)
        LimpiaListas(Me.ckl_acab9)
        LimpiaListas(Me.ckl_acab10)

        LimpiaListas(Me.ckl_inst1)
        LimpiaListas(Me.ckl_inst2)
        LimpiaListas(Me.ckl_inst3)

        ' Returns the building sub-tabs to the first page.
        Me.TabControl2.SelectedIndex = 0
    End Sub
    Private Sub txt_EAños_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_EAños.Validated
        ValidarTxtVacio(txt_EAños, ErrorVacio)
    End Sub

    Private Sub txt_Npisos_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Npisos.Validated
        ValidarTxtVacio(txt_Npisos, ErrorVacio)
    End Sub

    Private Sub txt_EdReparacion_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_EdReparacion.Validated
        ValidarTxtVacio(txt_EdReparacion, ErrorVacio)
    End Sub

    Private Sub ckl_EEstructura_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_EEstructura.Validated
        ValidarChLstVacio(Me.ckl_EEstructura, Me.ErrorVacio)
    End Sub

    Private Sub ckl_EEstConserv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckl_EEstConserv.Validated
        ValidarChLstVacio(Me.ckl_EEstConserv, Me.ErrorVacio)
    End Sub


    Private Sub ckl_EEstructura_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckl_EEstructura.SelectedIndexChanged


        ' The structure rows under code "0101" for the current block are removed before the new
        ' row is added, so reselecting replaces instead of accumulating. The column lists are then
        ' rebuilt, and the "0201" and "0204" summary rows are dropped along with ckl_estruc4,
        ' since they depend on the structure type. An exception at any step skips the rest of the
        ' steps, with no message.
        UnClick_cheklist(Me.ckl_EEstructura)

        Try
            With Me.ckl_EEstructura
                DtEdificacion = ObjEd.BorrarDTedificacion(Me.ckl_EEstructura, DtEdificacion, Me.cmb_Edbloques.Text, "0101")
                DtEdificacion.Rows.Add(ObjEd.llenarDTEdificacion(Me.ckl_EEstructura, EddtEstructura, DtEdificacion, Me.cmb_Edbloques.Text))
            End With
            DespliegaColumnas()
            ObjLLenarGrillaresumen.borrarEdificacionColumPared("0201", DtEdificacion, Me.cmb_Edbloques.Text)
            ObjLLenarGrillaresumen.borrarEdificacionColumPared("0204", DtEdificacion, Me.cmb_Edbloques.Text)
            LimpiaListas(Me.ckl_estruc4)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DespliegaColumnas()

        ' Or evaluates both sides, so GetItemChecked runs even when the text matches, and the list
        ' needs items 0 to 2. The first true branch wins. For example, selecting "03  Mixto" while
        ' item 0 is still checked takes the first branch and loads columns with "010101". Mixed
        ' structure loads the list with no filter.
        If Me.ckl_EEstructura.SelectedItem = "01  Aporticado" Or Me.ckl_EEstructura.GetItemChecked(0) Then
            Me.ckl_estruc1.Items.Clear()
            dtTemp = Objlistas.llenarlistas(Me.ckl_estruc1, "0201", "Ed", "Edcolumn", "00", "010101")
            Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)
        ElseIf Me.ckl_EEstructura.SelectedItem = "02  Soportante" Or Me.ckl_EEstructura.GetItemChecked(1) Then
            Me.ckl_estruc1.Items.Clear()
            dtTemp = Objlistas.llenarlistas(Me.ckl_estruc1, "0201", "Ed", "Edcolumn", "00", "010102")
            Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)

        ElseIf Me.ckl_EEstructura.SelectedItem = "03  Mixto" Or Me.ckl_EEstructura.GetItemChecked(2) Then

            Me.ckl_estruc1.Items.Clear()
            dtTemp = Objlistas.llenarlistas(Me.ckl_estruc1, "0201", "Ed", "Ed", "00", "")
            Eddtotros = ObjEd.TableMerge(dtTemp, Eddtotros, Me.cmb_Edbloques.Text)
        End If
        ' The percentage box and label appear when "02  A Reparar" is selected or item 1 is
        ' checked. In this file this runs only after a structure change, not after a conservation
        ' change.
        If Me.ckl_EEstConserv.SelectedItem = "02  A Reparar" Or Me.ckl_EEstConserv.GetItemChecked(1) Then
            Me.txt_porcAReparar.Visible = True
            Me.lbl_porc.Visible = True
        Else
            Me.txt_porcAReparar.Visible = False
            Me.lbl_porc.Visible = False
        End If
    End Sub


#End Region

End Class
