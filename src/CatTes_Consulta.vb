Imports ManipulaDatos

''' <summary>
''' Busca los títulos por clave catastral, contribuyente o RUC/CI y abre el trabajo de tesorería
''' que pide tipoReporte: "TITU" el cobro (la pantalla del título del predio, o la del
''' contribuyente si se lo buscó por nombre o RUC/CI), "BAJA" la baja, "DESMARCA" desmarca un
''' título cobrado, "COPIA" y "COPIABAJA" la copia de un título cobrado o dado de baja, "NOMBRES"
''' corrige el contribuyente de sus títulos. PredioUR "U" o "R" limita la búsqueda a los títulos
''' urbanos o rurales; con "I" (los dos) el título de la clave se cobra en CatTes_SeleccionTitulo.
''' </summary>
Public Class CatTes_Consulta
    Public tipoReporte As String = "TITU"
    Public PredioUR As String = ""
    Private DT_TITULOS As DataTable
    Private ObjTitulo As New Clas_Titulo

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Los estados de los títulos que busca cada trabajo.
    ''' </summary>
    Private Function Estados() As String()
        Select Case tipoReporte
            Case "DESMARCA", "COPIA"
                Return New String() {"C", "Q", "D"}
            Case "NOMBRES"
                Return New String() {"E", "N", "C"}
            Case "COPIABAJA"
                Return New String() {"B", "J", "J"}
            Case "BAJA"
                Return New String() {"E", "N", "N"}
            Case Else
                Return New String() {"E", "N", "D"}
        End Select
    End Function

    Private Sub CatTes_Consulta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case tipoReporte
            Case "BAJA"
                lbl_Titulo.Text = "Baja de Títulos de Crédito"
            Case "DESMARCA"
                lbl_Titulo.Text = "Desmarcar Título de Crédito"
            Case "COPIA"
                lbl_Titulo.Text = "Impresión de Títulos Cobrados"
            Case "COPIABAJA"
                lbl_Titulo.Text = "Copia certificada de Bajas"
            Case "NOMBRES"
                lbl_Titulo.Text = "Corrección de Nombres"
            Case Else
                lbl_Titulo.Text = "Cobro de Títulos de Crédito"
        End Select
        If PredioUR = "U" Then
            lbl_Titulo.Text &= " - Urbano"
        ElseIf PredioUR = "R" Then
            lbl_Titulo.Text &= " - Rural"
        End If
        btn_Aceptar.Enabled = False
    End Sub

    Private Sub btn_Buscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Buscar.Click
        Dim con As New ado
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        For i As Integer = 0 To 1
            con.agregaParametro("@Buscar", OleDb.OleDbType.VarChar, txt_Buscar.Text.Trim & "%")
            con.agregaParametro("@Tipo", OleDb.OleDbType.VarChar, If(PredioUR = "U" Or PredioUR = "R", PredioUR, "%"))
            For Each estado As String In Estados()
                con.agregaParametro("@Estado", OleDb.OleDbType.VarChar, estado)
            Next
        Next
        Try
            DT_TITULOS = con.EjecutaDataTable(New Bdd_Tesoreria().sp_BuscaTitulos(If(rbt_Nombre.Checked, 1, If(rbt_Cedula.Checked, 2, 0))))
            dtg_Titulos.DataSource = DT_TITULOS
            btn_Aceptar.Enabled = DT_TITULOS.Rows.Count > 0
            If DT_TITULOS.Rows.Count = 0 Then MsgBox("No existen títulos con esos datos", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Error al consultar los títulos, consulte con su administrador")
        End Try
    End Sub

    ''' <summary>
    ''' Abre el trabajo de la fila elegida en la grilla.
    ''' </summary>
    Private Sub btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Aceptar.Click
        If DT_TITULOS Is Nothing OrElse DT_TITULOS.Rows.Count = 0 Then Exit Sub
        Dim fila As DataRow = DT_TITULOS.Rows(Math.Max(dtg_Titulos.CurrentRowIndex, 0))
        Dim clave As String = fila("Pre_CodigoCatastral")
        Dim titulo As String = fila("NumTitulo")
        Dim frm As Form
        Try
            Select Case tipoReporte
                Case "TITU"
                    If Not rbt_Clave.Checked Then
                        frm = New CatTes_CobroTitulos(DatoNulo(fila("Nombre")), DatoNulo(fila("RUC_CI")), If(rbt_Nombre.Checked, 1, 2), TipoPropietario(DatoNulo(fila("RUC_CI"))), clave)
                    ElseIf PredioUR = "I" Then
                        frm = New CatTes_SeleccionTitulo(clave)
                    ElseIf titulo.EndsWith("R") Then
                        frm = New CatTes_TituloRural(clave)
                    Else
                        frm = New CatTes_TituloUrbano(clave)
                    End If
                Case "BAJA"
                    frm = New CatTes_BajaTitulo(clave, fila("Origen"), titulo)
                Case "DESMARCA"
                    Desmarcar(fila, clave, titulo)
                    btn_Buscar.PerformClick()
                    Exit Sub
                Case "NOMBRES"
                    Dim frmNombres As New CatModCed_Contribuyentes(Contribuyente(DatoNulo(fila("RUC_CI"))), Me)
                    frmNombres.StartPosition = FormStartPosition.CenterScreen
                    frmNombres.ShowDialog()
                    frmNombres.Dispose()
                    btn_Buscar.PerformClick()
                    Exit Sub
                Case Else
                    frm = Copia(fila, clave, titulo)
            End Select
        Catch ex As Exception
            MsgBox("Error al abrir el título, consulte con su administrador")
            Exit Sub
        End Try
        frm.MdiParent = Me.MdiParent
        frm.WindowState = FormWindowState.Maximized
        frm.Show()
        If tipoReporte = "TITU" Or tipoReporte = "BAJA" Then Me.Close()
    End Sub

    ''' <summary>
    ''' "PD" sin RUC ni cédula (todo ceros), "J" con RUC (13 dígitos), si no "N".
    ''' </summary>
    Private Function TipoPropietario(ByVal rucCi As String) As String
        If rucCi.Trim("0"c) = "" Then Return "PD"
        Return If(rucCi.Length = 13, "J", "N")
    End Function

    ''' <summary>
    ''' Los predios de los títulos encontrados del contribuyente, en las columnas que corrige
    ''' CatModCed_Contribuyentes.
    ''' </summary>
    Private Function Contribuyente(ByVal rucCi As String) As DataTable
        Dim datos As New DataTable
        For Each columna As String In New String() {"Pre_CodigoCatastral", "Nombres", "RUC/CI", "Direccion", "Sitio", "Calle", "Pre_Numero", "Pr", "año"}
            datos.Columns.Add(columna)
        Next
        For Each f As DataRow In DT_TITULOS.Rows
            If DatoNulo(f("RUC_CI")) = rucCi Then datos.Rows.Add(f("Pre_CodigoCatastral"), f("Nombre"), f("RUC_CI"), f("Direccion"), "", "", "", Microsoft.VisualBasic.Right(f("NumTitulo"), 1), Microsoft.VisualBasic.Left(f("NumTitulo"), 4))
        Next
        Return datos
    End Function

    ''' <summary>
    ''' El título cobrado vuelve a emitido (Q a N, los demás a E) sin valores cobrados ni fecha, y
    ''' queda en la pista de auditoría ("Desmarca título", clave y número).
    ''' </summary>
    Private Sub Desmarcar(ByVal fila As DataRow, ByVal clave As String, ByVal titulo As String)
        If MessageBox.Show("Se desmarcará el título " & titulo & " del predio " & clave & vbCrLf & "¿Desea continuar?", "Desmarcar Título", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim estado As String = If(fila("Estado") = "Q", "N", "E")
        If fila("Origen") = "CARTERA" Then
            ObjTitulo.fnc_CambioEstado(ObjTitulo.fnc_CargarBaja(titulo, 1, clave, fila("Estado"), fila("Estado")), estado, "DESMARCA", "CARTERA", "", clave, titulo, "")
        Else
            ObjTitulo.MarcarDesmarcaTitulo(clave, "0", "0", "0", "0", "", estado, titulo, 0)
        End If
        Call New Clas_Auditoria().PistaAuditoria("Desmarca título", clave, titulo)
        MsgBox("El título " & titulo & " ha sido desmarcado", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' La vista previa del título cobrado ("copia") o dado de baja ("baja", con la marca de
    ''' anulado), que imprime y audita la copia.
    ''' </summary>
    Private Function Copia(ByVal fila As DataRow, ByVal clave As String, ByVal titulo As String) As Form
        Dim cartera As Boolean = fila("Origen") = "CARTERA"
        Dim buscados() As String = Estados()
        Dim dt As DataTable = ObjTitulo.fnc_CargarBaja(titulo, If(cartera, 1, 0), clave, buscados(0), buscados(1))
        Dim f As DataRow = dt.Rows(0)
        Dim fecha As String = If(IsDate(f(28)), Format(CDate(f(28)), "d"), "")
        Dim anulado As String = If(tipoReporte = "COPIABAJA", "ANULADO", "")
        Dim rep As Object
        If cartera Then
            rep = ObjTitulo.EjecutaReporteTitCartera(DatoNulo(f(31)).ToUpper, False, dt, fecha, "", DatoNulo(f(4)), DatoNulo(f(5)), DatoNulo(f(7)), anulado)
        Else
            rep = ObjTitulo.EjecutaReporteTitulos(DatoNulo(f(31)).ToUpper, False, dt, fecha, "", DatoNulo(f(4)), DatoNulo(f(5)), DatoNulo(f(7)), anulado)
        End If
        Dim frm As New CatTes_Titulo(Nothing, Nothing, clave, 1, rep, fila("Estado"), Nothing, If(tipoReporte = "COPIABAJA", "baja: ", "copia ") & titulo, 1)
        frm.Crv_Titulo.ReportSource = rep
        Return frm
    End Function

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

End Class
