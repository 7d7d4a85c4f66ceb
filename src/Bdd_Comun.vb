' Builds SQL text for key generation, predio deletion and marking, a predio count, and owner-data
' updates on the issued and paid title tables. Only sp_Generarclave puts values into the text; the
' other methods return positional ? markers for the caller to bind. Each call replaces the shared
' builder.
Imports System.Text
Public Class Bdd_Comun
    Dim sentencia As StringBuilder
    ''' <summary>
    ''' Returns the largest campo value among values exactly tañ characters long; for tañ 6 the
    ''' filter reads len(campo) = 6.
    ''' </summary>
    Public Function sp_Generarclave(ByVal tabla As String, ByVal campo As String, ByVal tañ As Short, Optional ByVal codigoPadre As String = "") As String
        sentencia = New StringBuilder(String.Empty)
        ' A non-empty codigoPadre adds a prefix match on Ubi_CodigoPadre, with single quotes
        ' doubled, whatever tabla is passed.
        If codigoPadre <> "" Then
            sentencia = New StringBuilder
            sentencia.Append(" select max (" & campo & ") from " & tabla)
            sentencia.Append(" where len(" & campo & ") = " & tañ)
            sentencia.Append(" and Ubi_CodigoPadre like '" & Replace(codigoPadre, "'", "''") & "%'")
        Else
            sentencia = New StringBuilder
            sentencia.Append(" select max (" & campo & ") from " & tabla)
            sentencia.Append(" where len(" & campo & ") = " & tañ)
        End If
        Return sentencia.ToString
    End Function

    Public Function sp_eliminarPredio()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" Delete from Predio ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function
    Public Function sp_UpdatePredioMadre()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update predio ")
        ' Marks the bound predio by setting Pre_PropiedadHorizontal to the fixed value 'M'.
        sentencia.Append(" set Pre_PropiedadHorizontal = 'M' ")
        sentencia.Append(" where ")
        sentencia.Append(" pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function
    Public Function sp_TotalPredios()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" select count(*) from predio ")
        sentencia.Append(" where pre_tipo = ? ")
        Return sentencia.ToString
    End Function
    Public Function sp_ModificacionCiudadanoTitulos()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update Titulos_Predio ")
        sentencia.Append(" set ")
        ' Bind RUC/CI, names, address and owner, then the cadastral code; every title row of that
        ' predio is updated.
        sentencia.Append(" Titpr_RUC_CI = ? ")
        sentencia.Append(" , TitPr_Nombres = ? ")
        sentencia.Append(" , TitPr_DireccionCont = ? ")
        sentencia.Append(" , Titpr_Propietario = ? ")
        sentencia.Append(" where  ")
        sentencia.Append(" pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function
    Public Function sp_ModificacionCiudadanoTitulosPagados()
        sentencia = New StringBuilder(String.Empty)
        sentencia.Append(" update Titulos_Pagados ")
        sentencia.Append(" set ")
        ' Uses the same bind order as sp_ModificacionCiudadanoTitulos, applied to Titulos_Pagados.
        sentencia.Append(" Titpa_RUC_CI = ? ")
        sentencia.Append(" , TitPa_Nombres = ? ")
        sentencia.Append(" , TitPa_DireccionCont = ? ")
        sentencia.Append(" , Titpa_Propietario = ? ")
        sentencia.Append(" where  ")
        sentencia.Append(" pre_CodigoCatastral = ? ")
        Return sentencia.ToString
    End Function
End Class
