' Sets up and drives the main MDI window of the property tax system. On load it makes dates
' day-first, reads the working year, fills in missing urban property names, and shows or hides
' menus by the user's profile and property type. It then adds any missing columns and parameter
' rows to the database, sets the municipality name, logo, status bar and window size, and may open
' the valuation wizard. All database work goes through one ado instance, whose parameters are
' cleared before queries, and most steps sit in their own Try so that a failing step does not stop
' the later ones. The menu handlers set shared values in Modulo before opening the child forms
' that read them.
Imports ManipulaDatos
Imports System.Globalization
Imports System.IO

Partial Public Class padre
    Inherits System.Windows.Forms.Form

#Region " Metodos y procedimientos "

    ''' <summary>
    ''' Each Try below is independent, except that Subir_Depreciacion and MAntenimiento_Cultivos are
    ''' called outside any inner Try: an exception from either jumps to the outer catch and skips
    ''' every later step, including the logo, the status bar and the window sizing.
    ''' </summary>
    Public Sub padre_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisableCloseButton(Me.Handle)
        Dim dtp_fecha As New DateTimeFormatInfo
        ' Both patterns are set to day-first, so later Format(..., "D") calls and date parsing use
        ' dd/MM/yyyy even though the rest of the culture is en-US; for example, 05/03/2007 reads
        ' as 5 March.
        dtp_fecha.LongDatePattern = "dd/MM/yyyy"
        dtp_fecha.ShortDatePattern = "dd/MM/yyyy"
        Dim Xcultura As New CultureInfo("en-US")
        Xcultura.DateTimeFormat = dtp_fecha
        Application.CurrentCulture = Xcultura
        ' Bajo Mono Application.CurrentCulture no cambia la del hilo; se fija también aquí.
        Threading.Thread.CurrentThread.CurrentCulture = Xcultura

        Dim dtlista As DataTable
        Dim DtDivisionPolitica As DataTable
        Dim perfildelusuario As Object

        Dim myadop As New ado

        Me.Focus()
        mnu_modificaionGeneralUrbano.Visible = True
        mnu_modificaionGeneralRural.Visible = True
        '''''''ACTUALIZA NOMBRE PREDIO EN TABLA PEDRIO '''''' 
        myadop.TipoBDD = Modulo.Nombrebdd
        ' TipoBDD and DataSource must be set before the first query, because every later call on
        ' myadop relies on them, including the "MySQL" and "ACCESS" checks further down.
        myadop.DataSource = Modulo.servidor

        Dim clasencriptar As New Clas_encriptar
        Try
            Dim dtAño As DataTable
            myadop.LimpiarParametro()
            ' Row 07 of PARAMETROS_GENERALES holds the working year in encrypted form, and it is
            ' decrypted into Modulo.AñoTrabajo. This value is shown in the status bar and is
            ' compared with the clock year near the end of the load.
            dtAño = myadop.EjecutaDataTable("select CoeDeE_Descripcion from PARAMETROS_GENERALES where CoeDeE_Codigo = '07'")
            Modulo.AñoTrabajo = clasencriptar.DesEncriptar(CStr(dtAño.Rows(0).Item(0)), "0")
        Catch ex As Exception
            ' Any exception in the read lands here, whether the row is missing, the table is empty
            ' (Rows(0) throws) or decryption fails. In each case an encrypted "2006" row is
            ' written and the year falls back to "2006" for this session.
            myadop.LimpiarParametro()
            myadop.EjecutaNonQuery("insert into PARAMETROS_GENERALES values ('07','','" & clasencriptar.Encriptar("2006", "0") & "','A',0)")
            MessageBox.Show("NO se puede encontrar el año de trabajo por favor verifique la Base de Datos", "SIC - Año de Trabajo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Modulo.AñoTrabajo = "2006"
        End Try

        Try
            Dim Dt_Nombrepredio As DataTable
            Dim UActualizaNombrePredio As Long

            Dt_Nombrepredio = New DataTable

            myadop.LimpiarParametro()
            ' A cheap count runs first, so the join and the update loop only run when at least one
            ' urban, non-horizontal property has no name.
            Dt_Nombrepredio = myadop.EjecutaDataTable("select count(Pre_CodigoCatastral) from PREDIO where Pre_NombrePredio is null and pre_tipo='Urbano' and Pre_PropiedadHorizontal <> '1'")
            If Dt_Nombrepredio.Rows.Count > 0 Then
                If CInt(DatoACero(Dt_Nombrepredio.Rows(0).Item(0))) > 0 Then
                    ' Each returned row pairs a property's cadastral code with its location's
                    ' description, and that description becomes the property's name.
                    Dt_Nombrepredio = myadop.EjecutaDataTable("select Pre_CodigoCatastral,Ubi_Descripcion from PREDIO P, UBICACION U where U.Ubi_Codigo=P.Ubi_Codigo and Pre_NombrePredio is null and pre_tipo='Urbano' ")
                    ' The connection is opened once here and reused by each
                    ' EjecutaNonQuerySinConexion call in the loop. The Finally block closes it
                    ' even when an update throws.
                    If myadop.FncConexion Then
                        For UActualizaNombrePredio = 0 To Dt_Nombrepredio.Rows.Count - 1
                            ' Single quotes are doubled so that a value such as A'B is written as
                            ' the SQL literal 'A''B' instead of ending the string early.
                            myadop.EjecutaNonQuerySinConexion("Update PREDIO set Pre_NombrePredio = '" & Replace(DatoAValor(Dt_Nombrepredio.Rows(UActualizaNombrePredio).Item(1)), "'", "''") & "' where Pre_CodigoCatastral ='" & Replace(Dt_Nombrepredio.Rows(UActualizaNombrePredio).Item(0).ToString, "'", "''") & "'")
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
        Finally
            myadop.FncCierreConexion()
        End Try
        '''''''FIN actualiza nume
        perfildelusuario = "Urbano"

        ' These are the designer states that every profile starts from. The Select below only
        ' changes what differs for each profile, so a change here reaches all profiles unless one
        ' of them overrides it.
        mnu_edifR.Visible = True
        mnu_edifU.Visible = True
        Sep_Urbano.Visible = True
        sep_Rural.Visible = True
        mnu_Edificación.Visible = False
        Sep_Parametros.Visible = False

        Try
            ' The match is exact and case-sensitive. "Administrador" keeps every menu as set
            ' above, and any profile name not listed here is treated the same way.
            Select Case (perfil)
                Case "Administrador"
                    'Se dobla a las sentencias que no cumplen por defecto
                Case "Digitador"
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'desde aqui antiguo scrip
                    Mnu_Reportes.Visible = False
                    Mnu_ParamValor.Visible = False
                    Mnu_Configuracion.Visible = False
                    Mnu_Procesos.Visible = False

                    Mnu_Configuracion.Visible = False
                    Mnu_Procesos.Visible = False
                    mnu_Tesorería.Visible = False
                    mnu_determinacion.Visible = False
                    Mnu_Reportes.Visible = False
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'Hasta aqui antiguo script
                    'N se toma los informes
                Case "Catastro"
                    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    'desde aqui antiguo scrip
                    mnu_determinacion.Visible = False
                    mnu_CierreEmisionUrbano.Visible = False
                    mnu_CierreEmisionRural.Visible = False

                    mnu_emisionR.Visible = False
                    mnu_emisionU.Visible = False

                    Mnu_Configuracion.Visible = False
                    mnu_ULiquidIPU.Visible = True
                    mnu_RLiquidIPU.Visible = True
                Case "Consultas"
                    Mnu_FichaCatastral.Enabled = True
                    mnu_IngR.Visible = False
                    mnu_ingU.Visible = False
                    mnu_modR.Visible = False
                    mnu_modU.Visible = False

                    Mnu_ParamValor.Visible = False

                    Mnu_Configuracion.Visible = False
                    Mnu_Procesos.Visible = False
                    mnu_Tesorería.Visible = False
                    mnu_determinacion.Visible = False
                Case "Recaudador"
                    mnu_Tesorería.Visible = True
                    mnu_RDesmarcar.Visible = False
                    mnu_UDesmarcar.Visible = False
                    Mnu_FichaCatastral.Visible = False
                    mnu_IngR.Visible = False
                    mnu_ingU.Visible = False
                    mnu_modR.Visible = False
                    mnu_modU.Visible = False
                    Mnu_ParamValor.Visible = False
                    Mnu_Configuracion.Visible = False
                    Mnu_Procesos.Visible = False
                    mnu_BajaTitulo.Visible = False
                    mnu_RBajaTitulo.Visible = False
                    mnu_determinacion.Visible = False
                    Mnu_Reportes.Visible = False
                    mnu_ReportesTesoreria.Visible = False

                    mnu_CierreEmisionRural.Visible = False
                    mnu_CierreEmisionUrbano.Visible = False
                    ' Accounting close is offered only when IntegradoArchivo is "B". Tesorería
                    ' applies the same check below, while Contabilidad always hides it.
                    If IntegradoArchivo = "B" Then
                        mnu_CierreContable.Visible = True
                    Else
                        mnu_CierreContable.Visible = False
                    End If
                    mnu_CierreRec.Visible = True
                    mnu_CierreTeso.Visible = False
                    mnu_interesmora.Visible = False
                Case "Tesorería"
                    Mnu_FichaCatastral.Visible = False
                    mnu_IngR.Visible = False
                    mnu_ingU.Visible = False
                    mnu_modR.Visible = False
                    mnu_modU.Visible = False
                    Mnu_ParamValor.Visible = False
                    Mnu_Configuracion.Visible = False
                    Mnu_Procesos.Visible = False
                    mnu_Tesorería.Visible = True
                    mnu_determinacion.Visible = False
                    Mnu_Reportes.Visible = False
                    mnu_CierreTeso.Visible = True
                    If IntegradoArchivo = "B" Then
                        mnu_CierreContable.Visible = True
                    Else
                        mnu_CierreContable.Visible = False
                    End If
                    mnu_CierreRec.Visible = True
                    mnu_ReportesTesoreria.Visible = True
                    mnu_ImpresionFichas.Visible = False
                    ''''''''''''''''''''''''''''''''''''''''''
                Case "Contabilidad"
                    Mnu_FichaCatastral.Visible = False
                    mnu_IngR.Visible = False
                    mnu_ingU.Visible = False
                    mnu_modR.Visible = False
                    mnu_modU.Visible = False
                    Mnu_ParamValor.Visible = False
                    Mnu_Configuracion.Visible = False
                    Mnu_Procesos.Visible = False
                    mnu_determinacion.Visible = False
                    Mnu_Reportes.Visible = False
                    mnu_CierreTeso.Visible = True
                    mnu_CierreContable.Visible = False
                    mnu_ReportesTesoreria.Visible = True
                Case "Rentas"
                    Mnu_FichaCatastral.Visible = False
                    mnu_IngR.Visible = False
                    mnu_ingU.Visible = False
                    mnu_modR.Visible = False
                    mnu_modU.Visible = False
                    Mnu_ParamValor.Visible = False
                    Mnu_Configuracion.Visible = False
                    ' Rentas gets the Procesos menu but loses three of its valuation entries.
                    ' Reports and determination are turned on explicitly because other branches
                    ' hide them.
                    Mnu_Procesos.Visible = True
                    mnu_PUPropHorizontal.Visible = False
                    Mnu_PUValorGral.Visible = False
                    Mnu_PRValorGral.Visible = False

                    mnu_Tesorería.Visible = False
                    mnu_determinacion.Visible = True
                    Mnu_Reportes.Visible = True

                    mnu_submenuValidacion.Visible = False

                    mnu_submenuEmision.Visible = True
                    'no se esta usando y se inhabilita (20090807)
                    mnu_PruebaTarifas.Visible = False

                    mnu_RepNotificacion.Visible = False
                    mnu_ImpresionFichas.Visible = False
            End Select
            ' Bajo Mono, mostrar un menú muestra también todos sus submenús (en .NET cada uno guarda
            ' el suyo): por eso cada perfil muestra su menú antes de ocultar lo que hay dentro, y los
            ' submenús de Tesorería que el diseñador oculta para todos se vuelven a ocultar aquí.
            For Each oculto As MenuItem In New MenuItem() {mnu_TesoUrbano, mnu_TesoRural, MenuItem9, MenuItem11, mnu_NombresCartera}
                oculto.Visible = False
            Next

            ' Only "U" or "R" hides the other kind's menus. Any other value keeps both the urban
            ' and the rural entries visible.
            If tipoPredialArchivo = "U" Then
                mnu_FCR.Visible = False
                mnu_PVR.Visible = False
                Mnu_PR.Visible = False
                ' The Treasury submenu for the other property type is hidden again here, matching
                ' the ficha and valuation menus.
                mnu_TesoRural.Visible = False
            ElseIf tipoPredialArchivo = "R" Then
                mnu_FCU.Visible = False
                mnu_PVU.Visible = False
                Mnu_PU.Visible = False
                mnu_TesoUrbano.Visible = False
            End If


            Dim Str_QueryNomMunicipioFichaMunicipio As New System.Text.StringBuilder

            Try

                Str_QueryNomMunicipioFichaMunicipio.Append("Select FicMu_Nombre, FicMu_Path FROM FICHA_MUNICIPAL ")
                myadop.LimpiarParametro()
                dtlista = myadop.EjecutaDataTable(Str_QueryNomMunicipioFichaMunicipio.ToString)
                ' The first column of this result supplies the fallback "MUNICIPIO DE ..." name
                ' used when FICHA_MUNICIPAL has no row or has an empty name.
                DtDivisionPolitica = myadop.EjecutaDataTable(sp_DivisionPolitica(Modulo.DP, 4))
            Catch ex As Exception 'error

            End Try

            Dim cApp As New cApp(Me.GetType)
            Dim str_rutaAppmenos1 As Object
            str_rutaAppmenos1 = cApp.PathExe(False)

            Dim path_img As String
            Try
                ' The default logo is looked for next to the executable. A path taken from
                ' FICHA_MUNICIPAL replaces it below, and a further default under Images\logos is
                ' used if neither file exists.
                path_img = str_rutaAppmenos1 & "\marcahome.gif"
            Catch ex As Exception
            End Try

            ' En MariaDB information_schema.columns tiene las columnas de todas las bases del
            ' servidor: las consultas de abajo se limitan a la base del sistema.
            Dim esquema As String = ""
            ' Access and SQL Server get no extra filter. Only "MySQL" narrows the catalogue
            ' lookups to the current database.
            If Modulo.Nombrebdd = "MySQL" Then esquema = " and table_schema = database()"

            Try
                myadop.LimpiarParametro()
                Dim tipodato As DataTable
                Dim actualiza_tipo As Short
                ' The column is added only when the catalogue has no row for it, so running this
                ' on every start changes nothing once the column exists.
                tipodato = myadop.EjecutaDataTable("SELECT * FROM information_schema.columns WHERE table_name = 'PREDIO' and Column_name = 'Pre_Urbmarginal'" & esquema)
                If tipodato.Rows.Count = 0 Then
                    actualiza_tipo = myadop.EjecutaNonQuery("ALTER TABLE PREDIO ADD Pre_Urbmarginal Varchar(1)")
                End If
            Catch ex As Exception
            End Try

            ' A single type is used for all eight value columns added below: double on Access and
            ' numeric(18,4) on the other engines.
            Dim tipo_dato As String
            If Modulo.Nombrebdd = "ACCESS" Then
                tipo_dato = "double"
            Else
                tipo_dato = "numeric(18,4)"
            End If


            Try
                myadop.LimpiarParametro()
                Dim tipodato As DataTable
                ' Only ValPr_Valor1 is checked, and both columns are added together. If Valor1
                ' already exists, Valor2 is assumed to exist too.
                tipodato = myadop.EjecutaDataTable("SELECT * FROM information_schema.columns WHERE table_name = 'VALORES_PREDIO' and Column_name = 'ValPr_Valor1' " & esquema)
                If tipodato.Rows.Count = 0 Then
                    myadop.EjecutaNonQuery("ALTER TABLE VALORES_PREDIO ADD ValPr_Valor1 " + tipo_dato)
                    myadop.EjecutaNonQuery("ALTER TABLE VALORES_PREDIO ADD ValPr_Valor2 " + tipo_dato)
                End If
                'Actualizacion de los valores por defecto 
                myadop.EjecutaNonQuery("UPDATE VALORES_PREDIO SET ValPr_Valor1 = 0 WHERE ValPr_Valor1 IS NULL")
                myadop.EjecutaNonQuery("UPDATE VALORES_PREDIO SET ValPr_Valor2 = 0 WHERE ValPr_Valor2 IS NULL")

            Catch ex As Exception
            End Try

            Try
                myadop.LimpiarParametro()
                Dim tipodato As DataTable
                ' Here it is Valor2 that is checked before both titulos_predio columns are added.
                ' The other three tables check Valor1.
                tipodato = myadop.EjecutaDataTable("SELECT * FROM information_schema.columns WHERE table_name = 'titulos_predio' and Column_name = 'TitPr_Valor2'" & esquema)
                If tipodato.Rows.Count = 0 Then
                    myadop.EjecutaNonQuery("ALTER TABLE titulos_predio ADD TitPr_Valor1 " + tipo_dato)
                    myadop.EjecutaNonQuery("ALTER TABLE titulos_predio ADD TitPr_Valor2 " + tipo_dato)
                End If
                myadop.EjecutaNonQuery("UPDATE titulos_predio SET TitPr_Valor1 = 0 WHERE TitPr_Valor1 IS NULL")
                myadop.EjecutaNonQuery("UPDATE titulos_predio SET TitPr_Valor2 = 0 WHERE TitPr_Valor2 IS NULL")
            Catch ex As Exception
            End Try

            Try
                myadop.LimpiarParametro()
                Dim tipodato As DataTable
                tipodato = myadop.EjecutaDataTable("SELECT * FROM information_schema.columns WHERE table_name = 'titulos_pAGADOS' and Column_name = 'TitPa_Valor1' " & esquema)
                If tipodato.Rows.Count = 0 Then
                    myadop.EjecutaNonQuery("ALTER TABLE titulos_pAGADOS ADD TitPa_Valor1 " + tipo_dato)
                    myadop.EjecutaNonQuery("ALTER TABLE titulos_pAGADOS ADD TitPa_Valor2 " + tipo_dato)
                End If
                myadop.EjecutaNonQuery("UPDATE titulos_pAGADOS SET TitPa_Valor1 = 0 WHERE TitPa_Valor1 IS NULL")
                myadop.EjecutaNonQuery("UPDATE titulos_pAGADOS SET TitPa_Valor2 = 0 WHERE TitPa_Valor2 IS NULL")

            Catch ex As Exception
            End Try

            Try
                myadop.LimpiarParametro()
                Dim tipodato As DataTable
                tipodato = myadop.EjecutaDataTable("SELECT * FROM information_schema.columns WHERE table_name = 'Cartera_vencida' and Column_name = 'Carve_Valor1' " & esquema)
                If tipodato.Rows.Count = 0 Then
                    myadop.EjecutaNonQuery("ALTER TABLE Cartera_vencida ADD Carve_Valor1 " + tipo_dato)
                    myadop.EjecutaNonQuery("ALTER TABLE Cartera_vencida ADD Carve_Valor2 " + tipo_dato)
                End If

                myadop.EjecutaNonQuery("UPDATE Cartera_vencida SET Carve_Valor1 = 0 WHERE Carve_Valor1 IS NULL")
                myadop.EjecutaNonQuery("UPDATE Cartera_vencida SET Carve_Valor2 = 0 WHERE Carve_Valor2 IS NULL")

                'Creacion de la vista 18-12-2007
                myadop.EjecutaNonQuery("ALTER  view  SOLO_TITULOS as select * from titulos_predio union select * from titulos_pagados")

            Catch ex As Exception
            End Try

            ' Sin las columnas del contribuyente en los títulos, el proceso que las agrega y llena.
            Try
                ' ShowDialog is modal, so the rest of the load waits until the citizen data
                ' process form is closed. The check runs again on every start until the column
                ' exists.
                If myadop.EjecutaDataTable("SELECT * FROM information_schema.columns WHERE table_name = 'titulos_predio' and Column_name = 'Titpr_RUC_CI'" & esquema).Rows.Count = 0 Then
                    Dim frmProceso As New Frm_proceso_ciudadano
                    frmProceso.ShowDialog()
                End If
            Catch ex As Exception
            End Try


            'Actualiza el tipo de identificacion de los modulos

            Try


                myadop.LimpiarParametro()
                Dim tip_Tide As DataTable
                Dim actuali As Short

                ' Only code 0213 is looked up. If it exists, nothing is inserted, even when some
                ' of 0214 to 0216 are missing.
                tip_Tide = myadop.EjecutaDataTable("Select * from PARAMETROS_GENERALES WHERE CoeDeE_Codigo = '0213'")
                If tip_Tide.Rows.Count = 0 Then
                    ' 0213 and 0214 are tagged 'U' and 0215 and 0216 are tagged 'R', so each
                    ' property type gets two identification entries under group 02.
                    actuali = myadop.EjecutaNonQuery("INSERT INTO PARAMETROS_GENERALES VALUES ('0213','02', '', 'U', 0)")
                    actuali = myadop.EjecutaNonQuery("INSERT INTO PARAMETROS_GENERALES VALUES ('0214','02', '', 'U', 0)")
                    actuali = myadop.EjecutaNonQuery("INSERT INTO PARAMETROS_GENERALES VALUES ('0215','02', '', 'R', 0)")
                    actuali = myadop.EjecutaNonQuery("INSERT INTO PARAMETROS_GENERALES VALUES ('0216','02', '', 'R', 0)")
                End If
            Catch ex As Exception
            End Try

            Try

                myadop.LimpiarParametro()
                Dim busca_Ano As DataTable
                Dim Graba_Ano As Short
                busca_Ano = myadop.EjecutaDataTable("Select * from PARAMETROS_GENERALES WHERE CoeDeE_Codigo = '08'")
                If busca_Ano.Rows.Count = 0 Then

                    ' The valuation year row is created only once, with 2007 as its starting
                    ' value. An existing row is left as it is.
                    Graba_Ano = myadop.EjecutaNonQuery("INSERT INTO PARAMETROS_GENERALES VALUES ('08','', 'AÑO DE VALORACION', 'A', 2007)")


                End If


            Catch ex As Exception
            End Try

            Subir_Depreciacion()

            Try


                ' Column 0 of FICHA_MUNICIPAL is the municipality name and column 1 is the logo
                ' path. Only the first row is read.
                If dtlista.Rows.Count > 0 Then
                    If Not dtlista.Rows(0).Item(0) = "" Then
                        Me.lbl_nombreMunicipio.Text = dtlista.Rows(0).Item(0)
                    Else
                        Me.lbl_nombreMunicipio.Text = "MUNICIPIO DE " & DtDivisionPolitica.Rows(0).Item(0)
                    End If

                    'traer path del logo si en ficha municipio se tiene seleccionada la foto

                    If Not dtlista.Rows(0).Item(1) Is DBNull.Value AndAlso Not dtlista.Rows(0).Item(1) = "" Then
                        path_img = dtlista.Rows(0).Item(1)
                        ' A municipal logo is drawn at 70x61, while the default logo below is
                        ' drawn at 90x61.
                        Me.Pbx_logoMunic.Size = New System.Drawing.Size(70, 61)
                    End If

                Else
                    Me.lbl_nombreMunicipio.Text = "MUNICIPIO DE " & DtDivisionPolitica.Rows(0).Item(0)
                End If
                ' The label text, including any "MUNICIPIO DE " prefix, is copied into
                ' NombreMunicipio.
                NombreMunicipio = Me.lbl_nombreMunicipio.Text

                If Not System.IO.File.Exists(path_img) Then
                    str_rutaAppmenos1 = cApp.PathExe(False)
                    ' Everything from the last backslash onward is dropped, so a path of the form
                    ' X\Y becomes X before Images\logos\marcahome.gif is appended.
                    str_rutaAppmenos1 = Strings.Left(str_rutaAppmenos1, str_rutaAppmenos1.ToString.LastIndexOf("\"))
                    path_img = str_rutaAppmenos1 & "\Images\logos\marcahome.gif"
                    Me.Pbx_logoMunic.Size = New System.Drawing.Size(90, 61)
                End If
                ' ModuloPath is stored before the separator replacement, so it keeps the backslash
                ' form of the path.
                Modulo.ModuloPath = path_img
                ' System.Drawing no traduce el separador "\" de la ruta: lleva el del sistema.
                path_img = path_img.Replace("\"c, IO.Path.DirectorySeparatorChar)
                Dim BMPnew As Bitmap = CType(Image.FromFile(path_img), Bitmap)

                Me.Pbx_logoMunic.SizeMode = PictureBoxSizeMode.StretchImage
                ' StretchImage scales the bitmap to the fixed sizes set above, whatever the file's
                ' own dimensions are.
                BMPnew = New Bitmap(path_img)

                Pbx_logoMunic.Image = BMPnew
            Catch ex As Exception
            End Try

            Try

                MsjWin.AddIcon(Me)
                ' MsjWin first gets the form's icon, then shows the welcome notification with the
                ' user's name.
                MsjWin.INotification("Bienvenido Usuario: " & UsuNombreUsuario)
                Me.stb_Usuario.Panels(0).Text = "Usuario: " & UsuNombreUsuario
                Me.stb_Usuario.Panels(1).Text = "Perfil: " & perfil
                Me.stb_Usuario.Panels(2).Text = "Año de Emisión: " & AñoTrabajo
                ' Because of the culture set at the start, "D" gives dd/MM/yyyy here. "Medium
                ' Time" is the VB named format for the time of day.
                Me.stb_Usuario.Panels(3).Text = "Fecha: " + Format(Now.Date, "D") + "  " + Format(DateTime.Now, "Medium " + "Time")
                ' The timer refreshes panel 3 every 1000 ms through tmr_Hora_Tick, using the same
                ' format string as here.
                tmr_Hora.Interval = 1000
                tmr_Hora.Start()
            Catch ex As Exception
            End Try

            Try
                'Abre la ventana de generacion de avaluo para el proximo año
                If (perfil.ToUpper = "RENTAS") Or (perfil.ToUpper = "ADMINISTRADOR") Then
                    ' The wizard opens only in the year right after the working year, and only for
                    ' Rentas or Administrador, matched without regard to case. With the fallback
                    ' year of 2006, it opens only when the clock year is 2007.
                    If Now.Year = CDbl(AñoTrabajo) + 1 Then
                        Dim cat_asist As CatCamA_Asistente
                        Try
                            cat_asist = New CatCamA_Asistente(Me.stb_Usuario)
                            ' Without the control box, the wizard cannot be closed from its title
                            ' bar, so it has to be finished or left through its own controls.
                            cat_asist.ControlBox = False
                            cat_asist.WindowState = FormWindowState.Normal
                            cat_asist.ShowDialog()
                        Catch ex As Exception
                            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
                        End Try
                    End If
                End If

            Catch ex As Exception
            End Try


            MAntenimiento_Cultivos()


            Try

                Dim sScreenHeight As Integer = System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Height
                Dim sScreenWidth As Integer = System.Windows.Forms.SystemInformation.PrimaryMonitorSize.Width
                ' Screens of at least 1280x800 get a normal, centered, non-maximizable window.
                ' Screens of at most 800x600 first switch the display mode through DirectDraw to a
                ' height of 768 and are then maximized. Everything else is just maximized. For
                ' example, a 1366x768 screen fails the first test because its height is under 800
                ' and fails the second because its height is over 600, so it ends up maximized.
                If sScreenHeight >= 800 And sScreenWidth >= 1280 Then

                    Me.StartPosition = FormStartPosition.CenterScreen
                    Me.WindowState = FormWindowState.Normal
                    Me.MaximizeBox = False
                Else
                    If sScreenHeight <= 600 And sScreenWidth <= 800 Then
                        ScreenWith = MF_BYPOSITION
                        ScreenHight = 768
                        DirectD = Direct.DirectDrawCreate("")
                        DirectD.SetDisplayMode(ScreenWith, ScreenHight, 0, 0, DxVBLib.CONST_DDSDMFLAGS.DDSDM_DEFAULT)
                        Me.StartPosition = FormStartPosition.CenterScreen
                        Me.WindowState = FormWindowState.Maximized
                        Me.MaximizeBox = True
                    Else
                        Me.StartPosition = FormStartPosition.CenterScreen
                        Me.WindowState = FormWindowState.Maximized
                        Me.MaximizeBox = True
                    End If
                End If



            Catch ex As Exception
            End Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub mnu_ingU_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_ingU.Click
        'crear el predio (Crear codigo catastral)
        Try
            ' AcciónPredialFicha is a shared value, so it is set before PestañaUrbano is built and
            ' it tells the new form that a property is being entered. The same value is
            ' overwritten by whichever menu runs next.
            Modulo.AcciónPredialFicha = "Ing"
            Dim oPest1 As New PestañaUrbano(Nothing)
            ' Focus is asked for on the parish box before the form is shown.
            oPest1.Div_Politica1.txt_parrq.Focus()
            oPest1.MdiParent = Me
            oPest1.Show()

            ' cta_vtnpst is raised only for urban entry windows. The rural and modify handlers
            ' leave it unchanged.
            cta_vtnpst = cta_vtnpst + 1
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This is the rural version of the handler above. Unlike the urban one, it reports a failure
    ''' to open the window.
    ''' </summary>
    Private Sub mnu_IngR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_IngR.Click
        Try
            Modulo.AcciónPredialFicha = "Ing"
            Dim oPest1 As New PestañaRural(Nothing)
            oPest1.Div_Politica1.txt_parrq.Focus()
            oPest1.MdiParent = Me
            oPest1.Show()
        Catch ex As Exception
            MsgBox("Error al tratar de abrir esta ventana", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub mnu_modU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_modU.Click
        Try
            ' The action and Modulo.tipoPredial are both set before Cat_Consulta is created, so
            ' the search window knows which kind of property it looks up for modification.
            Modulo.AcciónPredialFicha = "Modi"
            Modulo.tipoPredial = "Urbano"
            Dim FrmCatConsulta As New Cat_Consulta()
            FrmCatConsulta.MdiParent = Me
            FrmCatConsulta.Show()
            ' The form is maximized after Show, once it is attached to this MDI parent.
            FrmCatConsulta.WindowState = FormWindowState.Maximized
        Catch ex As Exception
        End Try
    End Sub
    Private Sub mnu_modR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_modR.Click
        Try
            Modulo.AcciónPredialFicha = "Modi"
            ' Only tipoPredial differs from the urban handler above, and it makes the same search
            ' window work on rural properties.
            Modulo.tipoPredial = "Rural"
            Dim FrmCatConsulta As New Cat_Consulta()

            FrmCatConsulta.MdiParent = Me
            FrmCatConsulta.Show()
            FrmCatConsulta.WindowState = FormWindowState.Maximized

        Catch ex As Exception
        End Try

    End Sub

    ' Acerca de: producto, versión y derechos que cApp lee del ejecutable.
    Private Sub mnu_AcercaD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_AcercaD.Click
        ' cApp is built from this form's type, the same way the load code builds it to get the
        ' executable's folder.
        Dim app As New cApp(Me.GetType)
        MessageBox.Show(app.ProductName & " - " & app.Comments & vbCrLf & "Versión " & app.FileVersion & vbCrLf & app.LegalCopyright, _
                        "Acerca de " & app.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' Cierra la ventana con Retry: Frm_Ingreso.Main vuelve a pedir el usuario y abre otra ventana
    ' principal con los menús de su perfil.
    Private Sub mnu_cambiousuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_cambiousuario.Click
        ' Setting DialogResult before Close lets the caller tell a change of user apart from an
        ' exit, which closes without it.
        Me.DialogResult = DialogResult.Retry
        Me.Close()
    End Sub

    ' La ventana no tiene botón de cerrar: se sale del sistema por este menú.
    Private Sub mnu_salirSistema_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_salirSistema.Click
        Me.Close()
    End Sub

    ' El reloj de la barra de estado, cada segundo.
    Private Sub tmr_Hora_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr_Hora.Tick
        Me.stb_Usuario.Panels(3).Text = "Fecha: " + Format(Now.Date, "D") + "  " + Format(DateTime.Now, "Medium " + "Time")
    End Sub
#End Region
End Class
