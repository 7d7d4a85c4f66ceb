' Shows a printable property title report and, when the user confirms printing, sends it to the
' printer, records the collection through Clas_Titulo.MarcarDesmarcaTitulo and writes an audit
' trail entry through Clas_Auditoria. The constructor receives the calling urban or rural title
' screen, the report object, the title class, the title state and an optional DataTable, and
' stores them in fields that btn_imprimir_Click later reads. A Msge starting with "copia" or
' "baja" switches the form to a reprint-only path that prints and audits but records no
' collection. After a collection, this form and the calling screen are closed and a fresh screen
' for the same cadastral key is opened in the same MDI parent. btn_salir_Click uses the cobrado
' flag to decide between rebuilding the caller and simply showing it again.
Imports SisCatastro.Modulo
Imports System.Data.OleDb

Public Class CatTes_Titulo
    Inherits System.Windows.Forms.Form
#Region "DELARACION DE VARIABLES"
    ''' <summary>
    ''' estadoTitulo holds the incoming title state ("E" or "N" are the values tested); clase is
    ''' declared String although the constructor receives an Int16, so checks such as clase = 1
    ''' depend on implicit conversion; Msge is both the confirmation text and the reprint marker.
    ''' </summary>
    Dim estadoTitulo, tipo, clase, ClaveCat, Msge As String
    ''' <summary>
    ''' Declared as Object, so PrintToPrinter on it is resolved late, at run time.
    ''' </summary>
    Dim RepTitulo As Object
    ''' <summary>
    ''' Zero means a first print that registers the collection; any other value makes the
    ''' single-title paths only write a "COPIA TITULO" audit entry.
    ''' </summary>
    Dim copiaTit As Int16
    ''' <summary>
    ''' Rows for the urban multi-title classes 2 and 3, one row per title to be marked.
    ''' </summary>
    Dim DT_varios As New DataTable
    ''' <summary>
    ''' Set only after the rural collection path so btn_salir_Click knows it must rebuild the rural
    ''' screen instead of just showing it again.
    ''' </summary>
    Dim cobrado As Boolean = False
    ''' <summary>
    ''' Only one of frmR and frmU is assigned, chosen by tipo; the other stays Nothing.
    ''' </summary>
    Private frmR As CatTes_TituloRural
    Private frmU As CatTes_TituloUrbano
    Public CLAVECATASTRAL As String

#End Region

#Region " CONSTRCUTOR DE CLASES "

    ''' <summary>
    ''' The report must already be loaded into RepTitulo and, for the reprint path, into Crv_Titulo;
    ''' DT is needed only when clase is 2 or 3 on the urban path.
    ''' </summary>
    Public Sub New(ByVal frm1 As CatTes_TituloUrbano, ByVal frm2 As CatTes_TituloRural, ByVal tipo1 As String, ByVal clase1 As Int16, ByVal reporte As Object, ByVal estadoTit As String, Optional ByVal DT As DataTable = Nothing, Optional ByVal mensajeGlobal As String = "", Optional ByVal copia As Int16 = 0)
        MyBase.New()
        InitializeComponent()
        copiaTit = copia

        tipo = tipo1
        clase = clase1
        RepTitulo = reporte
        DT_varios = DT
        Msge = mensajeGlobal
        ' The cadastral key is copied from the caller's label now, so the audit entries keep
        ' working even after the caller is closed.
        If tipo = "URBANO" Then
            frmU = frm1
            ClaveCat = frmU.lbl_ClaveCatastral.Text
        ElseIf tipo = "RURAL" Then
            frmR = frm2
            ClaveCat = frmR.lbl_ClaveCatastral.Text

        Else
            ' For a tipo other than URBANO or RURAL, the tipo text itself is used as the key and
            ' neither caller form is stored.
            ClaveCat = tipo
        End If
        estadoTitulo = estadoTit
    End Sub

#End Region 'Funciones Generales de Clases

#Region "Funciones Generales de Formulario."
    Private Sub CatRec_Titulo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
    End Sub
#End Region 'Funciones Generales de Formulario.

