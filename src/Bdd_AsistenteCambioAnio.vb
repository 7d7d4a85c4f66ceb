' Builds SQL statements as plain strings for the working-year database, named GarbeTro followed by
' AñoTrabajo. They check for and create that database and its title and audit tables, read, insert
' and delete rows, and report on the year's titles. Nothing here runs a statement: each method
' resets the shared builder sentencia, appends text and returns it, and the caller executes it and
' binds any ? placeholders in order. Most methods branch on Nombrebdd: "MySQL" gives MySQL syntax,
' and any other value gives SQL Server syntax with brackets, dbo objects and the
' Modern_Spanish_CI_AS collation. The ACCESS variants build year-suffixed tables with simpler
' types instead. On SQL Server, TITULOS_PREDIO must exist before TITULOS_PAGADOS is created,
' because the second table has a foreign key to the first.
Imports system.data.sqlclient

Public Class Bdd_AsistenteCambioAnio
    ''' <summary>
    ''' Shared scratch builder for every method. Each method assigns a new StringBuilder before
    ''' appending, so no text from an earlier call leaks into the next statement. Callers should
    ''' keep the returned string, not the field.
    ''' </summary>
    Dim sentencia As Text.StringBuilder
    ''' <summary>
    ''' Declared without As, so it returns Object holding the string. The single ? is the new value
    ''' for CoeDeE_Descripcion. The statement changes every PARAMETROS_GENERALES row whose code is
    ''' the text '07', and does nothing if no such row exists.
    ''' </summary>
    Public Function sp_ModificarAnioTrab()
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" Update PARAMETROS_GENERALES ")
        sentencia.Append(" set CoeDeE_Descripcion = ? ")
        sentencia.Append(" where ")
        sentencia.Append(" CoeDeE_Codigo = '07' ")
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Existence check for the year database: a returned row means it exists, and an empty result
    ''' means it must still be created, for example with sp_creaTablaDbAMEanio... after
    ''' sp_creaBaseDatosGarbeTro.
    ''' </summary>
    Public Function sp_consultaDBAmeanio()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        ' The comparison is against the exact text "MySQL". Every other value of Nombrebdd,
        ' including an empty one, falls through to the SQL Server query.
        If Nombrebdd = "MySQL" Then
            ' Un parámetro: el nombre de la base.
            sentencia.Append(" select schema_name from information_schema.schemata where schema_name = ? ")
            Return sentencia.ToString()
        End If
        sentencia.Append(" SELECT name FROM  ")
        sentencia.Append(" master.dbo.sysdatabases ")
        sentencia.Append(" WHERE ")
        ' Here the name goes into the text as a Unicode N'' literal instead of a placeholder, so
        ' the caller binds nothing for SQL Server but one value for MySQL.
        sentencia.Append(" name = N'" & nombre & "'")
        Return sentencia.ToString()
    End Function

    ''' <summary>
    ''' Creates the year database. For SQL Server it also fixes where the data and log files live,
    ''' how they grow and the default collation.
    ''' </summary>
    Public Function sp_creaBaseDatosGarbeTro()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim ubicacion As String
        ' The folder comes from the machine running this code, not from the database server. The
        ' SQL Server file paths below are built under it.
        ubicacion = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        Dim nombre = "GarbeTro" & AñoTrabajo
        If Nombrebdd = "MySQL" Then
            ' MySQL takes only the bare name, with no brackets, file placement or collation. The
            ' server decides those.
            sentencia.Append(" CREATE DATABASE " & nombre)
            Return sentencia.ToString()
        End If
        sentencia.Append(" CREATE DATABASE [" & nombre & "] ON  ")
        ' For a year text Y, the data file is GarbeTroY_Data.MDF under Program Files\Microsoft SQL
        ' Server\MSSQL\data, and it grows by 10% of its size each time it fills.
        sentencia.Append(" (NAME = N'" & nombre & "_Data', FILENAME = N'" & ubicacion & "\Microsoft SQL Server\MSSQL\data\" & nombre & "_Data.MDF', FILEGROWTH = 10%)")
        ' The log file sits next to the data file as GarbeTroY_Log.LDF and grows by the same 10%
        ' rule.
        sentencia.Append(" LOG ON (NAME = N'" & nombre & "_Log', FILENAME = N'" & ubicacion & "\Microsoft SQL Server\MSSQL\data\" & nombre & "_Log.LDF', FILEGROWTH = 10%)")
        ' Sets the database default to the same collation that each text column below declares
        ' explicitly, so joins and comparisons between them need no collation conversion.
        sentencia.Append(" COLLATE Modern_Spanish_CI_AS ")
        Return sentencia.ToString()
    End Function

    ''' <summary>
    ''' Table existence check for the audit table. A returned name means it exists. On MySQL the
    ''' caller binds the schema name, and on SQL Server nothing is bound.
    ''' </summary>
    Public Function sp_consultaTablaDbAMEanioPistas()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        If Nombrebdd = "MySQL" Then
            Return sp_consultaTablaMySQL("PISTA_AUDITORIA")
        End If
        sentencia.Append(" select name from dbo.sysobjects ")
        sentencia.Append(" where")
        ' object_id yields NULL for a missing table, so the query returns no rows. It names no
        ' database, so it must run on a connection already opened on the year database.
        sentencia.Append(" id = object_id(N'[dbo].[PISTA_AUDITORIA]')")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' The same existence pattern as the audit check, applied to TITULOS_PREDIO.
    ''' </summary>
    Public Function sp_consultaTablaDbAMEaniotitulos_predio()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        If Nombrebdd = "MySQL" Then
            Return sp_consultaTablaMySQL("TITULOS_PREDIO")
        End If
        sentencia.Append(" select name from dbo.sysobjects ")
        sentencia.Append(" where")
        sentencia.Append(" id = object_id(N'[dbo].[TITULOS_PREDIO]')")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Reads every row of the audit table whose name carries the year as a suffix, within the one
    ''' database. If that table does not exist, the engine raises an error instead of returning an
    ''' empty result.
    ''' </summary>
    Public Function sp_consultaTablaDbAMEanioPistasACCESS()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        sentencia.Append(" select * ")
        sentencia.Append(" from")
        sentencia.Append(" PISTA_AUDITORIA" & AñoTrabajo)
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' The year-suffixed counterpart for the title table, read in full.
    ''' </summary>
    Public Function sp_consultaTablaDbAMEaniotitulos_predioACCESS()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        sentencia.Append(" select * ")
        sentencia.Append(" from")
        sentencia.Append(" TITULOS_PREDIO" & AñoTrabajo)
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Existence check for TITULOS_PAGADOS, with the same binding rules as the other sysobjects and
    ''' information_schema checks.
    ''' </summary>
    Public Function sp_consultaTablaDbAMEaniotitulos_pagados()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        If Nombrebdd = "MySQL" Then
            Return sp_consultaTablaMySQL("TITULOS_PAGADOS")
        End If
        sentencia.Append(" select name from dbo.sysobjects ")
        sentencia.Append(" where")
        sentencia.Append(" id = object_id(N'[dbo].[TITULOS_PAGADOS]')")
        Return sentencia.ToString()
    End Function

    ''' <summary>
    ''' Creates the paid-titles table in the connection's current database. Its columns mirror
    ''' TITULOS_PREDIO with the TitPa prefix instead of TitPr, which lets the CarteraVencida3 and 4
    ''' queries read it the way 1 and 2 read the predio table.
    ''' </summary>
    Public Function sp_creaTablaDbAMEaniotitulos_pagados()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        If Nombrebdd = "MySQL" Then
            ' MySQL copies the structure of the same-named table from the current database. A
            ' MySQL CREATE TABLE ... LIKE does not carry foreign keys over, so that branch does
            ' not depend on creation order.
            Return sp_creaTablaMySQL("TITULOS_PAGADOS")
        End If
        sentencia.Append(" CREATE TABLE [TITULOS_PAGADOS] ( ")
        sentencia.Append(" [Pre_CodigoCatastral] [varchar] (18) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_RUC] [varchar] (13) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_CI] [varchar] (10) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_Nombres] [varchar] (100) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_Calle] [varchar] (100) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_numero] [varchar] (20) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_direccPropietario] [varchar] (150) COLLATE Modern_Spanish_CI_AS NULL , ")
        ' Scale 0 means this column keeps no decimal places, unlike the scale-4 amounts around it.
        ' SQL Server rounds a fractional value to a whole number when storing it here.
        sentencia.Append(" [TitPa_ValTotalTerrPredio] [numeric](18, 0) NULL , ")
        sentencia.Append(" [TitPa_ValTotalEdifPredio] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ValCultivos] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ValForestales] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ValObrasInter] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ValOtrasInver] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ValComerPredio] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_RebajaHipotec] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_BaseImponible] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_RebajaGeneral] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_IPU] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_Magisterio] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_EducacionElemental] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_MedicinaRural] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_EstablecEducativos] [numeric](18, 2) NULL , ")
        sentencia.Append(" [TitPa_SolNoEdif] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ConstObsoleta] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_SNERecargo] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ViviendaRural] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_FechaEmision] [datetime] NULL , ")
        sentencia.Append(" [TitPa_TituloGral] [varchar] (18) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_TasaAdministrativa] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_OtrosAdicionales] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_RecoleccionBasura] [numeric](18, 4) NULL , ")
        ' The one value column that rejects NULL. sp_generaInsert drops DBNull fields from its
        ' column list, so a source row with a null here produces an insert that SQL Server
        ' refuses.
        sentencia.Append(" [TitPa_Bomberos] [numeric](18, 4) NOT NULL , ")
        sentencia.Append(" [TitPa_ValorEmitido] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_ValorTCobrado] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_NumTitulo] [varchar] (15) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_Interes] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPa_FechaRecaudacion] [datetime] NULL , ")
        sentencia.Append(" [TitPa_Estado] [varchar] (1) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPa_Observaciones] [varchar] (250) COLLATE Modern_Spanish_CI_AS NULL,  ")
        ' Each paid title must match an existing TitPr_NumTitulo, so TITULOS_PREDIO has to be
        ' created and filled first. Deleting or renumbering a predio title removes or renumbers
        ' its paid rows along with it.
        sentencia.Append(" CONSTRAINT [FK_TITULOS_PAGADOS_TITULOS_PREDIO] FOREIGN KEY  ")
        sentencia.Append(" ( ")
        sentencia.Append(" [TitPa_NumTitulo] ")
        sentencia.Append(" ) REFERENCES [TITULOS_PREDIO] ( ")
        sentencia.Append(" [TitPr_NumTitulo] ")
        sentencia.Append(" ) ON DELETE CASCADE  ON UPDATE CASCADE  ")
        sentencia.Append(" ) ON [PRIMARY] ")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' Creates the predio titles table. It must precede sp_creaTablaDbAMEaniotitulos_pagados on SQL
    ''' Server, because that table's foreign key references this one.
    ''' </summary>
    Public Function sp_creaTablaDbAMEaniotitulos_predio()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        If Nombrebdd = "MySQL" Then
            Return sp_creaTablaMySQL("TITULOS_PREDIO")
        End If
        sentencia.Append(" CREATE TABLE [TITULOS_PREDIO] ( ")
        sentencia.Append(" [Pre_CodigoCatastral] [varchar] (18) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_RUC] [varchar] (13) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_CI] [varchar] (10) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_Nombres] [varchar] (100) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_Calle] [varchar] (100) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_numero] [varchar] (20) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_direccPropietario] [varchar] (150) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_ValTotalTerrPredio] [numeric](18, 0) NULL , ")
        sentencia.Append(" [TitPr_ValTotalEdifPredio] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ValCultivos] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ValForestales] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ValObrasInter] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ValOtrasInver] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ValComerPredio] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_RebajaHipotec] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_BaseImponible] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_RebajaGeneral] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_IPU] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_Magisterio] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_EducacionElemental] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_MedicinaRural] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_EstablecEducativos] [numeric](18, 2) NULL , ")
        sentencia.Append(" [TitPr_SolNoEdif] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ConstObsoleta] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_SNERecargo] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ViviendaRural] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_FechaEmision] [datetime] NULL , ")
        sentencia.Append(" [TitPr_TituloGral] [varchar] (18) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_TasaAdministrativa] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_OtrosAdicionales] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_RecoleccionBasura] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_Bomberos] [numeric](18, 4) NOT NULL , ")
        sentencia.Append(" [TitPr_ValorEmitido] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_ValorTCobrado] [numeric](18, 4) NULL , ")
        ' The title number is the primary key, so a second row with the same number is rejected.
        ' This key is what the TITULOS_PAGADOS foreign key points at.
        sentencia.Append(" [TitPr_NumTitulo] [varchar] (15) COLLATE Modern_Spanish_CI_AS NOT NULL CONSTRAINT [PK_TITULOS_PREDIO] PRIMARY KEY , ")
        sentencia.Append(" [TitPr_Interes] [numeric](18, 4) NULL , ")
        sentencia.Append(" [TitPr_FechaRecaudacion] [datetime] NULL , ")
        sentencia.Append(" [TitPr_Estado] [varchar] (1) COLLATE Modern_Spanish_CI_AS NULL , ")
        sentencia.Append(" [TitPr_Observaciones] [varchar] (250) COLLATE Modern_Spanish_CI_AS NULL ")
        sentencia.Append(" ) ")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' Access form of the predio table under the caller's name, typically TITULOS_PREDIO plus the
    ''' year as read by sp_consultaTablaDbAMEaniotitulos_predioACCESS. It has the same column names
    ''' but no collation, NOT NULL or key.
    ''' </summary>
    Public Function sp_creaTablaDbAMEaniotitulos_predioACCESS(ByVal tabla As String)
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        sentencia.Append(" CREATE TABLE " & tabla & " ( ")
        sentencia.Append(" Pre_CodigoCatastral varchar (18)  , ")
        sentencia.Append(" TitPr_RUC varchar (13)  , ")
        sentencia.Append(" TitPr_CI varchar (10)  , ")
        sentencia.Append(" TitPr_Nombres varchar (100)  , ")
        sentencia.Append(" TitPr_Calle varchar (100)  , ")
        sentencia.Append(" TitPr_numero varchar (20)  , ")
        sentencia.Append(" TitPr_direccPropietario varchar (150)  , ")
        ' All amounts become double here, so values lose the fixed scales of the SQL Server
        ' numeric columns.
        sentencia.Append(" TitPr_ValTotalTerrPredio double, ")
        sentencia.Append(" TitPr_ValTotalEdifPredio double , ")
        sentencia.Append(" TitPr_ValCultivos double , ")
        sentencia.Append(" TitPr_ValForestales double , ")
        sentencia.Append(" TitPr_ValObrasInter double , ")
        sentencia.Append(" TitPr_ValOtrasInver double, ")
        sentencia.Append(" TitPr_ValComerPredio double , ")
        sentencia.Append(" TitPr_RebajaHipotec double , ")
        sentencia.Append(" TitPr_BaseImponible double, ")
        sentencia.Append(" TitPr_RebajaGeneral double , ")
        sentencia.Append(" TitPr_IPU double , ")
        sentencia.Append(" TitPr_Magisterio double , ")
        sentencia.Append(" TitPr_EducacionElemental double , ")
        sentencia.Append(" TitPr_MedicinaRural double , ")
        sentencia.Append(" TitPr_EstablecEducativos double , ")
        sentencia.Append(" TitPr_SolNoEdif double , ")
        sentencia.Append(" TitPr_ConstObsoleta double , ")
        sentencia.Append(" TitPr_SNERecargo double , ")
        sentencia.Append(" TitPr_ViviendaRural double , ")
        sentencia.Append(" TitPr_FechaEmision datetime  , ")
        sentencia.Append(" TitPr_TituloGral varchar (18)  , ")
        sentencia.Append(" TitPr_TasaAdministrativa double , ")
        sentencia.Append(" TitPr_OtrosAdicionales double , ")
        sentencia.Append(" TitPr_RecoleccionBasura double , ")
        sentencia.Append(" TitPr_Bomberos double , ")
        sentencia.Append(" TitPr_ValorEmitido double , ")
        sentencia.Append(" TitPr_ValorTCobrado double , ")
        sentencia.Append(" TitPr_NumTitulo varchar (15) , ")
        sentencia.Append(" TitPr_Interes double , ")
        sentencia.Append(" TitPr_FechaRecaudacion datetime  , ")
        sentencia.Append(" TitPr_Estado varchar (1)  , ")
        sentencia.Append(" TitPr_Observaciones varchar (250)  ")
        sentencia.Append(" ) ")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' Creates the audit trail table in the connection's current database. It has the same binding
    ''' and order-free rules as the other create methods.
    ''' </summary>
    Public Function sp_creaTablaDbAMEaniopistas()
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        If Nombrebdd = "MySQL" Then
            Return sp_creaTablaMySQL("PISTA_AUDITORIA")
        End If
        sentencia.Append(" CREATE TABLE PISTA_AUDITORIA ( ")
        ' The id is required but has no identity or default, so every insert must supply it.
        sentencia.Append(" [PisAu_id] [int] NOT NULL ,")
        sentencia.Append(" [Usu_Codigo] [int] NULL ,")
        sentencia.Append(" [Usu_Nombre] [varchar] (50) COLLATE Modern_Spanish_CI_AS NULL ,")
        sentencia.Append(" [PisAu_Fecha] [datetime] NULL ,")
        sentencia.Append(" [PisAu_Ip] [varchar] (16) COLLATE Modern_Spanish_CI_AS NULL ,")
        sentencia.Append(" [PisAu_Maquina] [varchar] (50) COLLATE Modern_Spanish_CI_AS NULL ,")
        sentencia.Append(" [PisAu_Acciones] [varchar] (255) COLLATE Modern_Spanish_CI_AS NULL ,")
        sentencia.Append(" [PisAu_Desc] [varchar] (255) COLLATE Modern_Spanish_CI_AS NULL ,")
        sentencia.Append(" [PisAu_Desc2] [varchar] (255) COLLATE Modern_Spanish_CI_AS NULL ")
        sentencia.Append(" ) ON [PRIMARY]")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' Access form of the audit table under the caller's name, with the same columns as the SQL
    ''' Server one. No column is required.
    ''' </summary>
    Public Function sp_creaTablaDbAMEaniopistasACCESS(ByVal tabla As String)
        sentencia = New Text.StringBuilder(String.Empty)
        Dim nombre = "GarbeTro" & AñoTrabajo
        sentencia.Append(" CREATE TABLE " & tabla & " ( ")
        sentencia.Append(" PisAu_id int  ,")
        sentencia.Append(" Usu_Codigo int  ,")
        sentencia.Append(" Usu_Nombre varchar (50) ,")
        sentencia.Append(" PisAu_Fecha datetime  ,")
        sentencia.Append(" PisAu_Ip varchar (16) ,")
        sentencia.Append(" PisAu_Maquina varchar (50) ,")
        sentencia.Append(" PisAu_Acciones varchar (255) ,")
        sentencia.Append(" PisAu_Desc varchar(255) ,")
        sentencia.Append(" PisAu_Desc2 varchar(255) ")
        sentencia.Append(" )")
        Return sentencia.ToString
    End Function
    ''' <summary>
    ''' One of four complementary extracts of the year's titles joined to VISTA_TITULOS. This one
    ''' takes TITULOS_PREDIO rows whose RUC_CI is at most 10 characters or null, so it treats the
    ''' value as a cédula. pref prefixes every output alias, so "TitPr" yields TitPr_RUC, TitPr_CI
    ''' and so on, matching the predio table's columns. Only a subset of the title columns is
    ''' selected.
    ''' </summary>
    Public Function sp_ConsultaParaCarteraVencida1(ByVal pref As String) As String
        sentencia = New Text.StringBuilder(String.Empty)

        sentencia.Append(" SELECT  ")
        sentencia.Append(" v.Pre_CodigoCatastral as Pre_CodigoCatastral, ")
        ' The RUC slot is filled with 13 zero characters because the identifier in these rows goes
        ' into the CI column instead.
        sentencia.Append(" '0000000000000' as " & pref & "_RUC, ")
        sentencia.Append(" RUC_CI as " & pref & "_CI, ")
        sentencia.Append(" Nombre as " & pref & "_Nombres, ")
        sentencia.Append(" Calle as " & pref & "_Calle, ")
        sentencia.Append(" Pre_Numero as " & pref & "_numero, ")
        ' Both forms give NULL when either part is NULL: MySQL's concat does, and so does SQL
        ' Server's + with default settings. An owner missing a city therefore gets no address at
        ' all.
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" concat(Pro_CiudadDomicilio, ' - ', Pro_DireccionDomicilio) as " & pref & "_direccPropietario, ")
        Else
            sentencia.Append(" Pro_CiudadDomicilio + ' - ' +  Pro_DireccionDomicilio as " & pref & "_direccPropietario, ")
        End If
        sentencia.Append(" t.TitPr_ValTotalTerrPredio as " & pref & "_ValTotalTerrPredio , ")
        sentencia.Append(" t.TitPr_ValTotalEdifPredio as " & pref & "_ValTotalEdifPredio, ")
        sentencia.Append(" t.TitPr_ValCultivos as " & pref & "_ValCultivos , ")
        sentencia.Append(" t.TitPr_ValForestales as " & pref & "_ValForestales, ")
        sentencia.Append(" t.TitPr_ValObrasInter as " & pref & "_ValObrasInter, ")
        sentencia.Append(" t.TitPr_ValOtrasInver as " & pref & "_ValOtrasInver, ")
        sentencia.Append(" t.TitPr_ValComerPredio as " & pref & "_ValComerPredio , ")
        sentencia.Append(" t.TitPr_RebajaHipotec as " & pref & "_RebajaHipotec, ")
        sentencia.Append(" t.TitPr_BaseImponible as " & pref & "_BaseImponible, ")
        sentencia.Append(" t.TitPr_IPU as " & pref & "_IPU, ")
        sentencia.Append(" t.TitPr_SolNoEdif as " & pref & "_SolNoEdif, ")
        sentencia.Append(" t.TitPr_ConstObsoleta as " & pref & "_ConstObsoleta, ")
        sentencia.Append(" t.TitPr_SNERecargo as " & pref & "_SNERecargo, ")
        sentencia.Append(" t.TitPr_FechaEmision as " & pref & "_FechaEmision, ")
        sentencia.Append(" t.TitPr_TituloGral as " & pref & "_TituloGral, ")
        sentencia.Append(" t.TitPr_TasaAdministrativa as " & pref & "_TasaAdministrativa, ")
        sentencia.Append(" t.TitPr_Bomberos as " & pref & "_Bomberos, ")
        sentencia.Append(" t.TitPr_ValorEmitido as " & pref & "_ValorEmitido, ")
        sentencia.Append(" t.TitPr_NumTitulo as " & pref & "_NumTitulo, ")
        sentencia.Append(" t.TitPr_Estado as " & pref & "_Estado, ")
        sentencia.Append(" t.TitPr_FechaRecaudacion as " & pref & "_FechaRecaudacion, ")
        sentencia.Append(" t.TitPr_ValorTCobrado as " & pref & "_ValorTCobrado ")
        ' Implicit join through the WHERE clause. A title row appears only if the view has a row
        ' with the same cadastral code and the same title number.
        sentencia.Append("  from VISTA_TITULOS v, Titulos_Predio t ")
        sentencia.Append(" where ")
        sentencia.Append(" v.Pre_CodigoCatastral = t.Pre_CodigoCatastral ")
        sentencia.Append(" and v.TitPr_NumTitulo = t.TitPr_NumTitulo ")
        ' Together with the >10 test in query 2, this splits the rows by identifier length. A
        ' 10-character value and a null both land here, and a 13-character value goes to query 2.
        sentencia.Append(" and (len(RUC_CI)<=10 or RUC_CI is null) ")
        ' The year text is a prefix pattern. A title number that starts with AñoTrabajo matches,
        ' and one that contains it only later does not.
        sentencia.Append(" and t.TitPr_NumTitulo like '" & AñoTrabajo & "%'")
        sentencia.Append(" order by V.Pre_CodigoCatastral ")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Counterpart of query 1 for identifiers longer than 10 characters, which are treated as RUC.
    ''' It has the same joins, year filter and ordering.
    ''' </summary>
    Public Function sp_ConsultaParaCarteraVencida2(ByVal pref As String) As String
        sentencia = New Text.StringBuilder(String.Empty)

        sentencia.Append(" SELECT  ")
        sentencia.Append(" v.Pre_CodigoCatastral as Pre_CodigoCatastral, ")
        sentencia.Append(" RUC_CI as " & pref & "_RUC, ")
        ' The CI slot is filled with 10 zero characters, the mirror image of the 13-zero RUC in
        ' queries 1 and 3.
        sentencia.Append(" '0000000000' as " & pref & "_CI, ")
        sentencia.Append(" Nombre as " & pref & "_Nombres, ")
        sentencia.Append(" Calle as " & pref & "_Calle, ")
        sentencia.Append(" Pre_Numero as " & pref & "_numero, ")
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" concat(Pro_CiudadDomicilio, ' - ', Pro_DireccionDomicilio) as " & pref & "_direccPropietario, ")
        Else
            sentencia.Append(" Pro_CiudadDomicilio + ' - ' +  Pro_DireccionDomicilio as " & pref & "_direccPropietario, ")
        End If
        sentencia.Append(" t.TitPr_ValTotalTerrPredio as " & pref & "_ValTotalTerrPredio , ")
        sentencia.Append(" t.TitPr_ValTotalEdifPredio as " & pref & "_ValTotalEdifPredio, ")
        sentencia.Append(" t.TitPr_ValCultivos as " & pref & "_ValCultivos , ")
        sentencia.Append(" t.TitPr_ValForestales as " & pref & "_ValForestales, ")
        sentencia.Append(" t.TitPr_ValObrasInter as " & pref & "_ValObrasInter, ")
        sentencia.Append(" t.TitPr_ValOtrasInver as " & pref & "_ValOtrasInver, ")
        sentencia.Append(" t.TitPr_ValComerPredio as " & pref & "_ValComerPredio , ")
        sentencia.Append(" t.TitPr_RebajaHipotec as " & pref & "_RebajaHipotec, ")
        sentencia.Append(" t.TitPr_BaseImponible as " & pref & "_BaseImponible, ")
        sentencia.Append(" t.TitPr_IPU as " & pref & "_IPU, ")
        sentencia.Append(" t.TitPr_SolNoEdif as " & pref & "_SolNoEdif, ")
        sentencia.Append(" t.TitPr_ConstObsoleta as " & pref & "_ConstObsoleta, ")
        sentencia.Append(" t.TitPr_SNERecargo as " & pref & "_SNERecargo, ")
        sentencia.Append(" t.TitPr_FechaEmision as " & pref & "_FechaEmision, ")
        sentencia.Append(" t.TitPr_TituloGral as " & pref & "_TituloGral, ")
        sentencia.Append(" t.TitPr_TasaAdministrativa as " & pref & "_TasaAdministrativa, ")
        sentencia.Append(" t.TitPr_Bomberos as " & pref & "_Bomberos, ")
        sentencia.Append(" t.TitPr_ValorEmitido as " & pref & "_ValorEmitido, ")
        sentencia.Append(" t.TitPr_NumTitulo as " & pref & "_NumTitulo, ")
        sentencia.Append(" t.TitPr_Estado as " & pref & "_Estado, ")
        sentencia.Append(" t.TitPr_FechaRecaudacion as " & pref & "_FechaRecaudacion, ")
        sentencia.Append(" t.TitPr_ValorTCobrado as " & pref & "_ValorTCobrado ")
        sentencia.Append("  from VISTA_TITULOS v, Titulos_Predio t ")
        sentencia.Append(" where ")
        sentencia.Append(" v.Pre_CodigoCatastral = t.Pre_CodigoCatastral ")
        sentencia.Append(" and v.TitPr_NumTitulo = t.TitPr_NumTitulo ")
        ' A null RUC_CI has no length and fails this test, so null rows appear only in queries 1
        ' and 3.
        sentencia.Append(" and (len(RUC_CI)>10) ")
        sentencia.Append(" and t.TitPr_NumTitulo like '" & AñoTrabajo & "%'")
        sentencia.Append(" order by V.Pre_CodigoCatastral ")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Same split as query 1 for identifiers of at most 10 characters or null, but it reads
    ''' TITULOS_PAGADOS and its TitPa columns. The output keeps the pref aliases, so its rows line
    ''' up with those of queries 1 and 2.
    ''' </summary>
    Public Function sp_ConsultaParaCarteraVencida3(ByVal pref As String) As String
        sentencia = New Text.StringBuilder(String.Empty)

        sentencia.Append(" SELECT  ")
        sentencia.Append(" v.Pre_CodigoCatastral as Pre_CodigoCatastral, ")
        sentencia.Append(" '0000000000000' as " & pref & "_RUC, ")
        sentencia.Append(" RUC_CI as " & pref & "_CI, ")
        sentencia.Append(" Nombre as " & pref & "_Nombres, ")
        sentencia.Append(" Calle as " & pref & "_Calle, ")
        sentencia.Append(" Pre_Numero as " & pref & "_numero, ")
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" concat(Pro_CiudadDomicilio, ' - ', Pro_DireccionDomicilio) as " & pref & "_direccPropietario, ")
        Else
            sentencia.Append(" Pro_CiudadDomicilio + ' - ' +  Pro_DireccionDomicilio as " & pref & "_direccPropietario, ")
        End If
        sentencia.Append(" t.TitPa_ValTotalTerrPredio as " & pref & "_ValTotalTerrPredio , ")
        sentencia.Append(" t.TitPa_ValTotalEdifPredio as " & pref & "_ValTotalEdifPredio, ")
        sentencia.Append(" t.TitPa_ValCultivos as " & pref & "_ValCultivos , ")
        sentencia.Append(" t.TitPa_ValForestales as " & pref & "_ValForestales, ")
        sentencia.Append(" t.TitPa_ValObrasInter as " & pref & "_ValObrasInter, ")
        sentencia.Append(" t.TitPa_ValOtrasInver as " & pref & "_ValOtrasInver, ")
        sentencia.Append(" t.TitPa_ValComerPredio as " & pref & "_ValComerPredio , ")
        sentencia.Append(" t.TitPa_RebajaHipotec as " & pref & "_RebajaHipotec, ")
        sentencia.Append(" t.TitPa_BaseImponible as " & pref & "_BaseImponible, ")
        sentencia.Append(" t.TitPa_IPU as " & pref & "_IPU, ")
        sentencia.Append(" t.TitPa_SolNoEdif as " & pref & "_SolNoEdif, ")
        sentencia.Append(" t.TitPa_ConstObsoleta as " & pref & "_ConstObsoleta, ")
        sentencia.Append(" t.TitPa_SNERecargo as " & pref & "_SNERecargo, ")
        sentencia.Append(" t.TitPa_FechaEmision as " & pref & "_FechaEmision, ")
        sentencia.Append(" t.TitPa_TituloGral as " & pref & "_TituloGral, ")
        sentencia.Append(" t.TitPa_TasaAdministrativa as " & pref & "_TasaAdministrativa, ")
        sentencia.Append(" t.TitPa_Bomberos as " & pref & "_Bomberos, ")
        sentencia.Append(" t.TitPa_ValorEmitido as " & pref & "_ValorEmitido, ")
        sentencia.Append(" t.TitPa_NumTitulo as " & pref & "_NumTitulo, ")
        sentencia.Append(" t.TitPa_Estado as " & pref & "_Estado, ")
        sentencia.Append(" t.TitPa_FechaRecaudacion as " & pref & "_FechaRecaudacion, ")
        sentencia.Append(" t.TitPa_ValorTCobrado as " & pref & "_ValorTCobrado ")
        sentencia.Append("  from VISTA_TITULOS v, Titulos_Pagados t ")
        sentencia.Append(" where ")
        sentencia.Append(" v.Pre_CodigoCatastral = t.Pre_CodigoCatastral ")
        ' The view's predio title number is matched against the paid-title number, the same link
        ' the foreign key enforces on SQL Server.
        sentencia.Append(" and v.TitPr_NumTitulo = t.TitPa_NumTitulo ")
        sentencia.Append(" and (len(RUC_CI)<=10 or RUC_CI is null) ")
        sentencia.Append(" and t.TitPa_NumTitulo like '" & AñoTrabajo & "%'")
        sentencia.Append(" order by V.Pre_CodigoCatastral ")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Paid-titles counterpart of query 2, for identifiers longer than 10 characters, with zeros in
    ''' the CI slot.
    ''' </summary>
    Public Function sp_ConsultaParaCarteraVencida4(ByVal pref As String) As String
        sentencia = New Text.StringBuilder(String.Empty)

        sentencia.Append(" SELECT  ")
        sentencia.Append(" v.Pre_CodigoCatastral as Pre_CodigoCatastral, ")
        sentencia.Append(" RUC_CI as " & pref & "_RUC, ")
        sentencia.Append(" '0000000000' as " & pref & "_CI, ")
        sentencia.Append(" Nombre as " & pref & "_Nombres, ")
        sentencia.Append(" Calle as " & pref & "_Calle, ")
        sentencia.Append(" Pre_Numero as " & pref & "_numero, ")
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" concat(Pro_CiudadDomicilio, ' - ', Pro_DireccionDomicilio) as " & pref & "_direccPropietario, ")
        Else
            sentencia.Append(" Pro_CiudadDomicilio + ' - ' +  Pro_DireccionDomicilio as " & pref & "_direccPropietario, ")
        End If
        sentencia.Append(" t.TitPa_ValTotalTerrPredio as " & pref & "_ValTotalTerrPredio , ")
        sentencia.Append(" t.TitPa_ValTotalEdifPredio as " & pref & "_ValTotalEdifPredio, ")
        sentencia.Append(" t.TitPa_ValCultivos as " & pref & "_ValCultivos , ")
        sentencia.Append(" t.TitPa_ValForestales as " & pref & "_ValForestales, ")
        sentencia.Append(" t.TitPa_ValObrasInter as " & pref & "_ValObrasInter, ")
        sentencia.Append(" t.TitPa_ValOtrasInver as " & pref & "_ValOtrasInver, ")
        sentencia.Append(" t.TitPa_ValComerPredio as " & pref & "_ValComerPredio , ")
        sentencia.Append(" t.TitPa_RebajaHipotec as " & pref & "_RebajaHipotec, ")
        sentencia.Append(" t.TitPa_BaseImponible as " & pref & "_BaseImponible, ")
        sentencia.Append(" t.TitPa_IPU as " & pref & "_IPU, ")
        sentencia.Append(" t.TitPa_SolNoEdif as " & pref & "_SolNoEdif, ")
        sentencia.Append(" t.TitPa_ConstObsoleta as " & pref & "_ConstObsoleta, ")
        sentencia.Append(" t.TitPa_SNERecargo as " & pref & "_SNERecargo, ")
        sentencia.Append(" t.TitPa_FechaEmision as " & pref & "_FechaEmision, ")
        sentencia.Append(" t.TitPa_TituloGral as " & pref & "_TituloGral, ")
        sentencia.Append(" t.TitPa_TasaAdministrativa as " & pref & "_TasaAdministrativa, ")
        sentencia.Append(" t.TitPa_Bomberos as " & pref & "_Bomberos, ")
        sentencia.Append(" t.TitPa_ValorEmitido as " & pref & "_ValorEmitido, ")
        sentencia.Append(" t.TitPa_NumTitulo as " & pref & "_NumTitulo, ")
        sentencia.Append(" t.TitPa_Estado as " & pref & "_Estado, ")
        sentencia.Append(" t.TitPa_FechaRecaudacion as " & pref & "_FechaRecaudacion, ")
        sentencia.Append(" t.TitPa_ValorTCobrado as " & pref & "_ValorTCobrado ")
        sentencia.Append("  from VISTA_TITULOS v, Titulos_Pagados t ")
        sentencia.Append(" where ")
        sentencia.Append(" v.Pre_CodigoCatastral = t.Pre_CodigoCatastral ")
        sentencia.Append(" and v.TitPr_NumTitulo = t.TitPa_NumTitulo ")
        sentencia.Append(" and (len(RUC_CI)>10) ")
        sentencia.Append(" and t.TitPa_NumTitulo like '" & AñoTrabajo & "%'")
        sentencia.Append(" order by v.Pre_CodigoCatastral ")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Returns every row and column of the named table. The name is inserted as given, so it may
    ''' include a year suffix or a qualifier.
    ''' </summary>
    Public Function sp_generaConsulta(ByVal tabla As String) As String
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" select *")
        sentencia.Append(" FROM " + tabla)
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Builds an INSERT for row r of the first table in ds, listing only the columns whose value is
    ''' not DBNull. The caller must bind one value per listed column, in column order. For a row
    ''' with columns A, B and C where B is DBNull, the result reads " insert into T ( A, C )  values
    ''' ( ? , ?  ) ". If r is outside the row range, Rows(r) throws.
    ''' </summary>
    Public Function sp_generaInsert(ByVal ds As data.DataSet, ByVal r As Long, ByVal tabla As String) As String
        sentencia = New Text.StringBuilder(String.Empty)
        Dim mt As data.DataTable
        mt = ds.Tables(0)
        Dim i, j As Integer
        Dim hayColumna As Boolean = False
        sentencia.Append(" insert into " + tabla)
        sentencia.Append(" ( ")
        ' hayColumna puts a comma before every name except the first one that is kept, so skipped
        ' null columns leave no stray separators.
        For i = 0 To mt.Columns.Count - 1
            If mt.Rows(r).Item(i) IsNot DBNull.Value Then
                If hayColumna Then sentencia.Append(", ")
                sentencia.Append(mt.Columns(i).ColumnName)
                hayColumna = True
            End If
        Next
        sentencia.Append(" ) ")
        sentencia.Append(" values ")
        sentencia.Append(" ( ")
        ' The flag is reset and the same DBNull test is repeated, so the number of ? marks always
        ' equals the number of names. A row that is all DBNull yields two empty lists.
        hayColumna = False
        For j = 0 To mt.Columns.Count - 1
            If mt.Rows(r).Item(j) IsNot DBNull.Value Then
                If hayColumna Then sentencia.Append(", ")
                sentencia.Append("? ")
                hayColumna = True
            End If
        Next
        sentencia.Append(" ) ")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Deletes every row of the named table, since no WHERE clause is added.
    ''' </summary>
    Public Function sp_EliminacionRegistros(ByVal tabla As String) As String
        sentencia = New Text.StringBuilder(String.Empty)

        sentencia.Append(" delete ")
        sentencia.Append(" FROM " + tabla)
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Removes only the titles whose number starts with the working year. Where the SQL Server
    ''' foreign key exists, the matching TITULOS_PAGADOS rows are deleted with them by the cascade.
    ''' </summary>
    Public Function sp_EliminacionRegistrosTitulos() As String
        sentencia = New Text.StringBuilder(String.Empty)

        sentencia.Append(" delete ")
        sentencia.Append(" FROM TITULOS_PREDIO ")
        sentencia.Append(" where TitPr_NumTitulo like '" & AñoTrabajo & "%'")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Adds 2 to every building's construction age, with no filter. Running it twice adds 4, so an
    ''' age of 10 becomes 14 instead of 12.
    ''' </summary>
    ''' <summary>
    ''' MariaDB: la tabla en la base del año, GarbeTro seguida del año de trabajo. Un parámetro: el
    ''' nombre de esa base.
    ''' </summary>
    Private Function sp_consultaTablaMySQL(ByVal tabla As String) As String
        ' The schema is bound as the single parameter, while the table name is written into the
        ' text. Callers pass fixed names such as PISTA_AUDITORIA.
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" select table_name from information_schema.tables ")
        sentencia.Append(" where table_schema = ? and table_name = '" & tabla & "'")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' MariaDB: la tabla de la base del año con las mismas columnas que la de la base de trabajo.
    ''' </summary>
    Private Function sp_creaTablaMySQL(ByVal tabla As String) As String
        sentencia = New Text.StringBuilder(String.Empty)
        ' The unqualified source table resolves in the connection's current database, so this must
        ' run while connected to the working database that already holds tabla.
        sentencia.Append(" CREATE TABLE GarbeTro" & AñoTrabajo & "." & tabla & " LIKE " & tabla)
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Títulos del año en los estados pedidos, para los reportes del cierre. Tres parámetros: el
    ''' año seguido de %, y dos estados (C y Q cobrados, E y N por cobrar).
    ''' </summary>
    Public Function sp_ReporteTitulos() As String
        ' The IN list always has exactly two slots. To report a single state, bind the same value
        ' to both.
        sentencia = New Text.StringBuilder(String.Empty)
        sentencia.Append(" select TitPr_NumTitulo, Pre_CodigoCatastral, TitPr_Nombres, TitPr_ValorEmitido, ")
        sentencia.Append(" TitPr_ValorTCobrado, TitPr_FechaRecaudacion, TitPr_Estado ")
        sentencia.Append(" from SOLO_TITULOS ")
        sentencia.Append(" where TitPr_NumTitulo like ? and TitPr_Estado in (?, ?) ")
        sentencia.Append(" order by TitPr_NumTitulo ")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Cierre de la emisión del año: títulos y valores por estado. Un parámetro: el año seguido de %.
    ''' </summary>
    Public Function sp_ReporteCierreEmision() As String
        sentencia = New Text.StringBuilder(String.Empty)
        ' Returns one row per state. For example, three titles in state E emitted at 10, 20 and
        ' null give Titulos 3 and Emitido 30, because count(*) counts every row and sum skips
        ' nulls.
        sentencia.Append(" select TitPr_Estado, count(*) as Titulos, sum(TitPr_ValorEmitido) as Emitido, ")
        sentencia.Append(" sum(TitPr_ValorTCobrado) as Cobrado ")
        sentencia.Append(" from SOLO_TITULOS ")
        sentencia.Append(" where TitPr_NumTitulo like ? ")
        sentencia.Append(" group by TitPr_Estado ")
        Return sentencia.ToString()
    End Function
    ''' <summary>
    ''' Binds no parameters and touches every row of BLOQUES_PREDIO in whichever database the
    ''' caller's connection is on.
    ''' </summary>
    Public Function sp_depreciacion() As String
        sentencia = New Text.StringBuilder(String.Empty)

        sentencia.Append(" update BLOQUES_PREDIO ")
        sentencia.Append(" set BloPr_EdadConstr = BloPr_EdadConstr + 2 ")
        Return sentencia.ToString()
    End Function
End Class
