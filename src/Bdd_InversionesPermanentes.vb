''' <summary>
''' Returns SQL text for filling combos and lists of crop types, internal works and their
''' conservation states. Lookups by parent code put the code straight into the text with apostrophes
''' doubled. The parameterless crop list leaves a ? for the caller to bind.
''' </summary>
Public Class Bdd_InversionesPermanentes

    Dim sentencia As System.Text.StringBuilder

#Region "COMBOS Y LISTAS"

    Function sp_Combo_Inversiones()

    End Function

    Public Function sp_Cultivos(ByVal codPadre As String) As String
        Dim H As New System.Text.StringBuilder(String.Empty)
        H.Append("select TipCu_Codigo,TipCu_Descripcion from TIPO_CULTIVO ")
        H.Append("where TipCu_codPadre='")
        ' Doubling apostrophes keeps a quote inside codPadre from ending the string literal.
        H.Append(Replace(codPadre, "'", "''") + "' order by TipCu_Codigo")

        Return H.ToString
    End Function

    Function sp_ObrasInternas(ByVal codPadre As String) As String
        Dim h As New System.Text.StringBuilder(String.Empty)
        h.Append("select TipObI_Codigo,TipObI_Descripcion,TipObI_Unidad from TIPO_OBRAS_INTER ")
        h.Append("where ")
        ' An empty parent code selects top-level rows, which may be stored as null or as an empty
        ' string. The Access branch wraps both tests in parentheses; the other branch writes them
        ' without.
        If codPadre = "" Then
            If Nombrebdd = "ACCESS" Then
                h.Append(" (TipObI_codPadre='")
                h.Append(codPadre + "' OR TipObI_codPadre is null)")
            Else
                h.Append(" TipObI_codPadre is null OR  TipObI_codPadre=''")
            End If
        Else
            h.Append(" TipObI_codPadre='")
            h.Append(Replace(codPadre, "'", "''") + "' ")
        End If

        h.Append(" order by TipObI_Codigo")
        Return h.ToString
    End Function

    Function sp_OIConservacion() As String
        Dim h As New System.Text.StringBuilder(String.Empty)
        h.Append("Select distinct ConObi_Codigo, ConObi_Descripcion")
        h.Append(" from CONSERV_OBRAS_INTE")
        Return h.ToString
    End Function

    'para ingresar cultivos de accesorios agrícolas
    Function sp_Cultivos() As String
        Dim h As New System.Text.StringBuilder(String.Empty)
        h.Append("select TipCu_Codigo,TipCu_Descripcion from TIPO_CULTIVO ")
        ' The single parameter is a code length, so the list holds every crop at one depth of the
        ' code tree, sorted by description.
        h.Append("where len(TipCu_codPadre)=? ")
        h.Append("order by TipCu_Descripcion")
        Return h.ToString
    End Function
#End Region

End Class