#Region "Funciones Bóton "
    ''' <summary>
    ''' Three paths: reprint ("copia"), cancellation reprint ("baja"), or a first print that marks
    ''' the title(s) as collected; any exception on the main path re-enables the button and shows a
    ''' generic message.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Try
            ' The reprint paths print from the viewer's ReportSource, page 1 to 1 only, and never
            ' call MarcarDesmarcaTitulo.
            If Microsoft.VisualBasic.Left(Msge, 5) = "copia" Then
                If MessageBox.Show("Se imprimirá la copia del título. Asegúrese que la impresora se encuentre conectada." + vbCrLf + "Desea continuar con la impresión?", "Impresión de Títulos", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Try
                        btn_imprimir.Enabled = False
                        ' An empty copy count defaults to 1; the text is converted when used as
                        ' the loop bound, so "3" prints three times and "0" prints none.
                        If txt_Copias.Text = "" Then txt_Copias.Text = 1
                        For i As Int16 = 1 To txt_Copias.Text
                            Crv_Titulo.ReportSource.PrintToPrinter(1, True, 1, 1)

                        Next
                        Dim ClassAuditoria As New Clas_Auditoria
                        ' Substring(6) drops the first six characters of Msge, so for "copia:1234"
                        ' the audit detail ends in "1234".
                        ClassAuditoria.PistaAuditoria("COPIA TITULO", ClaveCat, "Se imprimio copia del titulo de este predio: ClaveCat del titulo: " + Msge.Substring(6))
                    Catch ex As Exception
                        btn_imprimir.Enabled = True
                        MsgBox("Error consulte con su administrador")
                        Exit Sub
                    End Try
                End If
                btn_imprimir.Enabled = True
                Exit Sub
            ElseIf Microsoft.VisualBasic.Left(Msge, 4) = "baja" Then
                If MessageBox.Show("Se imprimirá la copia de baja del título. Asegúrese que la impresora se encuentre conectada." + vbCrLf + "Desea continuar con la impresión?", "Impresión de Títulos", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Try
                        btn_imprimir.Enabled = False
                        If txt_Copias.Text = "" Then txt_Copias.Text = 1
                        For i As Int16 = 1 To txt_Copias.Text
                            Crv_Titulo.ReportSource.PrintToPrinter(1, True, 1, 1)

                        Next
                        Dim ClassAuditoria As New Clas_Auditoria
                        ClassAuditoria.PistaAuditoria("COPIA BAJA", ClaveCat, "Se imprimio copia de baja del titulo de este predio: ClaveCat del titulo: " + Msge.Substring(6))
                    Catch ex As Exception
                        btn_imprimir.Enabled = True
                        MsgBox("Error consulte con su administrador")
                        Exit Sub
                    End Try
                End If
                ' Reached whether the user answered Yes or No, so the button is usable again and
                ' the main collection path is never run for a "baja" message.
                btn_imprimir.Enabled = True
                Exit Sub
            End If
            Dim MiReporteU As CatTes_TituloUrbano
            Dim MiReporteR As CatTes_TituloRural
            Dim DR As Object
            Dim tituloF As String
            Dim TituloObj As New Clas_Titulo
            ' Disabled so a second click cannot print and register the same collection twice while
            ' the dialogs are open.
            btn_imprimir.Enabled = False
            If tipo = "URBANO" Then
                ' On the urban path Msge itself is the confirmation text shown to the user.
                If MessageBox.Show(Msge, "Impresión de Títulos", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    MiReporteU = Me.frmU
                    If txt_Copias.Text = "" Then txt_Copias.Text = 1
                    For i As Int16 = 1 To txt_Copias.Text
                        ' Prints pages 1 to 9999 of the report, one copy per loop pass.
                        RepTitulo.PrintToPrinter(1, True, 1, 9999)
                    Next
                    If clase = 1 Then
                        ' Maps the incoming state to the flag passed for a single title: "E" gives
                        ' "C", "N" gives "Q"; any other state leaves tituloF empty.
                        If estadoTitulo = "E" Then
                            tituloF = "C"
                        ElseIf estadoTitulo = "N" Then
                            tituloF = "Q"

                        End If
                        ' With copiaTit = 0 the amounts and title number are read from the
                        ' caller's labels and the title is marked; otherwise only a copy is
                        ' audited.
                        If copiaTit = 0 Then
                            TituloObj.MarcarDesmarcaTitulo(MiReporteU.lbl_ClaveCatastral.Text, MiReporteU.lbl_descuentos.Text, MiReporteU.lbl_Recargos.Text, MiReporteU.lbl_Interes.Text, MiReporteU.lbl_TotalCobrado.Text, MiReporteU.lbl_FechaRecaudacion.Text, tituloF, MiReporteU.lbl_NumeroTitulo.Text, 0)
                            Dim ClassAuditoria As New Clas_Auditoria
                            ClassAuditoria.PistaAuditoria("COBRO TITULO", MiReporteU.lbl_ClaveCatastral.Text, MiReporteU.lbl_NumeroTitulo.Text)
                        Else
                            Dim ClassAuditoria As New Clas_Auditoria
                            ClassAuditoria.PistaAuditoria("COPIA TITULO", ClaveCat, "Se imprimio copia del titulo de este predio: " + ClaveCat)
                        End If
                    ElseIf clase = 2 Then
                        ' Each DataTable row is marked and audited on its own; column 0 takes the
                        ' slot the single-title call fills with the cadastral key, 22–24 the
                        ' discount, surcharge and interest slots, 3 the total and 4 the title
                        ' number, while the collection date still comes from the urban screen.
                        For i As Int16 = 0 To DT_varios.Rows.Count - 1
                            If DT_varios.Rows(i)(16) = "E" Then
                                tituloF = "C"
                            ElseIf DT_varios.Rows(i)(16) = "N" Then
                                tituloF = "Q"

                            End If
                            TituloObj.MarcarDesmarcaTitulo(DT_varios.Rows(i)(0), DT_varios.Rows(i)(22), DT_varios.Rows(i)(23), DT_varios.Rows(i)(24), DT_varios.Rows(i)(3), MiReporteU.lbl_FechaRecaudacion.Text, "C", _
                                                      DT_varios.Rows(i)(4), 0)
                            Dim ClassAuditoria As New Clas_Auditoria
                            ClassAuditoria.PistaAuditoria("COBRO TITULO", DT_varios.Rows(i)(0), DT_varios.Rows(i)(4))
                        Next

                    ElseIf clase = 3 Then
                        For i As Int16 = 0 To DT_varios.Rows.Count - 1
                            If DT_varios.Rows(i)(16) = "E" Then
                                tituloF = "C"
                            ElseIf DT_varios.Rows(i)(16) = "N" Then
                                tituloF = "Q"

                            End If
                            ' Same as clase 2 except the urban screen's title number is also
                            ' passed in a later optional argument, linking every row to that
                            ' printed title.
                            TituloObj.MarcarDesmarcaTitulo(DT_varios.Rows(i)(0), DT_varios.Rows(i)(22), DT_varios.Rows(i)(23), DT_varios.Rows(i)(24), DT_varios.Rows(i)(3), MiReporteU.lbl_FechaRecaudacion.Text, "C", _
                                                      DT_varios.Rows(i)(4), 0, , , , , , , , , MiReporteU.lbl_NumeroTitulo.Text)
                            Dim ClassAuditoria As New Clas_Auditoria
                            ClassAuditoria.PistaAuditoria("COBRO TITULO", DT_varios.Rows(i)(0), DT_varios.Rows(i)(4))
                        Next
                    End If
                    MiReporteU = Nothing
                    ' DialogResult.Yes and MsgBoxResult.Yes share the value 6, so the comparison
                    ' on the next line works; No is the default button, so pressing Enter does not
                    ' reprint.
                    DR = MessageBox.Show("El cobro de el(los) título(s) ha sido registrado" + vbCrLf + vbCrLf + "DESEA VOLVER A IMPRIMIR EL TITULO?", "Impresión de Títulos", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                    If DR = MsgBoxResult.Yes Then
                        RepTitulo.PrintToPrinter(1, True, 1, 9999)
                    End If
                    ' The key is read from frmU before it is closed; the new screen replaces the
                    ' caller so it shows data as it is after the collection.
                    Dim Frm As CatTes_TituloUrbano = New CatTes_TituloUrbano(frmU.lbl_ClaveCatastral.Text)

                    frmU.Close()
                    Frm.MdiParent = Me.MdiParent
                    Frm.WindowState = FormWindowState.Maximized
                    Frm.Show()
                    ' Reached only after a Yes; with a No the form stays open and the button is
                    ' re-enabled further down.
                    Me.Close()

                End If
            Else
                Dim mensaje As Object
                ' The rural path builds its own confirmation text instead of using Msge.
                mensaje = "El título del predio: " + ClaveCat + " será imprimirá, verifique que la impresora esté conectada..." + vbCrLf & "¿Desea continuar?"
                If MsgBox(mensaje, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    MiReporteR = Me.frmR
                    If txt_Copias.Text = "" Then txt_Copias.Text = 1
                    For i As Int16 = 1 To txt_Copias.Text
                        RepTitulo.PrintToPrinter(1, True, 1, 9999)
                    Next
                    ' Rural classes 1 to 5 all read the title data from the rural screen's labels,
                    ' not from the DataTable.
                    If clase = 1 Then
                        If estadoTitulo = "E" Then
                            tituloF = "C"
                        ElseIf estadoTitulo = "N" Then
                            tituloF = "Q"

                        End If
                        If copiaTit = 0 Then
                            ' Classes 1 and 4 also pass the title number joined with the
                            ' lbl_Dividendo text, e.g. "123" and "02" give "12302".
                            TituloObj.MarcarDesmarcaTitulo(MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_descuentos.Text, MiReporteR.lbl_Recargos.Text, MiReporteR.lbl_Interes.Text, MiReporteR.lbl_TotalCobrado.Text, MiReporteR.lbl_FechaRecaudacion.Text, "D", MiReporteR.lbl_NumeroTitulo.Text, 0, , , , , , , , , , MiReporteR.lbl_NumeroTitulo.Text + MiReporteR.lbl_Dividendo.Text)
                            Dim ClassAuditoria As New Clas_Auditoria
                            ClassAuditoria.PistaAuditoria("COBRO TITULO", MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_NumeroTitulo.Text)
                        Else
                            Dim ClassAuditoria As New Clas_Auditoria
                            ClassAuditoria.PistaAuditoria("COPIA TITULO", ClaveCat, "Se imprimio copia del titulo de este predio: " + ClaveCat)
                        End If
                    ElseIf clase = 2 Then
                        If estadoTitulo = "E" Then
                            tituloF = "C"
                        ElseIf estadoTitulo = "N" Then
                            tituloF = "Q"

                        End If
                        TituloObj.MarcarDesmarcaTitulo(MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_descuentos.Text, MiReporteR.lbl_Recargos.Text, MiReporteR.lbl_Interes.Text, MiReporteR.lbl_TotalCobrado.Text, MiReporteR.lbl_FechaRecaudacion.Text, "C", _
                                                      MiReporteR.lbl_NumeroTitulo.Text, 0)
                        Dim ClassAuditoria As New Clas_Auditoria
                        ClassAuditoria.PistaAuditoria("COBRO TITULO", MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_NumeroTitulo.Text)
                    ElseIf clase = 3 Then
                        If estadoTitulo = "E" Then
                            tituloF = "C"
                        ElseIf estadoTitulo = "N" Then
                            tituloF = "Q"
                        End If
                        TituloObj.MarcarDesmarcaTitulo(MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_descuentos.Text, MiReporteR.lbl_Recargos.Text, MiReporteR.lbl_Interes.Text, MiReporteR.lbl_TotalCobrado.Text, MiReporteR.lbl_FechaRecaudacion.Text, "C", _
                                                      MiReporteR.lbl_NumeroTitulo.Text, 0)
                        Dim ClassAuditoria As New Clas_Auditoria
                        ClassAuditoria.PistaAuditoria("COBRO TITULO", MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_NumeroTitulo.Text)
                    ElseIf clase = 4 Then
                        If estadoTitulo = "E" Then
                            tituloF = "C"
                        ElseIf estadoTitulo = "N" Then
                            tituloF = "Q"
                        End If
                        TituloObj.MarcarDesmarcaTitulo(MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_descuentos.Text, MiReporteR.lbl_Recargos.Text, MiReporteR.lbl_Interes.Text, MiReporteR.lbl_TotalCobrado.Text, MiReporteR.lbl_FechaRecaudacion.Text, "C", _
                                                      MiReporteR.lbl_NumeroTitulo.Text, 0, , , , , , , , , , MiReporteR.lbl_NumeroTitulo.Text + MiReporteR.lbl_Dividendo.Text)
                        Dim ClassAuditoria As New Clas_Auditoria
                        ClassAuditoria.PistaAuditoria("COBRO TITULO", MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_NumeroTitulo.Text)
                    ElseIf clase = 5 Then
                        If estadoTitulo = "E" Then
                            tituloF = "C"
                        ElseIf estadoTitulo = "N" Then
                            tituloF = "Q"
                        End If
                        TituloObj.MarcarDesmarcaTitulo(MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_descuentos.Text, MiReporteR.lbl_Recargos.Text, MiReporteR.lbl_Interes.Text, MiReporteR.lbl_TotalCobrado.Text, MiReporteR.lbl_FechaRecaudacion.Text, "C", _
                                                      MiReporteR.lbl_NumeroTitulo.Text, 0)
                        Dim ClassAuditoria As New Clas_Auditoria
                        ClassAuditoria.PistaAuditoria("COBRO TITULO", MiReporteR.lbl_ClaveCatastral.Text, MiReporteR.lbl_NumeroTitulo.Text)
                    End If
                    ' Marked before the screen swap so a later Salir on this form rebuilds the
                    ' rural screen.
                    cobrado = True
                    MiReporteR = Nothing
                    ' For a copy, the form just closes and the rural caller is left as it was.
                    If copiaTit = 0 Then
                        DR = MessageBox.Show("El cobro de el(los) título(s) ha sido registrado" + vbCrLf + vbCrLf + "DESEA VOLVER A IMPRIMIR EL TITULO?", "Impresión de Títulos", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
                        If DR = MsgBoxResult.Yes Then
                            RepTitulo.PrintToPrinter(1, True, 1, 9999)
                        End If

                        Dim Frm As CatTes_TituloRural = New CatTes_TituloRural(frmR.lbl_ClaveCatastral.Text)

                        frmR.Close()
                        Frm.MdiParent = Me.MdiParent
                        Frm.WindowState = FormWindowState.Maximized
                        Frm.Show()
                        Me.Close()
                    Else
                        Close()
                    End If
                End If
            End If
            ' Reached when the user answered No, so the form stays open for another attempt.
            btn_imprimir.Enabled = True
        Catch ex As Exception

            btn_imprimir.Enabled = True
            MsgBox("Error consulte con su administrador")
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' A "copia" message only closes this form; otherwise the caller screen is rebuilt after a
    ''' collection, or shown again maximized when nothing was collected.
    ''' </summary>
    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click

        ' Only the "copia" prefix is tested here; a "baja" message continues to the tipo checks
        ' below.
        If Microsoft.VisualBasic.Left(Msge, 5) = "copia" Then
            Me.Close()
            Exit Sub
        End If
        If tipo = "URBANO" Then
            If cobrado Then
                Dim Frm As CatTes_TituloUrbano = New CatTes_TituloUrbano(frmU.lbl_ClaveCatastral.Text)

                frmU.Close()
                Frm.MdiParent = Me.MdiParent
                Frm.WindowState = FormWindowState.Maximized
                Frm.Show()
                Me.Close()
            Else
                ' Statements after Me.Close() still run in this handler, so the caller is shown
                ' once this form has been closed.
                Me.Close()
                ' Guards the case where the constructor did not store an urban caller.
                If frmU Is Nothing Then Exit Sub
                frmU.WindowState = FormWindowState.Maximized
                frmU.Show()
            End If


        Else
            ' Any tipo other than URBANO is treated as rural here.
            If cobrado Then
                Dim Frm As CatTes_TituloRural = New CatTes_TituloRural(frmR.lbl_ClaveCatastral.Text)

                frmR.Close()
                Frm.MdiParent = Me.MdiParent
                Frm.WindowState = FormWindowState.Maximized
                Frm.Show()
                Me.Close()
            Else
                Me.Close()
                If frmR Is Nothing Then Exit Sub
                frmR.WindowState = FormWindowState.Maximized
                frmR.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke is passed to Validarnumeros, which receives the event arguments and so can
    ''' change how the key is handled before it reaches the copy count.
    ''' </summary>
    Private Sub txt_Copias_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Copias.KeyPress
        Validarnumeros(e)
    End Sub

    ''' <summary>
    ''' Selecting the whole text lets a new count overwrite the old one as soon as the user types.
    ''' </summary>
    Private Sub txt_Copias_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Copias.GotFocus
        txt_Copias.SelectAll()
    End Sub
#End Region 'Funciones Boton

End Class
