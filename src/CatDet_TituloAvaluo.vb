' Shows the valuation title of one property identified by its cadastral key, and can print it. On
' load, the key picks urban or rural wording. CargaDatos then fills the property, taxpayer and
' location data and the valuation amounts into labels. The charges from Clas_Titulo are added to
' give the total collected, and a timer keeps a clock label current. ClaveCatastral comes from the
' constructor, and tipoUR is set during load and read again when printing. The print button sends
' the label texts as they stand, so it depends on load having filled them.
Imports ManipulaDatos
Imports System.Drawing.Printing

Public Class CatDet_TituloAvaluo
    Inherits System.Windows.Forms.Form
    Private ObjBusq As Form
    ''' <summary>
    ''' The key must have at least eight characters with digits at positions 6 and 7, or the load
    ''' fails. The form and estado arguments are only stored.
    ''' </summary>
    Public Sub New(ByVal clave As String, Optional ByVal pant As Form = Nothing, Optional ByVal estado As String = "")
        MyBase.New()
        InitializeComponent()
        ObjBusq = pant
        ClaveCatastral = clave
        Me.estado = estado
    End Sub

#Region "Declaraciones"
    Dim ClaveCatastral As String
    ''' <summary>
    ''' These controls act as receivers: the Clas_ModificacionUrbano calls write into them, and
    ''' CargaDatos copies their text to labels.
    ''' </summary>
    Dim txt_parrq As New TextBox()
    Dim txt_zona As New TextBox()
    Dim txt_sector As New TextBox()
    Dim txt_manzana As New TextBox()
    Dim txt_predio As New TextBox()
    Dim txt_PHorz As New TextBox()

    Dim txt_sitio As New TextBox()
    Dim txt_Nombre_Calle As New TextBox()
    Dim txt_Auxsitio As New TextBox()
    Dim txt_auxCalle As New TextBox()

    Dim cmb_tipoOrg As New ComboBox()
    Dim txt_ProApellidos As New TextBox()
    Dim txt_proNombres As New TextBox()
    Dim txt_ProRuc As New TextBox()
    Dim txt_ProTelf As New TextBox()
    Dim txt_ProMail As New TextBox()
    Dim txt_ProCiudad As New TextBox()
    Dim txt_ProDireccion As New TextBox()
    Dim txt_auxPro As New TextBox()

    Dim txt_CodAnterior As New TextBox()
    Dim txt_numeroU As New TextBox()
    Dim txt_ProANombres As New TextBox()
    ''' <summary>
    ''' Holds "URBANO" or "RURAL" after load and is handed to every Clas_Titulo instance before it
    ''' is used.
    ''' </summary>
    Private tipoUR As String
    Private estado As String
