' Builds SQL text for the treasury's collection queries and daily collection summaries, and
' returns each statement as a string. The caller binds the ? placeholders in the order the text is
' built. The two summary builders total CARTERA_VENCIDA or SOLO_TITULOS amounts per title year.
' Their rubro columns vary with the urban or rural type, their date filter varies with an option
' code, and they join the audit trail when a user name is given. The lookup builders read
' TITULOS_PREDIO and CARTERA_VENCIDA and embed VISTA_CARTERA_N_J and UbicacionesPredio as derived
' tables. Every builder except those two helpers replaces the shared sentencia builder on entry,
' so the helpers build their own text and can be called while sentencia holds a partly built
' statement.
Imports System.Text

Partial Public Class Bdd_Tesoreria

    ''' <summary>
    ''' Sums CARTERA_VENCIDA amounts per title year (the first four characters of the title number)
    ''' for one option code. Placeholders bind in text order: the state and date values for the
    ''' option, then the title's last character. For example, DIA without Rango binds state, day,
    ''' month, year and last character (five values); EMI binds only the last character; SAL binds
    ''' state, then last character.
    ''' </summary>
    Public Function sp_ResumenDiarioCartera(ByVal tipoUR As String, ByVal tipoOpcion As String, ByVal codDivPo As String, Optional ByVal Usuario As String = "", Optional ByVal Rango As Boolean = False) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select LEFT(CarVe_NumTitulo,4) as AÑO, ")
        ' tipoOpcion is echoed back as the RUBRO string literal with its single quotes doubled, so
        ' a value containing a quote still yields one closed literal.
        sentencia.Append("'" & Replace(tipoOpcion, "'", "''") & "' as RUBRO, sum(CarVe_IPU)AS IPU, ")
        sentencia.Append(" sum(CarVe_TasaAdministrativa) as ADMI,  ")
        sentencia.Append(" sum(CarVe_Bomberos) as BOMB,  ")
        ' The comparison ignores case. URBANO selects ten extra rubros plus VEM and AJEN, giving
        ' 22 columns before any user column. RURAL selects only VEM and AJEN, giving 12 columns.
        ' Any other tipoUR gets neither, so column positions differ by type.
        If tipoUR.ToUpper = "URBANO" Then
            sentencia.Append(" sum(CarVe_SolNoEdif) as SNE,  ")
            sentencia.Append(" sum(CarVe_SNERecargo) as RSN,  ")
            sentencia.Append(" sum(CarVe_ConstObsoleta) as OBS,  ")
            sentencia.Append(" sum(CarVe_Magisterio) as MAG,  ")
            sentencia.Append(" sum(CarVe_MedicinaRural) as MRUR,  ")
            sentencia.Append(" sum(CarVe_EducacionElemental) as EDU,  ")
            sentencia.Append(" sum(CarVe_EstablecEducativos) as EST,  ")
            sentencia.Append(" sum(CarVe_ViviendaRural) as VIVR,  ")
            sentencia.Append(" sum(CarVe_RecoleccionBasura) as BAS,  ")
            sentencia.Append(" sum(CarVe_OtrosAdicionales) as OADI,  ")
            ' Bomberos, ViviendaRural and EstablecEducativos are kept out of VEM and totalled in
            ' AJEN. For example, a row with IPU 50, admin 5 and Bomberos 3 adds 55 to VEM and 3 to
            ' AJEN.
            sentencia.Append(" sum(CarVe_IPU+CarVe_TasaAdministrativa+CarVe_SolNoEdif+CarVe_SNERecargo+CarVe_ConstObsoleta ")
            sentencia.Append(" +CarVe_Magisterio+CarVe_MedicinaRural+CarVe_EducacionElemental ")
            sentencia.Append(" + CarVe_OtrosAdicionales+CarVe_RecoleccionBasura) AS VEM,  ")
            sentencia.Append(" sum(CarVe_Bomberos+CarVe_ViviendaRural+CarVe_EstablecEducativos) as AJEN,  ")
        ElseIf tipoUR.ToUpper = "RURAL" Then
            ' The rural VEM adds only four rubros; AJEN uses the same three rubros as in the urban
            ' case.
            sentencia.Append(" sum(CarVe_IPU+CarVe_TasaAdministrativa+CarVe_Magisterio+CarVe_MedicinaRural) AS VEM, ")
            sentencia.Append(" sum(CarVe_Bomberos+CarVe_ViviendaRural+CarVe_EstablecEducativos) as AJEN,  ")
        End If
        sentencia.Append(" sum(CarVe_Valor1) as valor1,  ")
        sentencia.Append(" sum(CarVe_Valor2) as valor2,  ")
        sentencia.Append(" sum(CarVe_Valor1 + CarVe_Valor2) as VADC,  ")
        sentencia.Append(" sum(CarVe_Interes) as INTER,  ")
        sentencia.Append(" sum(CarVe_ValorTCobrado) as VCOB  ")
        ' usu_nombre is not aggregated, so whenever it is selected it must also be added to the
        ' GROUP BY at the end.
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        sentencia.Append(" from CARTERA_VENCIDA ")
        ' The audit table is added as a comma join; the conditions appended after the option
        ' filter are what tie its rows to titles.
        If Usuario <> "" Then sentencia.Append(" ,PISTA_AUDITORIA PA ")
        ' tipoOpcion must be one of these codes, because the user and trailing clauses appended
        ' after this block begin with AND and need the WHERE written here.
        Select Case tipoOpcion
            Case "EMI"
                ' EMI binds nothing here: every title whose state is not 'D' counts.
                sentencia.Append(" where CarVe_Estado <>'D' ")
            Case "DIA"
                sentencia.Append(" where CarVe_Estado=? ")
                ' With Rango, two dates bind as the inclusive BETWEEN bounds. Without it, one date
                ' binds as three separate integers: day, month and year.
                If Rango Then
                    sentencia.Append(" and CarVe_FechaRecaudacion between ? and ? ")
                Else
                    sentencia.Append(" and DAY(CarVe_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=?  ")
                End If
            ' BDIA ignores Rango and always filters on a single day.
            Case "BDIA"
                sentencia.Append(" where CarVe_Estado=? ")
                sentencia.Append(" and DAY(CarVe_FechaRecaudacion)=?  ")
                sentencia.Append(" AND MONTH(CarVe_FechaRecaudacion)=?  ")
                sentencia.Append(" AND YEAR(CarVe_FechaRecaudacion)=?  ")
            Case "ANT", "BANT"
                sentencia.Append(" where CarVe_Estado=? ")
                ' The date comparison is strictly before the bound, so a title collected on the
                ' bound date is excluded.
                sentencia.Append("and CarVe_FechaRecaudacion < ? ")
            Case "SAL"
                sentencia.Append(" where CarVe_Estado=? ")
        End Select
        If Usuario <> "" Then
            ' The audit row is linked by title number and must be a 'COBRO TITULO' action.
            sentencia.Append(" and CarVe_NumTitulo = pisau_desc2 ")
            ' The user name is inlined as a quoted literal with its quotes doubled, so it adds no
            ' placeholder to the count.
            sentencia.Append("and usu_nombre='" & Replace(Usuario, "'", "''") & "' ")
            sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
        End If
        ' The title number's last character binds last; sp_ConsultaCartera reads 'R' in that
        ' position as rural, so this value splits the totals by property type.
        sentencia.Append(" AND RIGHT(CarVe_NumTitulo,1)=? ")
        ' codDivPo is a prefix: '0102' matches every cadastral key beginning with 0102, and an
        ' empty value matches every non-null key.
        sentencia.Append(" AND Pre_CodigoCatastral like '" & Replace(codDivPo, "'", "''") & "%' ")
        sentencia.Append(" GROUP BY LEFT(CarVe_NumTitulo,4) ")
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        Return sentencia.ToString

    End Function

    ''' <summary>
    ''' The same per-year summary over SOLO_TITULOS, with descuento and recargo totals in place of
    ''' interest. The first placeholder is always the 14th character of the title number; the state
    ''' and date values per option follow, as in the cartera summary. No last-character placeholder
    ''' is added at the end, so DIA without Rango binds five values: 14th character, state, day,
    ''' month and year.
    ''' </summary>
    Public Function sp_ResumenDiarioTitulos(ByVal tipoUR As String, ByVal tipoOpcion As String, ByVal codDivPo As String, Optional ByVal Usuario As String = "", Optional ByVal Rango As Boolean = False, Optional ByVal Rural As Boolean = False) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select LEFT(TitPr_NumTitulo,4) as AÑO, ")
        sentencia.Append("'" & Replace(tipoOpcion, "'", "''") & "' as RUBRO, sum(TitPr_IPU)AS IPU, ")
        sentencia.Append(" sum(TitPr_TasaAdministrativa) as ADMI,  ")
        sentencia.Append(" sum(TitPr_Bomberos) as BOMB,  ")
        sentencia.Append(" sum(TitPr_Valor1) as valor1,  ")
        sentencia.Append(" sum(TitPr_Valor2) as valor2,  ")
        ' The urban branch adds SNE, RSN and OBS and folds them into VEM. In both types AJEN here
        ' is Bomberos alone.
        If tipoUR.ToUpper = "URBANO" Then
            sentencia.Append(" sum(TitPr_SolNoEdif) as SNE,  ")
            sentencia.Append(" sum(TitPr_SNERecargo) as RSN,  ")
            sentencia.Append(" sum(TitPr_ConstObsoleta) as OBS,  ")
            sentencia.Append(" sum(TitPr_IPU+TitPr_TasaAdministrativa+TitPr_SolNoEdif+TitPr_SNERecargo+TitPr_ConstObsoleta ")
            sentencia.Append(" ) AS VEM,  ")
            sentencia.Append(" sum(TitPr_Bomberos) as AJEN,  ")
        ElseIf tipoUR.ToUpper = "RURAL" Then
            sentencia.Append(" sum(TitPr_IPU+TitPr_TasaAdministrativa) AS VEM, ")
            sentencia.Append(" sum(TitPr_Bomberos) as AJEN,  ")
        End If
        sentencia.Append(" sum(TitPr_Valor1 + TitPr_Valor2) as VADC,  ")
        sentencia.Append("sum(TitPr_Descuento) as DSCTO, ")
        sentencia.Append("sum(TitPr_Recargo) as RCGO, ")
        sentencia.Append("sum(TitPr_ValorTCobrado) as VCOB ")
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        sentencia.Append("from SOLO_TITULOS ")
        If Usuario <> "" Then sentencia.Append(" ,PISTA_AUDITORIA PA ")
        ' Access uses mid$ and other engines use SUBSTRING; both count from 1. Only the exact
        ' value "ACCESS" selects mid$.
        If Nombrebdd = "ACCESS" Then
            sentencia.Append(" where mid$(TitPr_Numtitulo,14,1) ")
        Else
            sentencia.Append(" where SUBSTRING(TitPr_Numtitulo,14,1) ")
        End If
        ' This character test opens the WHERE, so each option case below can start with and, and
        ' an unmatched option still leaves a complete statement.
        sentencia.Append("=? ")
        Select Case tipoOpcion
            Case "EMI"
                sentencia.Append(" and TitPr_Estado <>'D' ")
            ' Each N-prefixed code shares the filter of its plain counterpart.
            Case "DIA", "NDIA"
                sentencia.Append(" and TitPr_Estado=? ")
                If Rango Then
                    sentencia.Append("and TitPr_FechaRecaudacion between ? and ? ")
                Else
                    sentencia.Append(" and DAY(TitPr_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=?  ")
                    sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=?  ")
                End If
            Case "BDIA", "NBD"
                sentencia.Append(" and TitPr_Estado=? ")
                sentencia.Append(" and DAY(TitPr_FechaRecaudacion)=?  ")
                sentencia.Append(" AND MONTH(TitPr_FechaRecaudacion)=?  ")
                sentencia.Append(" AND YEAR(TitPr_FechaRecaudacion)=?  ")
            ' Four codes share the strictly-before date filter; with the leading character test
            ' they bind three values.
            Case "ANT", "BANT", "NANT", "NBA"
                sentencia.Append(" and TitPr_Estado=? ")
                sentencia.Append("and TitPr_FechaRecaudacion < ? ")
            Case "SAL", "NSAL"
                sentencia.Append(" and TitPr_Estado=? ")
        End Select
        If Usuario <> "" Then
            ' With Rural set, the audit row is matched through TitPr_TituloGral, so one audit
            ' entry logged against a general title matches every title that carries it.
            If Rural Then
                sentencia.Append(" and TitPr_TituloGral = pisau_desc2 ")
            Else
                sentencia.Append(" and TitPr_NumTitulo = pisau_desc2 ")
                ' Without the Rural flag, rural titles are limited to those whose TitPr_TituloGral
                ' is null, empty or ends in 'DU'.
                If UCase(tipoUR) = "RURAL" Then sentencia.Append(" and (TitPr_TituloGral is null or TitPr_TituloGral  = '' or right(TitPr_TituloGral,2) = 'DU')")
            End If

            sentencia.Append("and usu_nombre='" & Replace(Usuario, "'", "''") & "' ")
            sentencia.Append("and PisAu_Acciones='COBRO TITULO' ")
        End If
        sentencia.Append("AND Pre_CodigoCatastral like '" & Replace(codDivPo, "'", "''") & "%' ")
        sentencia.Append(" GROUP BY LEFT(TitpR_NumTitulo,4) ")
        If Usuario <> "" Then sentencia.Append(" ,usu_nombre ")
        Return sentencia.ToString

    End Function

