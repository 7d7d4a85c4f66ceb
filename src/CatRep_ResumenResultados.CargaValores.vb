' Loads the figures behind an urban or rural property summary report and chooses where they come
' from. On load the form fills the property-type and year choices and hooks parish-code changes.
' CargaValores reads general parameters into RBU, auxRBU and ServAdm, picks a parish or canton
' code, and asks OBJCierre whether that area's emission is closed for the chosen year. A status of
' 2 routes to CargarValoresTitulos, which reads emission-based queries; any other status goes to
' CargarValoresSinEmision. Both fill the same form-level DataTables and TotalServAdmin, so
' CargaValores must run before either of them.
Imports System.Data.OleDb
Imports ManipulaDatos
Partial Public Class CatRep_ResumenResultados
    Inherits System.Windows.Forms.Form

    Private Sub CatRep_ResumenResultados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            cmb_TipoPredio.Items.Clear()
            If tipoPredialArchivo = "U" Then
                cmb_TipoPredio.Items.Add("URBANO")
            ElseIf tipoPredialArchivo = "R" Then
                cmb_TipoPredio.Items.Add("RURAL")
            ElseIf tipoPredialArchivo = "I" Then
                cmb_TipoPredio.Items.Add("URBANO")
                cmb_TipoPredio.Items.Add("RURAL")
            End If
            ' Walks the whole control tree so that the parish box nested inside Uc_DivPo gets its
            ' handler.
            AsignarEventos(Me)
            CMB_AñoEmision.Items.Add(AñoTrabajo)
            ' The second entry is the working year plus one, stored as a Double, so the user can
            ' pick this year or the next.
            CMB_AñoEmision.Items.Add(CDbl(AñoTrabajo) + 1)
            CMB_AñoEmision.Text = AñoTrabajo

            ' Province and canton stay fixed, and only the parish can be changed.
            Uc_DivPo.txt_canton.Enabled = False
            Uc_DivPo.txt_prov.Enabled = False
            Uc_DivPo.cmb_canton.Enabled = False
            Uc_DivPo.cmb_prov.Enabled = False

            ' If tipoPredialArchivo matched none of U, R or I, the list is empty and this line
            ' throws, which lands in the catch and shows the generic message.
            cmb_TipoPredio.SelectedIndex = 0
        Catch ex As Exception
            MsgBox("No se puede desplegar el reporte corectamente, consulte con el Administrador")
        End Try

    End Sub


    ''' <summary>
    ''' Depth-first recursion over every child control, so a match is found at any nesting level.
    ''' </summary>
    Private Sub AsignarEventos(ByVal miforma As Control)

        Dim nombre As String
        For Each ctl As Control In miforma.Controls
            nombre = ctl.Name
            Select Case nombre
                Case "txt_parrq"
                    ' A handler is added each time the name is found, so running this twice would
                    ' make ProcesoParroquia fire twice per change.
                    AddHandler ctl.TextChanged, AddressOf ProcesoParroquia

            End Select

            AsignarEventos(ctl)
        Next

    End Sub


    ''' <summary>
    ''' Works out parameters, the area code and the closure state, then delegates the table loading
    ''' to one of the two loaders below.
    ''' </summary>
    Private Sub CargaValores()

        Dim Predios As String
        Dim miado As ado
        Dim dt As DataTable
        Dim param As Clas_Titulo

        Dim mybdd As Bdd_ReporteResumen
        Dim mybddD As Bdd_Determinacion
        ' Predios is passed as the @tipo parameter in mixed case, while the combo text is upper
        ' case.
        If cmb_TipoPredio.Text.ToUpper = "RURAL" Then
            Predios = "Rural"
            lbl_exentosRBU.Text = "Predios menores a 15 RBU :"
        Else
            Predios = "Urbano"
            lbl_exentosRBU.Text = "Exentos Urbano Marginales :"
        End If


        miado = New ado
        mybdd = New Bdd_ReporteResumen
        mybddD = New Bdd_Determinacion

        miado.TipoBDD = Nombrebdd
        miado.DataSource = servidor
        miado.LimpiarParametro()
        dt = miado.EjecutaDataTable(mybddD.sp_ConsultaParamGeneral)
        ' Values are read by fixed row position in the general-parameter result: row 4 holds RBU,
        ' and row 2 or 8 holds the service charge. The result must have at least nine rows.
        RBU = CDbl(dt.Rows(4).Item(1))
        ' The exemption threshold is a multiple of RBU, once RBU is read. For example, RBU 400
        ' gives 6000 for rural properties and 10000 otherwise.
        If cmb_TipoPredio.Text.ToUpper = "RURAL" Then auxRBU = 15 * RBU Else auxRBU = 25 * RBU

        ' This comparison is exact, unlike the ToUpper check above, so any text other than exactly
        ' URBANO reads row 8.
        If cmb_TipoPredio.Text = "URBANO" Then
            ServAdm = CDbl(dt.Rows(2).Item(1))
        Else
            ServAdm = CDbl(dt.Rows(8).Item(1))
        End If
        param = New Clas_Titulo
        param.CargaParam(cmb_TipoPredio.Text)
        ' valor1 and valor2 are copied from Clas_Titulo after CargaParam has loaded them for the
        ' selected type.
        valor1 = param.valor1
        valor2 = param.valor2

        Dim CodigoParroquia As String

        ' The parish code is used when the parish option is checked, and otherwise the canton code
        ' is used.
        If rbt_Parroq.Checked = True Then
            CodigoParroquia = Uc_DivPo.txt_parrq.Text
        Else
            CodigoParroquia = Uc_DivPo.txt_canton.Text
        End If


        Dim parroq As String

        ' For the whole-canton option, closure is looked up by DP and the message says El Cantón.
        ' Otherwise it is looked up by the parish text.
        If rbt_Todas.Checked Then

            If cmb_TipoPredio.Text = "URBANO" Then
                tempU = OBJCierre.BuscaCierre(DP, CMB_AñoEmision.Text, cmb_TipoPredio.Text)
            Else

                TempR = OBJCierre.BuscaCierre(DP, CMB_AñoEmision.Text, cmb_TipoPredio.Text)
            End If

            parroq = "El Cantón"
        Else
            If cmb_TipoPredio.Text = "URBANO" Then
                tempU = OBJCierre.BuscaCierre(Uc_DivPo.txt_parrq.Text, CMB_AñoEmision.Text, cmb_TipoPredio.Text)
            Else

                TempR = OBJCierre.BuscaCierre(Uc_DivPo.txt_parrq.Text, CMB_AñoEmision.Text, cmb_TipoPredio.Text)
            End If
            parroq = Uc_DivPo.txt_parrq.Text
        End If


        miado.LimpiarParametro()
        miado.agregaParametro("@tipo", OleDbType.VarChar, Predios)

        ' The urban-marginal table is loaded before branching, so both paths have it.
        Dt_UrbMarginal = miado.EjecutaDataTable(mybdd.sp_ConsultaUrbMarginales(CodigoParroquia))

        If cmb_TipoPredio.Text = "URBANO" Then


            ' A closure status of 2 means the emission is closed, so the issued values are shown
            ' and the two extra options become visible. Any other value takes the live path. A
            ' non-numeric status makes CDbl throw, and the exception leaves this method.
            If CDbl(tempU) = 2 Then
                lbl_MsgEmision.ForeColor = Color.Maroon
                lbl_MsgEmision.Text = "Emisión cerrada para: " & parroq
                rbt_cierre.Visible = True
                rbt_nuevosing.Visible = True
                CargarValoresTitulos(Predios, CodigoParroquia, EMISION, CMB_AñoEmision.Text)

            Else
                lbl_MsgEmision.ForeColor = Color.Black
                lbl_MsgEmision.Text = "Emisión NO cerrada para: " & parroq
                rbt_cierre.Visible = False
                rbt_nuevosing.Visible = False
                CargarValoresSinEmision(Predios, CodigoParroquia)
            End If
        Else


            If CDbl(TempR) = 2 Then
                lbl_MsgEmision.ForeColor = Color.Maroon
                lbl_MsgEmision.Text = "Emisión cerrada para: " & parroq
                rbt_cierre.Visible = True
                rbt_nuevosing.Visible = True
                CargarValoresTitulos(Predios, CodigoParroquia, EMISION, CMB_AñoEmision.Text)

            Else
                lbl_MsgEmision.ForeColor = Color.Black
                lbl_MsgEmision.Text = "Emisión NO cerrada para: " & parroq
                rbt_cierre.Visible = False
                rbt_nuevosing.Visible = False
                CargarValoresSinEmision(Predios, CodigoParroquia)
            End If

        End If

    End Sub



    ''' <summary>
    ''' Loads the report tables from current data when no closed emission exists. It relies on
    ''' auxRBU and ServAdm being set by CargaValores.
    ''' </summary>
    Private Sub CargarValoresSinEmision(ByVal Tipo As String, Optional ByVal codigo As String = "")
        Dim miado As New ado
        Dim myDet As New Bdd_ReporteResumen
        miado.TipoBDD = Nombrebdd
        miado.DataSource = servidor

        Try
            ' The increments below add up to exactly 1200: 100+100+200+200+100+100+300+100. Adding
            ' a step without rebalancing would push Value past Maximum and throw.
            With pgb_estado
                .Minimum = 0
                .Maximum = 1200
                .Value = 0
            End With
            ' One connection is opened here and shared by all the queries, and Finally closes it.
            ' If it fails to open, nothing is loaded and the tables keep their earlier contents.
            If miado.FncConexion Then

                miado.LimpiarParametro()

                ' This query runs first because its row count is passed into the later query
                ' builders for left values, other exemptions and ranges.
                dt_MatricesPH = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaMatricesPH(codigo))
                pgb_estado.Value += 100

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                Dt_Izq = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaValoresIzq(codigo, Tipo, dt_MatricesPH.Rows.Count))
                pgb_estado.Value += 100


                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                Dt_Anciano = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaLeyAncianos(codigo))
                pgb_estado.Value += 200

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                dt_DominioPublico = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaDominioPublico(codigo))
                pgb_estado.Value += 200


                miado.LimpiarParametro()
                ' OLE DB binds parameters by position, not by name, so these four must be added in
                ' the order the built query uses them: threshold and type, then the same pair
                ' again.
                miado.agregaParametro("@MinRBU", OleDbType.Numeric, auxRBU)
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)

                miado.agregaParametro("@MinRBU2", OleDbType.Numeric, auxRBU)
                miado.agregaParametro("@tipo2", OleDbType.VarChar, Tipo)
                Dt_menor25Rbu = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaMenor25RBU(codigo))
                pgb_estado.Value += 100

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                Dt_ValoresAdicionales = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaValoresAdicionales(codigo))

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo2", OleDbType.VarChar, Tipo)
                Dt_OtrasExenc = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaOtrasExenciones(codigo, Tipo, dt_MatricesPH.Rows.Count))
                pgb_estado.Value += 100

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                dt_Rangos = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaRango(Tipo, codigo, dt_MatricesPH.Rows.Count))
                pgb_estado.Value += 300


                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                dt_DominioTasa = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaDominioTasaAdmi(codigo))
                pgb_estado.Value += 100
                ' Multiplies the service charge by the count in the first cell and rounds it to
                ' two decimals through the Fixed format. For example, ServAdm 1.5 with a count of
                ' 7 gives 10.50.
                TotalServAdmin = CDbl(Format(ServAdm * CInt(dt_DominioTasa.Rows(0).Item(0)), "fixed"))


            End If

        Catch ex As Exception
            ' Rethrows to the caller, while Finally still closes the connection.
            Throw
        Finally
            miado.FncCierreConexion()
            miado = Nothing
            myDet = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Reads the same tables from the emission-based queries for a closed emission, filtered by emi
    ''' and año.
    ''' </summary>
    Private Sub CargarValoresTitulos(ByVal Tipo As String, Optional ByVal codigo As String = "", Optional ByVal emi As String = "E", Optional ByVal año As String = "")
        Dim miado As New ado
        Dim myDet As New Bdd_ReporteResumen
        miado.TipoBDD = Nombrebdd
        miado.DataSource = servidor

        Try
            With pgb_estado
                .Minimum = 0
                .Maximum = 1200
                .Value = 0
            End With
            If miado.FncConexion Then


                miado.LimpiarParametro()

                dt_MatricesPH = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaMatricesPHEmision(codigo))
                pgb_estado.Value += 100


                miado.LimpiarParametro()
                ' Only the first letter of Tipo is sent here, U or R for Urbano or Rural. An empty
                ' Tipo would make Substring throw.
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo.Substring(0, 1))
                miado.agregaParametro("@año", OleDbType.VarChar, año)
                Dt_Izq = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaValoresIzqEmision(codigo, emi))
                pgb_estado.Value += 100

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                Dt_ValoresAdicionales = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaValoresAdicionalesEmision(codigo))

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                miado.agregaParametro("@año", OleDbType.VarChar, año)
                Dt_Anciano = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaLeyAncianosEmision(codigo, emi))
                pgb_estado.Value += 200


                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                miado.agregaParametro("@año", OleDbType.VarChar, año)
                dt_DominioPublico = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaDominioPublicoEmision(codigo, emi))
                pgb_estado.Value += 200


                ' The bindings are positional, so the order matters: threshold, type and year,
                ' then the same three again, including a second @año.
                miado.LimpiarParametro()
                miado.agregaParametro("@MinRBU", OleDbType.Numeric, auxRBU)
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                miado.agregaParametro("@año", OleDbType.VarChar, año)

                miado.agregaParametro("@MinRBU2", OleDbType.Numeric, auxRBU)
                miado.agregaParametro("@tipo2", OleDbType.VarChar, Tipo)
                miado.agregaParametro("@año", OleDbType.VarChar, año)

                Dt_menor25Rbu = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaMenor25RBUEmision(codigo, emi))
                pgb_estado.Value += 100

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo2", OleDbType.VarChar, Tipo)
                miado.agregaParametro("@año", OleDbType.VarChar, año)
                Dt_OtrasExenc = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaOtrasExencionesEmision(codigo, emi))
                pgb_estado.Value += 100

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                dt_Rangos = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaRangoEmision(Tipo, codigo, emi, año))
                pgb_estado.Value += 300

                miado.LimpiarParametro()
                miado.agregaParametro("@tipo", OleDbType.VarChar, Tipo)
                dt_DominioTasaEmision = miado.EjecutaDataTableSinConexion(myDet.sp_ConsultaDominioTasaAdmiEmision(codigo, Tipo, emi, año))
                pgb_estado.Value += 100
                ' Here the total is taken directly from the first cell of the emission query
                ' instead of being computed from ServAdm as in the live path.
                TotalServAdmin = CDbl(DatoACero(dt_DominioTasaEmision.Rows(0).Item(0)))

            End If

        Catch ex As Exception
            Throw
        Finally
            miado.FncCierreConexion()
            miado = Nothing
            myDet = Nothing

        End Try

    End Sub


End Class
