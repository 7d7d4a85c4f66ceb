' Builds the update that sets Pre_UrbMarginal on one Predio row; the caller binds the new value
' first, then the cadastral key.
Imports System.Text
Public Class Bdd_UrbMarg
    Dim sentencia As StringBuilder

    Public Sub New()

    End Sub
    Public Function sp_ModificacionPredioUrbMarg() As String
        Dim sentencia As New StringBuilder(String.Empty)
        sentencia.Append("update Predio ")
        sentencia.Append(" set Pre_UrbMarginal = ? ")
        sentencia.Append(" where ")
        sentencia.Append(" Pre_CodigoCatastral = ?   ")
        Return sentencia.ToString

    End Function
End Class