#Region " Cobro de títulos "
    ''' <summary>
    ''' Contribuyente de cada título de la cartera vencida, como tabla derivada: NumTitulo, Nombre,
    ''' RUC_CI y Propietario ('N' con cédula, 'J' con RUC). El llamador le pone el alias.
    ''' </summary>
    Public Function VISTA_CARTERA_N_J() As String
        ' Uses its own builder because sp_ConsultaCartera and sp_BuscaTitulos call it while
        ' sentencia holds their partly built statement; reassigning sentencia here would discard
        ' that statement.
        Dim vista As New StringBuilder(String.Empty)
        vista.Append(" (select CarVe_NumTitulo as NumTitulo, CarVe_Nombres as Nombre, ")
        ' The same three-way test on CarVe_RUC decides both RUC_CI and Propietario, so the two
        ' case expressions must change together.
        vista.Append(" case when CarVe_RUC is null or CarVe_RUC = '' or CarVe_RUC = '0000000000000' then CarVe_CI else CarVe_RUC end as RUC_CI, ")
        vista.Append(" case when CarVe_RUC is null or CarVe_RUC = '' or CarVe_RUC = '0000000000000' then 'N' else 'J' end as Propietario ")
        vista.Append(" from CARTERA_VENCIDA) ")
        Return vista.ToString
    End Function

    ''' <summary>
    ''' Un parámetro general por su código: código, descripción y valor (columnas 0, 1 y 2).
    ''' </summary>
    Public ReadOnly Property sp_ConsultaImpuestos() As String
        Get
            ' Each read of the property replaces the shared sentencia builder.
            sentencia = New StringBuilder(String.Empty)
            sentencia.Append(" select CoeDeE_Codigo, CoeDeE_Descripcion, CoeDeE_Valor from PARAMETROS_GENERALES ")
            sentencia.Append(" where CoeDeE_Codigo = ? ")
            Return sentencia.ToString
        End Get
    End Property

    ''' <summary>
    ''' Cambia el valor de un parámetro general (la duración de un impuesto): el valor, luego el
    ''' código.
    ''' </summary>
    Public ReadOnly Property sp_ActualizaImpuesto() As String
        Get
            sentencia = New StringBuilder(String.Empty)
            ' An unmatched code makes the update affect zero rows rather than fail.
            sentencia.Append(" update PARAMETROS_GENERALES set CoeDeE_Valor = ? ")
            sentencia.Append(" where CoeDeE_Codigo = ? ")
            Return sentencia.ToString
        End Get
    End Property

    ''' <summary>
    ''' Avalúo e impuesto del título vigente de un predio (un parámetro, la clave catastral), en el
    ''' orden que lee el certificado: 1 terreno, 2 edificación, 3 y 5 otras inversiones, 4 valor
    ''' comercial, 6 cultivos, 7 número de título, 8 tasa administrativa, 9 impuesto, 10 solar no
    ''' edificado, 11 bomberos, 12 valor emitido y 13 fecha de emisión. Los tres números del
    ''' certificado no cambian la consulta.
    ''' </summary>
    Public Function sp_ConsultaAvaluos(ByVal desde As Integer, ByVal hasta As Integer, ByVal orden As Integer) As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select Pre_CodigoCatastral, TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, ")
        sentencia.Append(" TitPr_ValOtrasInver, TitPr_ValComerPredio, TitPr_ValObrasInter, TitPr_ValCultivos, ")
        sentencia.Append(" TitPr_NumTitulo, TitPr_TasaAdministrativa, TitPr_IPU, TitPr_SolNoEdif, TitPr_Bomberos, ")
        sentencia.Append(" TitPr_ValorEmitido, TitPr_FechaEmision ")
        sentencia.Append(" from TITULOS_PREDIO where Pre_CodigoCatastral = ? ")
        ' Descending order puts the highest title number first, and because its first four
        ' characters are the year, a reader that takes only the first row gets the latest year's
        ' title.
        sentencia.Append(" order by TitPr_NumTitulo desc ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Títulos de la cartera vencida con las columnas de sp_ConsultaTitulos (0 a 32) y luego los
    ''' rubros propios de la cartera (33 a 39), valor1 y valor2. principal como en
    ''' sp_ConsultaTitulos; "PREDIO" toma todos los títulos de una clave. Después van los dos estados.
    ''' </summary>
    Public Function sp_ConsultaCartera(ByVal principal As String) As String
        sentencia = New StringBuilder(String.Empty)
        ' The '' and 0 constants fill columns that this query does not take from CARTERA_VENCIDA,
        ' keeping the shared column positions.
        sentencia.Append(" SELECT CV.Pre_CodigoCatastral, Sitio, Calle, Pre_Numero, Nombre, RUC_CI, '' as Pro_CiudadDomicilio, ")
        sentencia.Append(" CarVe_direccPropietario as Pro_DireccionDomicilio, '' as Domin, CarVe_NumTitulo, CarVe_ValTotalTerrPredio, ")
        ' Four investment values collapse into one column: for example, 100 + 0 + 20 + 30 gives
        ' 150.
        sentencia.Append(" CarVe_ValTotalEdifPredio, (CarVe_ValCultivos+CarVe_ValForestales+CarVe_ValObrasInter+CarVe_ValOtrasInver) as ValOtrasInversiones, ")
        sentencia.Append(" CarVe_ValComerPredio, CarVe_RebajaHipotec, CarVe_BaseImponible, CarVe_IPU, CarVe_TasaAdministrativa, ")
        sentencia.Append(" CarVe_Bomberos, CarVe_SolNoEdif, CarVe_SNERecargo, CarVe_ConstObsoleta, CarVe_ValorEmitido, CarVe_FechaEmision, ")
        sentencia.Append(" 0 as CarVe_Descuento, 0 as CarVe_Recargo, CarVe_Interes, CarVe_ValorTCobrado, CarVe_FechaRecaudacion, CarVe_Estado, ")
        ' 'R' as the last character of the title number gives Rural; any other character gives
        ' Urbano.
        sentencia.Append(" CarVe_TituloGral, case when right(CarVe_NumTitulo,1) = 'R' then 'Rural' else 'Urbano' end as tipoPredio, ")
        sentencia.Append(" left(CarVe_NumTitulo,4) as Año, CarVe_Magisterio, CarVe_MedicinaRural, CarVe_EducacionElemental, ")
        sentencia.Append(" CarVe_EstablecEducativos, CarVe_ViviendaRural, CarVe_OtrosAdicionales, CarVe_RecoleccionBasura, ")
        sentencia.Append(" CarVe_Valor1 as valor1, CarVe_Valor2 as valor2 ")
        ' The inner join keeps only titles found in VISTA_CARTERA_N_J, which supplies Nombre and
        ' RUC_CI. The left join keeps titles whose predio has no resolvable location, leaving
        ' Sitio and Calle null.
        sentencia.Append(" FROM CARTERA_VENCIDA CV JOIN " + VISTA_CARTERA_N_J() + " VC ON (CV.CarVe_NumTitulo = VC.NumTitulo) ")
        sentencia.Append(" LEFT JOIN " + UbicacionesPredio() + " P ON (CV.Pre_CodigoCatastral = P.Pre_CodigoCatastral) ")
        ' Placeholders before the states: NOMBRE and CEDULA bind one, AMBOS two (RUC/CI then
        ' name), CLAVE two (key then title number), and any other value, PREDIO included, one key.
        Select Case principal
            Case "NOMBRE"
                sentencia.Append(" WHERE Nombre=? ")
            Case "CEDULA"
                sentencia.Append(" WHERE RUC_CI=? ")
            Case "AMBOS"
                sentencia.Append(" WHERE (RUC_CI=? OR Nombre=?) ")
            Case "CLAVE"
                sentencia.Append(" WHERE CV.Pre_CodigoCatastral=? AND CarVe_NumTitulo=? ")
            Case Else
                sentencia.Append(" WHERE CV.Pre_CodigoCatastral=? ")
        End Select
        ' Both state placeholders always follow, so NOMBRE binds three values and CLAVE four.
        sentencia.Append(" AND (CarVe_Estado=? OR CarVe_Estado=?) ")
        sentencia.Append(" ORDER BY CarVe_NumTitulo ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' El título de un predio para las pantallas de cobro: 0 clave, 1 número, 2 a 8 avalúos,
    ''' 9 base imponible, 10 impuesto, 11 solar no edificado, 12 tasa administrativa, 13 bomberos,
    ''' 14 valor emitido, 15 fecha de emisión, 16 estado, 17 rebaja hipotecaria, 18 construcción
    ''' obsoleta, 19 recargo del solar no edificado, 20 a 25 contribuyente y ubicación, 26 y 27
    ''' valores adicionales, 28 a 32 lo cobrado. Parámetros: clave, año y los dos estados que no se muestran.
    ''' </summary>
    Public Function sp_ConsultaTituloPredio() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT T.Pre_CodigoCatastral, TitPr_NumTitulo, TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, ")
        sentencia.Append(" TitPr_ValCultivos, TitPr_ValForestales, TitPr_ValOtrasInver, TitPr_ValObrasInter, TitPr_ValComerPredio, ")
        sentencia.Append(" TitPr_BaseImponible, TitPr_IPU, TitPr_SolNoEdif, TitPr_TasaAdministrativa, TitPr_Bomberos, ")
        sentencia.Append(" TitPr_ValorEmitido, TitPr_FechaEmision, TitPr_Estado, TitPr_RebajaHipotec, TitPr_ConstObsoleta, ")
        sentencia.Append(" TitPr_SNERecargo, TitPr_Nombres, TitPr_RUC_CI, TitPr_DireccionCont, Sitio, Calle, Pre_Numero, ")
        sentencia.Append(" TitPr_Valor1, TitPr_Valor2, TitPr_Descuento, TitPr_Recargo, TitPr_Interes, TitPr_ValorTCobrado, ")
        sentencia.Append(" TitPr_FechaRecaudacion ")
        sentencia.Append(" FROM TITULOS_PREDIO T LEFT JOIN " + UbicacionesPredio() + " P ON (T.Pre_CodigoCatastral = P.Pre_CodigoCatastral) ")
        sentencia.Append(" WHERE T.Pre_CodigoCatastral=? AND left(TitPr_NumTitulo,4)=? ")
        ' not in needs both placeholders bound; binding the same state twice excludes only that
        ' one state.
        sentencia.Append(" AND TitPr_Estado not in (?, ?) ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Títulos del mismo contribuyente (nombre o RUC/CI) y tipo de predio, en las 28 columnas que
    ''' leen las grillas de otras propiedades: 0 clave, 1 calle, 3 total a pagar, 4 número, 5 estado,
    ''' 6 impuesto, 7 valor emitido, 22 a 24 descuento, recargo e interés, 26 selección. Parámetros:
    ''' nombre, RUC/CI, letra del tipo (U o R), año y dos estados.
    ''' </summary>
    Public Function sp_ConsultaOtrosTitulos() As String
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT T.Pre_CodigoCatastral, Calle, TitPr_Tipo as Tipo, TitPr_ValorTCobrado, TitPr_NumTitulo, ")
        sentencia.Append(" TitPr_Estado, TitPr_IPU, TitPr_ValorEmitido, TitPr_ValTotalTerrPredio, TitPr_ValTotalEdifPredio, ")
        sentencia.Append(" TitPr_ValCultivos, TitPr_ValForestales, TitPr_ValOtrasInver, TitPr_ValObrasInter, TitPr_ValComerPredio, ")
        sentencia.Append(" TitPr_BaseImponible, TitPr_SolNoEdif, TitPr_TasaAdministrativa, TitPr_Bomberos, TitPr_FechaEmision, ")
        sentencia.Append(" TitPr_RebajaHipotec, TitPr_ConstObsoleta, TitPr_Descuento, TitPr_Recargo, TitPr_Interes, ")
        ' Seleccion is the text '0' on every row, and TitPr_TituloGral comes after it as the last
        ' column.
        sentencia.Append(" TitPr_SNERecargo, '0' as Seleccion, TitPr_TituloGral ")
        sentencia.Append(" FROM TITULOS_PREDIO T LEFT JOIN " + UbicacionesPredio() + " P ON (T.Pre_CodigoCatastral = P.Pre_CodigoCatastral) ")
        ' A row matches on either the name or the RUC/CI, so passing one contributor's name and id
        ' finds titles recorded under either.
        sentencia.Append(" WHERE (TitPr_Nombres=? OR TitPr_RUC_CI=?) AND RIGHT(TitPr_NumTitulo,1)=? ")
        sentencia.Append(" AND left(TitPr_NumTitulo,4)=? AND (TitPr_Estado=? OR TitPr_Estado=?) ")
        sentencia.Append(" ORDER BY T.Pre_CodigoCatastral ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Títulos del predio (TITULOS_PREDIO, origen 'TITULO') y de la cartera vencida (origen
    ''' 'CARTERA') cuya clave (campo 0), contribuyente (1) o RUC/CI (2) empieza con el texto buscado.
    ''' Cada mitad toma el texto con %, la letra del tipo (U, R o %) y tres estados.
    ''' </summary>
    Public Function sp_BuscaTitulos(ByVal campo As Integer) As String
        ' campo indexes both arrays by position, so 0, 1 and 2 pick matching columns in each half;
        ' any other value raises IndexOutOfRangeException before any SQL is built. Only these
        ' fixed names are spliced into the text.
        Dim columnasTitulo() As String = {"Pre_CodigoCatastral", "TitPr_Nombres", "TitPr_RUC_CI"}
        Dim columnasCartera() As String = {"CV.Pre_CodigoCatastral", "Nombre", "RUC_CI"}
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" SELECT Pre_CodigoCatastral, TitPr_NumTitulo as NumTitulo, TitPr_Nombres as Nombre, TitPr_RUC_CI as RUC_CI, ")
        sentencia.Append(" TitPr_ValorEmitido as ValorEmitido, TitPr_ValorTCobrado as ValorCobrado, TitPr_Estado as Estado, 'TITULO' as Origen, ")
        sentencia.Append(" TitPr_DireccionCont as Direccion ")
        ' Binding '%' as the type letter matches any last character, so urban and rural titles
        ' both match.
        sentencia.Append(" FROM TITULOS_PREDIO WHERE " + columnasTitulo(campo) + " like ? AND RIGHT(TitPr_NumTitulo,1) like ? ")
        sentencia.Append(" AND TitPr_Estado in (?, ?, ?) ")
        ' UNION ALL keeps every row from both sources, and the second half's columns take their
        ' names from the first.
        sentencia.Append(" UNION ALL SELECT CV.Pre_CodigoCatastral, CarVe_NumTitulo, Nombre, RUC_CI, CarVe_ValorEmitido, CarVe_ValorTCobrado, ")
        sentencia.Append(" CarVe_Estado, 'CARTERA', CarVe_direccPropietario FROM CARTERA_VENCIDA CV JOIN " + VISTA_CARTERA_N_J() + " VC ON (CV.CarVe_NumTitulo = VC.NumTitulo) ")
        sentencia.Append(" WHERE " + columnasCartera(campo) + " like ? AND RIGHT(CarVe_NumTitulo,1) like ? AND CarVe_Estado in (?, ?, ?) ")
        ' The ordinal sort orders by cadastral key, then by title number, across both halves
        ' together.
        sentencia.Append(" ORDER BY 1, 2 ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Sitio (ubicación padre de cuatro caracteres), calle y número de cada predio.
    ''' </summary>
    Private Function UbicacionesPredio() As String
        ' C pairs each predio with its location description and parent code; S holds the locations
        ' whose codes are four characters long. Joining C's parent to S gives the Sitio. A predio
        ' whose parent is not such a location drops out, which is why the callers use LEFT JOIN.
        Return " (select C.Pre_CodigoCatastral, S.Ubi_Descripcion As Sitio, C.Ubi_Descripcion As Calle, Pre_Numero " & _
               " from (select Pre_CodigoCatastral, Ubi_Descripcion, U.Ubi_CodigoPadre, Pre_Numero from UBICACION U, PREDIO P " & _
               " where U.Ubi_Codigo = P.Ubi_Codigo) as C, (select Ubi_Descripcion, U.Ubi_codigo from UBICACION U " & _
               " where len(U.Ubi_Codigo) = 4) AS S where C.Ubi_CodigoPadre = S.Ubi_Codigo) "
    End Function
#End Region

End Class
