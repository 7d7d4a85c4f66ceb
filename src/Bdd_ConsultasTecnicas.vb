' Builds SQL text for technical lookups: land and infrastructure factors, a predio's owner and
' rural land valuation. When Nombrebdd is MySQL, strings are joined with concat, otherwise with
' the + operator, so both engines return the same column shape. The factor and owner lookups bind
' one ? marker, while TerrenoRural puts its code prefix into the text.
Option Strict Off
Option Explicit On
Imports System.Text
Public Class Bdd_ConsultasTecnicas
    Dim sentencia As StringBuilder
    Public Function BuscaNombreFactorTerreno()
        sentencia = New StringBuilder(String.Empty)
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" select P.DesTe_Descripcion, concat(T.DesTe_CodigoFicha, '. ', T.DesTe_Descripcion), DesTe_Coeficiente  ")
        Else
            sentencia.Append(" select P.DesTe_Descripcion, T.DesTe_CodigoFicha + '. ' + T.DesTe_Descripcion, DesTe_Coeficiente  ")
        End If
        sentencia.Append("  from desc_terreno T,  ")
        ' The derived table P is the same table again, so each row picks up its parent's
        ' description through DesTe_CodigoPadre. A row without a matching parent is not returned.
        sentencia.Append("   (select Deste_Codigo, DesTe_Descripcion from desc_terreno ) P  ")
        sentencia.Append("  where p.Deste_Codigo = T.Deste_CodigoPadre ")
        sentencia.Append(" and T.DesTe_Codigo = ?")
        Return sentencia.ToString
    End Function
    Public Function BuscaNombreFactorInfraestructura()
        sentencia = New StringBuilder(String.Empty)
        If Nombrebdd = "MySQL" Then
            sentencia.Append(" select P.InfSe_Descripcion, concat(I.InfSe_CodigoFicha, '. ', I.InfSe_Descripcion), InfSe_Coeficiente  ")
        Else
            sentencia.Append(" select P.InfSe_Descripcion, I.InfSe_CodigoFicha + '. ' + I.InfSe_Descripcion, InfSe_Coeficiente  ")
        End If
        sentencia.Append(" from INFRA_SERV I, ")
        ' Uses the same parent lookup as the land factor query, through InfSe_CodigoPadre.
        sentencia.Append(" (select InfSe_Codigo, InfSe_Descripcion from INFRA_SERV ) P ")
        sentencia.Append(" where p.InfSe_Codigo = I.InfSe_CodigoPadre")
        sentencia.Append(" and I.InfSe_Codigo = ?")
        Return sentencia.ToString
    End Function
    Public Function BuscaPropietarioConsTec()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select RUC_CI, Nombre, pre_tipo ")
        sentencia.Append(" from VISTA_PREDIOS_N_J ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        Return sentencia.ToString
    End Function
    Public Function TerrenoRural(ByVal codigo As String) As Object
        sentencia = New StringBuilder(String.Empty)
        ' Returns nine columns; the seventh joins the use code and its description with a space.
        sentencia.Append("	SELECT  tp.Pre_CodigoCatastral, ZonHo_Descripcion, ClaTi_Descripcion, TerRup_Superficie,")
        If Nombrebdd = "MySQL" Then
            sentencia.Append("	ValApR_ValorTerreno,  UsoSuR_Coeficiente, concat(US.UsoSuR_Codigo, ' ', US.UsoSuR_Descripcion), CT.Clati_Codigo,US.UsoSur_Codigo ")
        Else
            sentencia.Append("	ValApR_ValorTerreno,  UsoSuR_Coeficiente, US.UsoSuR_Codigo + ' ' + US.UsoSuR_Descripcion, CT.Clati_Codigo,US.UsoSur_Codigo ")
        End If
        sentencia.Append("	FROM TERRENO_RURAL_PREDIO AS TP, SUPERFICIE_RURAL AS SR, 	")
        sentencia.Append("	VALOR_APLIC_RURAL AS VA, USO_SUELO_RURAL AS US, 	")
        sentencia.Append("	ZONA_HOMOGENEA AS ZH, CLASE_TIERRAS CT, PREDIO P	")
        ' The predio's total area selects the surface band whose lower bound is exclusive and
        ' upper bound inclusive. An area of 10 falls in a band from 0 to 10, not in one from 10 to
        ' 20.
        sentencia.Append(" WHERE Pre_AreaTotalTer > SupRu_ValorIni ")
        sentencia.Append(" and Pre_AreaTotalTer <= SupRu_ValorFin ")
        sentencia.Append("	and TP.ClaTi_Codigo=CT.ClaTi_Codigo	")
        sentencia.Append("	AND VA.ClaTi_Codigo =CT.ClaTi_Codigo	")
        sentencia.Append("	AND CT.ZonHo_Codigo = ZH.ZonHo_Codigo	")
        sentencia.Append("	AND VA.ClaTi_Codigo=TP.ClaTi_Codigo 	")
        sentencia.Append("	AND VA.SupRu_Codigo= SR.SupRu_Codigo 	")
        sentencia.Append("	and US.UsoSuR_Codigo=TP.UsoSuR_Codigo 	")
        ' Matches every predio whose cadastral code starts with codigo, with quotes doubled; an
        ' empty codigo keeps all predios.
        sentencia.Append("	AND tp.Pre_CodigoCatastral LIKE '" & Replace(codigo, "'", "''") & "%'	")
        sentencia.Append(" and P.Pre_CodigoCatastral=TP.Pre_CodigoCatastral ")
        sentencia.Append("	ORDER BY tp.Pre_CodigoCatastral 	")
        Return sentencia.ToString
    End Function
End Class
