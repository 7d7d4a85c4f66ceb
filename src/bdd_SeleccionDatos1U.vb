''' <summary>
''' Builds the lookup queries for the urban selection screens and a check that a cadastral code
''' exists. The optional ficha argument changes the text each method returns. Each call replaces the
''' shared sentencia builder, so the field only ever holds the last query built. Callers must bind
''' the number of ? placeholders the chosen branch produced.
''' </summary>
Public Class bdd_SeleccionDatos1U
    Private sentencia As System.Text.StringBuilder

    ''' <summary>
    ''' Two placeholders: property type, then parent code. Only rows with state 'A' are listed.
    ''' </summary>
    Public Function sp_llenar_listas(Optional ByVal ficha As String = "") As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select desTe_codigo, DesTe_CodigoFicha, desTe_Descripcion, deste_coeficiente ")
        sentencia.Append(" from desc_Terreno ")
        sentencia.Append(" where DesTe_Estado = 'A'")
        sentencia.Append(" and DesTe_TipoPredio = ?")
        sentencia.Append(" and Deste_CodigoPadre = ?")
        ' With the default ficha the rows are ordered by ficha code. Any other value leaves them
        ' unordered.
        If ficha = "" Then
            sentencia.Append(" order by DesTe_CodigoFicha")
        End If
        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' Same two placeholders, in the order property type then parent code.
    ''' </summary>
    Public Function sp_llenar_listasinfraest(Optional ByVal ficha As String = "") As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select InfSe_Codigo,InfSe_CodigoFicha, InfSe_Descripcion,InfSe_Coeficiente  ")
        sentencia.Append(" from INFRA_SERV ")
        sentencia.Append(" where InfSe_TipoPredio = ?")
        sentencia.Append(" and InfSe_CodigoPadre = ?")
        sentencia.Append(" and InfSe_Estado = 'A'")
        If ficha = "" Then
            sentencia.Append(" order by InfSe_CodigoFicha")
        End If

        Return sentencia.ToString
    End Function

    Public Function sp_llenar_combos_suelos(Optional ByVal ficha As String = "") As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select UsoSu_Codigo, UsuSu_Descripcion, UsoSu_Coeficiente  ")
        sentencia.Append(" from USO_SUELO ")
        ' With the default ficha the query has one placeholder, the parent code. With any other
        ' value it has none and lists every active use. Both branches sort by code.
        If ficha = "" Then
            sentencia.Append(" where UsoSu_CodigoPadre = ?")
            sentencia.Append(" and UsoSu_Estado = 'A'")
        Else
            sentencia.Append(" where UsoSu_Estado = 'A'")
        End If
        sentencia.Append(" order by UsoSu_Codigo")

        Return sentencia.ToString
    End Function

    ''' <summary>
    ''' One placeholder. An empty result means no predio with that code has state 'A'.
    ''' </summary>
    Public Function sp_confirmar_codigo() As String
        sentencia = New System.Text.StringBuilder(String.Empty)
        sentencia.Append("select Pre_CodigoCatastral  ")
        sentencia.Append(" from predio ")
        sentencia.Append(" where Pre_CodigoCatastral = ?")
        sentencia.Append(" and pre_estado = 'A'")

        Return sentencia.ToString
    End Function

End Class
