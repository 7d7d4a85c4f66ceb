''' <summary>
''' Texto de las vistas que las consultas arman en su FROM, como tabla derivada entre
''' paréntesis. El llamador le pone el alias.
''' </summary>
Public Class Bdd_Vistas

    ''' <summary>
    ''' ParDe_Codigo de PARAMETROS_DETERM_PREDIO de cada exención, recargo o afectación; la
    ''' columna vale 1 si el predio tiene ese código, si no 0.
    ''' </summary>
    Private Shared ReadOnly Afectaciones() As String = {"01 LeyA", "02 Culto", "03 Turismo", "04 Artesanos", "05 minusvalido", _
        "06 PatrimonioC", "07 SolarNE", "08 SNEImp", "09 ConsObs", "10 exencionesR", "11 ConstFondP", "12 DisminucionP", "13 EdificacionFP"}
    Private Shared ReadOnly Afectaciones2() As String = {"14 LeyA50", "15 PTM", "16 terrAgrU", "17 Riesgo", "18 Desas"}

    ''' <summary>
    ''' Predios con su propietario (VISTA_PREDIOS_N_J) y sus exenciones, recargos y afectaciones;
    ''' PrestamosH vale 1 si el predio tiene préstamos hipotecarios.
    ''' </summary>
    Public Function VISTA_EX_RECARGOS_AFECT() As String
        Return VistaParametros(Afectaciones, ", max(case when H.Pre_CodigoCatastral is null then 0 else 1 end) as PrestamosH", _
                               " left join (select distinct Pre_CodigoCatastral from PRESTAMOS_HIPOTECARIOS) H on H.Pre_CodigoCatastral = N.Pre_CodigoCatastral")
    End Function

    ''' <summary>
    ''' Las mismas claves con las otras afectaciones del predio.
    ''' </summary>
    Public ReadOnly Property VISTA_EX_RECARGOS_AFECT2() As String
        Get
            Return VistaParametros(Afectaciones2, "", "")
        End Get
    End Property

    ''' <summary>
    ''' Contribuyente de cada predio según sus títulos (nombre, RUC/CI y tipo de propietario que
    ''' graba la emisión), con dominio y tipo del predio. Con año solo cuentan los títulos de ese
    ''' año; vacío, todos. El año va en el texto, sin marca.
    ''' </summary>
    Public Function VISTA_PREDIOS_NJ_TESO(ByVal año As String) As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        sentencia.Append(" (select T.Pre_CodigoCatastral, max(T.TitPr_Nombres) as Nombre, max(T.TitPr_RUC_CI) as RUC_CI, ")
        sentencia.Append(" max(T.TitPr_Propietario) as Propietario, max(P.Pre_Tipo) as pre_tipo, max(P.Pre_Dominio) as pre_dominio ")
        sentencia.Append(" from SOLO_TITULOS T left join PREDIO P on P.Pre_CodigoCatastral = T.Pre_CodigoCatastral ")
        If año <> "" Then
            sentencia.Append(" where left(T.TitPr_NumTitulo,4) = '" & Replace(año, "'", "''") & "' ")
        End If
        sentencia.Append(" group by T.Pre_CodigoCatastral) ")
        Return sentencia.ToString
    End Function

    Private Function VistaParametros(ByVal columnas() As String, ByVal otraColumna As String, ByVal otraUnion As String) As String
        Dim sentencia As New Text.StringBuilder(String.Empty)
        Dim columna As String
        sentencia.Append(" (select N.Propietario, N.Pre_CodigoCatastral, N.RUC_CI, N.Nombre, N.pre_tipo, N.pre_dominio, P.Pre_UrbMarginal as pre_urbmarginal")
        For Each columna In columnas
            sentencia.Append(", max(case when D.ParDe_Codigo = '" & columna.Substring(0, 2) & "' then 1 else 0 end) as " & columna.Substring(3))
        Next
        sentencia.Append(otraColumna)
        sentencia.Append(" from VISTA_PREDIOS_N_J N inner join PREDIO P on P.Pre_CodigoCatastral = N.Pre_CodigoCatastral")
        sentencia.Append(" left join PARAMETROS_DETERM_PREDIO D on D.Pre_CodigoCatastral = N.Pre_CodigoCatastral")
        sentencia.Append(otraUnion)
        sentencia.Append(" group by N.Propietario, N.Pre_CodigoCatastral, N.RUC_CI, N.Nombre, N.pre_tipo, N.pre_dominio, P.Pre_UrbMarginal) ")
        Return sentencia.ToString
    End Function

End Class
