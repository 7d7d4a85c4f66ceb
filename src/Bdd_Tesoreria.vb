' Builds parameterized UPDATE statements for the TITULOS_PREDIO and CARTERA_VENCIDA tables and
' returns them as text, with "?" positional placeholders; nothing here runs them. Each method
' first replaces the shared sentencia builder, so the returned string holds only its own
' statement. Callers must bind values in the exact order the placeholders appear. The last two
' values are always the cadastral code and the title number from the WHERE clause. Which SET
' columns appear depends on the string argument or on which method is chosen.
Imports System.Text
Partial Public Class Bdd_Tesoreria

    ''' <summary>
    ''' Recreated at the start of every method, so it holds only the most recently built statement.
    ''' </summary>
    Private sentencia As StringBuilder

    Public Function sp_CambioEstadoTitPr(ByVal tipoTransaccion As String)
        sentencia = New StringBuilder(String.Empty)

        sentencia.Append("UPDATE TITULOS_PREDIO ")
        sentencia.Append("SET TitPr_Estado=?, ")
        sentencia.Append("TitPr_Descuento=?, ")
        sentencia.Append("TitPr_Recargo=?, ")
        sentencia.Append("TitPr_Interes=?, ")
        sentencia.Append("TitPr_ValorTCobrado=?, ")
        ' "BAJA" and "COBRO" each give 9 placeholders (5 amounts, date, observations or general
        ' title, 2 keys). "DESMARCA" writes NULL for the date, so it needs only 8.
        Select Case tipoTransaccion
            Case "BAJA"
                sentencia.Append("TitPr_FechaRecaudacion=? ")
                sentencia.Append(",TitPr_Observaciones=? ")
            Case "COBRO"
                sentencia.Append("TitPr_FechaRecaudacion=?, ")
                sentencia.Append("TitPr_TituloGral=? ")
            Case "DESMARCA"
                sentencia.Append("TitPr_FechaRecaudacion=NULL, ")
                sentencia.Append("TitPr_TituloGral=? ")
        End Select


        ' Together the two keys pick one title row, and they are always bound last.
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("AND TitPr_NumTitulo=? ")

        Return sentencia.ToString
    End Function


    Public Function sp_CambioEstadoCarVe(ByVal tipoTransaccion As String)
        sentencia = New StringBuilder(String.Empty)

        sentencia.Append("UPDATE CARTERA_VENCIDA ")
        sentencia.Append("SET CarVe_Estado=?, ")
        sentencia.Append("CarVe_Interes=?, ")
        sentencia.Append("CarVe_ValorTCobrado=?, ")
        ' This table has three leading SET values. "BAJA" and "COBRO" therefore give 7
        ' placeholders and "DESMARCA" gives 6.
        Select Case tipoTransaccion
            Case "BAJA"
                sentencia.Append("CarVe_FechaRecaudacion=? ")
                sentencia.Append(",CarVe_Observaciones=? ")
            Case "COBRO"
                sentencia.Append("CarVe_FechaRecaudacion=? ")
                sentencia.Append(",CarVe_TituloGral=? ")
            Case "DESMARCA"
                sentencia.Append("CarVe_FechaRecaudacion=NULL ")
                sentencia.Append(",CarVe_TituloGral=? ")
        End Select
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("AND CarVe_NumTitulo=? ")

        Return sentencia.ToString
    End Function


    Public Function sp_MarcaDesmarcaTitulo(ByVal MD As String)

        sentencia = New StringBuilder(String.Empty)

        sentencia.Append("UPDATE TITULOS_PREDIO ")
        sentencia.Append("SET TitPr_Estado=?, ")
        sentencia.Append("TitPr_Descuento=?, ")
        sentencia.Append("TitPr_Recargo=?, ")
        sentencia.Append("TitPr_Interes=?, ")
        sentencia.Append("TitPr_ValorTCobrado=?, ")
        sentencia.Append("TitPr_FechaRecaudacion=? ")
        ' MD is a String compared with the number 1, so Visual Basic converts it for the
        ' comparison. When it matches, nine extra columns are inserted between the date and the
        ' general title. That gives 18 placeholders instead of 9.
        If MD = 1 Then
            sentencia.Append(" ,TitPr_BaseImponible=?, ")
            sentencia.Append(" TitPr_RebajaHipotec=?, ")
            sentencia.Append(" TitPr_IPU=?, ")
            sentencia.Append(" TitPr_SolNoEdif=?, ")
            sentencia.Append(" TitPr_TasaAdministrativa=?, ")
            sentencia.Append(" TitPr_ConstObsoleta=?, ")
            sentencia.Append(" TitPr_Bomberos=?, ")
            sentencia.Append(" TitPr_ValorEmitido=? ,TitPr_SNERecargo=? ")
        End If
        sentencia.Append(",TitPr_TituloGral=? ")
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("AND TitPr_NumTitulo=? ")

        Return sentencia.ToString
    End Function

    Public Function sp_MarcaDesmarcaTituloDividendos()

        sentencia = New StringBuilder(String.Empty)

        sentencia.Append("UPDATE TITULOS_PREDIO ")
        sentencia.Append("SET TitPr_Estado=?, ")
        ' These four amounts are added to the stored values rather than replacing them. For
        ' example, a stored discount of 10 and a bound 5 becomes 15. Repeated calls therefore
        ' accumulate, while the state, the date and the nine emitted columns are overwritten. The
        ' statement has 18 placeholders.
        sentencia.Append("TitPr_Descuento=TitPr_Descuento + ?, ")
        sentencia.Append("TitPr_Recargo= TitPr_Recargo + ?, ")
        sentencia.Append("TitPr_Interes= TitPr_Interes + ?, ")
        sentencia.Append("TitPr_ValorTCobrado=TitPr_ValorTCobrado + ?, ")
        sentencia.Append("TitPr_FechaRecaudacion=? ")

        sentencia.Append(" ,TitPr_BaseImponible=?, ")
        sentencia.Append(" TitPr_RebajaHipotec=?, ")
        sentencia.Append(" TitPr_IPU=?, ")
        sentencia.Append(" TitPr_SolNoEdif=?, ")
        sentencia.Append(" TitPr_TasaAdministrativa=?, ")
        sentencia.Append(" TitPr_ConstObsoleta=?, ")
        sentencia.Append(" TitPr_Bomberos=?, ")
        sentencia.Append(" TitPr_ValorEmitido=? ,TitPr_SNERecargo=? ")

        sentencia.Append(",TitPr_TituloGral=? ")
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("AND TitPr_NumTitulo=? ")

        Return sentencia.ToString
    End Function

    Public Function sp_DesmarcaTitulo()

        sentencia = New StringBuilder(String.Empty)

        ' Resets only the state and the four amounts, leaving the collection date and the general
        ' title untouched, and takes 7 placeholders.
        sentencia.Append("UPDATE TITULOS_PREDIO ")
        sentencia.Append("SET TitPr_Estado=?, ")
        sentencia.Append("TitPr_Descuento=?, ")
        sentencia.Append("TitPr_Recargo=?, ")
        sentencia.Append("TitPr_Interes=?, ")
        sentencia.Append("TitPr_ValorTCobrado=? ")
        sentencia.Append("WHERE Pre_CodigoCatastral=? ")
        sentencia.Append("AND TitPr_NumTitulo=? ")

        Return sentencia.ToString
    End Function

End Class