#End Region

    Private Sub CatDet_TituloAvaluo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim si As New Clas_Titulo
        Try
            ' Two characters starting at index 6 decide the case: "37" gives urban and "62" gives
            ' rural. A short or non-numeric key throws, which reaches the catch below.
            If CInt(ClaveCatastral.Substring(6, 2)) <= 50 Then
                lbl_TipoImpuesto.Text = "Impuesto Predial Urbano :  $"
                lbl_impuestoPredial.Text = "IMPUESTO PREDIAL URBANO"
                tipoUR = "URBANO"
                lbl_OtrasInversiones.Text = "Otras Inversiones:  $"
                lbl_Cultivos.Visible = False
                lbl_ValorCultivos.Visible = False
            Else
                lbl_TipoImpuesto.Text = "Impuesto Predial Rural :  $"
                lbl_impuestoPredial.Text = "IMPUESTO PREDIAL RURAL"
                tipoUR = "RURAL"
                lbl_OtrasInversiones.Text = "Otras Inver. + Inver. Permanentes :  $"
                lbl_SNEdificado.Visible = False
                lbl_SNE.Visible = False
            End If
            ' Must run before the total is computed, because that reads lbl_ValorEmitido. If no
            ' valuation row was found, that label keeps its designer text, and CDbl may fail.
            CargaDatos()
            ' tipoUR is assigned before the charges are read from si.
            si.tipoUR = tipoUR
            lbl_descuentos.Text = Format(si._descuento, "n2")
            lbl_Recargos.Text = Format(si._recargo, "n2")
            lbl_Interes.Text = Format(si._interes, "n2")
            ' The three charges are added as they come, so a discount lowers the total only if it
            ' arrives negative. For example, 100.00 + 0 + 5.00 + 1.25 gives 106.25.
            lbl_TotalCobrado.Text = Format(CDbl(lbl_ValorEmitido.Text) + si._descuento + si._recargo + si._interes, "n2")
            ' The time of day is turned into a date and shown in 24-hour form. The one-second
            ' timer repeats this.
            lbl_Hora.Text = Format(CDate(Date.Now.TimeOfDay.ToString), "H:mm:ss")
            tmr_Hora.Interval = 1000
            tmr_Hora.Start()

        Catch ex As Exception
            ' Any failure in the key check, in the data loading or in the total ends with this
            ' message, and the form closes.
            MsgBox("Error al cargar la pantalla")
            Me.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Every error is passed on to the caller. A failure partway leaves the earlier labels filled and the
    ''' rest showing designer placeholders.
    ''' </summary>
    Private Sub CargaDatos()
        Try
            lbl_Municipio.Text = NombreMunicipio
            lbl_ClaveCatastral.Text = ClaveCatastral
            lbl_FechaRecaudacion.Text = Format(Now.Date, "d")
            'Datos del Predio.
            Dim objModi As New Clas_ModificacionUrbano
            ' The key must be assigned first, since the following calls use it to fill the
            ' controls passed in.
            objModi.ClaveCatastralModi = ClaveCatastral
            objModi.Fnc_ClaveCatastral(txt_parrq, txt_zona, txt_sector, txt_manzana, txt_predio, txt_PHorz)
            objModi.Fnc_propietario(cmb_tipoOrg, txt_ProApellidos, txt_proNombres, txt_ProRuc, txt_ProTelf, txt_ProMail, txt_ProCiudad, txt_ProDireccion, txt_auxPro)
            objModi.Fnc_ubicacion(txt_sitio, txt_Nombre_Calle, txt_Auxsitio, txt_auxCalle)
            objModi.Fnc_DatosPrinc(txt_CodAnterior, txt_numeroU, txt_ProANombres)
            'Datos del Contribuyente.
            lbl_Procontribuyente.Text = txt_ProApellidos.Text + " " + txt_proNombres.Text
            lbl_Proruc_ci.Text = txt_ProRuc.Text
            lbl_ProDir.Text = txt_ProDireccion.Text
            'LOCALIZACION DE PREDIO
            lbl_Presitio.Text = txt_sitio.Text
            lbl_Precalle_Nombre.Text = txt_Nombre_Calle.Text
            lbl_preNumero.Text = txt_numeroU.Text

            Dim ados As New ado
            Dim Bdd_I As New Bdd_Tesoreria
            ados.TipoBDD = Nombrebdd
            ados.DataSource = servidor
            Dim consulta As DataTable

            ' The parameter list is cleared so that only the cadastral key is sent.
            ados.LimpiarParametro()
            ados.agregaParametro("@ClaveCatastral", OleDb.OleDbType.VarChar, ClaveCatastral)
            ' Only the first row is read, and columns are taken by position from 1 to 13. Any
            ' change in the result's column order would put wrong values in the labels.
            consulta = ados.EjecutaDataTable(Bdd_I.sp_ConsultaAvaluos(0, 0, 0))
            If consulta.Rows.Count > 0 Then
                lbl_ValorTerreno.Text = Format(consulta.Rows(0).Item(1), "fixed")
                lbl_ValorConstrucción.Text = Format(consulta.Rows(0).Item(2), "fixed")
                ' Two columns are summed into one amount: 1500 + 250 shows as 1750.00. The rural
                ' label text on load names both parts.
                lbl_ValorOInversiones.Text = Format(CDbl(consulta.Rows(0).Item(3)) + CDbl(consulta.Rows(0).Item(5)), "fixed")
                lbl_ValorPropiedad.Text = Format(consulta.Rows(0).Item(4), "fixed")
                lbl_ValorCultivos.Text = Format(consulta.Rows(0).Item(6), "fixed")
                lbl_NumeroTitulo.Text = CStr(consulta.Rows(0).Item(7))
                lbl_ServAdministrativos.Text = Format(consulta.Rows(0).Item(8), "fixed")
                lbl_IPU.Text = Format(consulta.Rows(0).Item(9), "fixed")
                lbl_SNEdificado.Text = Format(consulta.Rows(0).Item(10), "fixed")
                lbl_Bomberos.Text = Format(consulta.Rows(0).Item(11), "fixed")
                lbl_ValorEmitido.Text = Format(consulta.Rows(0).Item(12), "fixed")
                ' The emission date is stored as dd/MM/yyyy text, and that text is what gets
                ' printed.
                lbl_fechaEmision.Text = Format(CDate(consulta.Rows(0).Item(13)), "dd/MM/yyyy")
            End If
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    Private Sub tmr_Hora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Hora.Tick
        lbl_Hora.Text = Format(CDate(Date.Now.TimeOfDay.ToString), "H:mm:ss")
    End Sub

    ''' <summary>
    ''' Imprime el certificado en el informe del título del predio (Clas_Titulo.EjecutaRepTitulo)
    ''' con los valores de la pantalla.
    ''' </summary>
    Private Sub btn_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        Dim titulo As New Clas_Titulo
        Try
            titulo.tipoUR = tipoUR
            ' Everything printed is taken from the label texts, so it matches the screen, and
            ' empty strings fill the report slots this form does not supply. If the report object
            ' is a Crystal Reports document, PrintToPrinter(1, True, 1, 1) sends one collated copy
            ' of page 1 only.
            titulo.EjecutaRepTitulo(lbl_NumeroTitulo.Text, lbl_ClaveCatastral.Text, lbl_fechaEmision.Text, lbl_FechaRecaudacion.Text, lbl_Hora.Text, _
                lbl_Procontribuyente.Text, lbl_Proruc_ci.Text, lbl_ProDir.Text, lbl_Presitio.Text, lbl_Precalle_Nombre.Text, lbl_preNumero.Text, _
                lbl_ValorTerreno.Text, lbl_ValorConstrucción.Text, lbl_ValorOInversiones.Text, lbl_ValorPropiedad.Text, "", "", lbl_IPU.Text, _
                lbl_ServAdministrativos.Text, lbl_SNEdificado.Text, lbl_Bomberos.Text, lbl_ValorEmitido.Text, lbl_descuentos.Text, lbl_Recargos.Text, _
                lbl_Interes.Text, lbl_TotalCobrado.Text, "", "", "", "", "", "").PrintToPrinter(1, True, 1, 1)
        Catch ex As Exception
            ' Any failure, whether building the report or sending it to the printer, ends here
            ' with a message and leaves the form open.
            MsgBox("No se ha podido imprimir el certificado, consulte con su Administrador")
        End Try
    End Sub
    Private Function CobraTitulo()

    End Function
End Class
