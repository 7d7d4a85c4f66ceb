' Manages monthly rate records of two kinds, mora and finan, keyed by año and mes, using SQL text
' taken from Bdd_IntMensual. Each method builds its own ado from Modulo.Nombrebdd and
' Modulo.servidor, adds named parameters, then runs the SQL, so no connection state is shared
' between calls. The comprobar methods are the existence checks: nuevo_interes_finan inserts only
' when no matching row exists, and the eliminar methods delete only when one does.
' nuevo_interes_mora and the act methods run without a check. Boolean methods turn errors into
' False, while the cargar and act methods let them propagate.
Imports ManipulaDatos

Public Class Clas_IntMensual

    Public Function cargar_tabla_mora() As DataTable
        Dim con As New ado
        Dim dt As New DataTable
        Dim sql As String

        Dim instruc As New Bdd_IntMensual

        con.TipoBDD = Modulo.Nombrebdd
        con.DataSource = Modulo.servidor

        ' The mora load passes @mes as "00", while the finan load sends no parameters at all.
        con.agregaParametro("@mes", OleDb.OleDbType.VarChar, "00")
        sql = instruc.sp_cargar_mora()
        dt = con.EjecutaDataTable(sql)

        Return dt
    End Function

    Public Function cargar_tabla_finan() As DataTable
        Dim con As New ado
        Dim dt As New DataTable
        Dim sql As String

        Dim instruc As New Bdd_IntMensual

        con.TipoBDD = Modulo.Nombrebdd
        con.DataSource = Modulo.servidor

        sql = instruc.sp_cargar_finan()
        dt = con.EjecutaDataTable(sql)

        Return dt
    End Function

    'nuevo interes
    Public Function nuevo_interes_finan(ByVal año, ByVal mes, ByVal val) As Boolean
        Try
            ' Inserts only when comprobar_interes_finan reports no existing row for this año and
            ' mes. A found row and an error both return False, so the caller cannot tell them
            ' apart.
            If comprobar_interes_finan(año, mes) = False Then
                Dim con As New ado
                Dim dt As New DataTable
                Dim sql As String

                Dim instruc As New Bdd_IntMensual

                con.TipoBDD = Modulo.Nombrebdd
                con.DataSource = Modulo.servidor

                con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
                con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
                ' val is passed unconverted as Numeric here, unlike the mora insert, which
                ' converts it first.
                con.agregaParametro("@val", OleDb.OleDbType.Numeric, val)
                sql = instruc.sp_nuevo_interes_finan()
                dt = con.EjecutaDataTable(sql)
                con.LimpiarParametro()
                ' True means only that the call completed without an exception. The rows returned
                ' are not read.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function nuevo_interes_mora(ByVal año, ByVal mes, ByVal val) As Boolean
        Try
            Dim con As New ado
            Dim dt As New DataTable
            Dim sql As String

            Dim instruc As New Bdd_IntMensual

            con.TipoBDD = Modulo.Nombrebdd
            con.DataSource = Modulo.servidor

            con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
            con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
            ' CDbl runs before the query, so a val that cannot convert, such as "abc", throws here
            ' and the method returns False without touching the database.
            con.agregaParametro("@val", OleDb.OleDbType.Double, CDbl(val))
            sql = instruc.sp_nuevo_interes_mora()
            con.EjecutaNonQuery(sql)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    'actualizar interes
    Public Function act_interes_mora(ByVal año, ByVal mes, ByVal val) As DataTable
        Dim con As New ado
        Dim dt As New DataTable
        Dim sql As String

        Dim instruc As New Bdd_IntMensual

        con.TipoBDD = Modulo.Nombrebdd
        con.DataSource = Modulo.servidor

        ' Parameters are added in the order @val, @año, @mes, unlike the insert and check methods.
        ' Because OleDb binds parameters by position, this order has to match the placeholders in
        ' the update text.
        con.agregaParametro("@val", OleDb.OleDbType.Double, CDbl(val))
        con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
        con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
        sql = instruc.sp_act_interes_Mora()
        ' The update runs as a non-query. The DataTable returned is the empty one created above.
        con.EjecutaNonQuery(sql)
        Return dt
    End Function

    Public Function act_interes_finan(ByVal año, ByVal mes, ByVal val) As DataTable
        Dim con As New ado
        Dim dt As New DataTable
        Dim sql As String

        Dim instruc As New Bdd_IntMensual

        con.TipoBDD = Modulo.Nombrebdd
        con.DataSource = Modulo.servidor

        con.agregaParametro("@val", OleDb.OleDbType.Numeric, val)
        con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
        con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
        sql = instruc.sp_act_interes_fin()
        ' Unlike act_interes_mora, this runs through EjecutaDataTable and returns whatever table
        ' that yields. Exceptions are not caught here.
        dt = con.EjecutaDataTable(sql)
        Return dt
    End Function

    'comprobar
    Public Function comprobar_interes_mora(ByVal año, ByVal mes) As Boolean
        Try
            Dim con As New ado
            Dim dt As New DataTable
            Dim sql As String

            Dim instruc As New Bdd_IntMensual

            con.TipoBDD = Modulo.Nombrebdd
            con.DataSource = Modulo.servidor

            con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
            con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
            sql = instruc.sp_comprobar_interes_Mora()
            dt = con.EjecutaDataTable(sql)
            ' Any returned row counts as existing, whatever its content. An error also gives
            ' False, the same result as no row.
            If dt.Rows.Count <> 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function comprobar_interes_finan(ByVal año, ByVal mes) As Boolean
        Try
            Dim con As New ado
            Dim dt As New DataTable
            Dim sql As String

            Dim instruc As New Bdd_IntMensual

            con.TipoBDD = Modulo.Nombrebdd
            con.DataSource = Modulo.servidor

            con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
            con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
            sql = instruc.sp_comprobar_interes_Finan()
            dt = con.EjecutaDataTable(sql)
            If dt.Rows.Count <> 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    'eliminar
    Public Function eliminar_interes_mora(ByVal año, ByVal mes) As Boolean
        Try
            ' Deletes only after comprobar_interes_mora finds a row, so a missing record returns
            ' False without running the delete.
            If comprobar_interes_mora(año, mes) = True Then
                Dim con As New ado
                Dim dt As New DataTable
                Dim sql As String

                Dim instruc As New Bdd_IntMensual

                con.TipoBDD = Modulo.Nombrebdd
                con.DataSource = Modulo.servidor
                con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
                con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
                sql = instruc.sp_eliminar_interes_mora()
                dt = con.EjecutaDataTable(sql)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function eliminar_interes_finan(ByVal año, ByVal mes) As Boolean
        Try
            ' Same guard as the mora delete, using the finan check and delete text.
            If comprobar_interes_finan(año, mes) = True Then
                Dim con As New ado
                Dim dt As New DataTable
                Dim sql As String

                Dim instruc As New Bdd_IntMensual

                con.TipoBDD = Modulo.Nombrebdd
                con.DataSource = Modulo.servidor
                con.agregaParametro("@año", OleDb.OleDbType.VarChar, año)
                con.agregaParametro("@mes", OleDb.OleDbType.VarChar, mes)
                sql = instruc.sp_eliminar_interes_finan()
                dt = con.EjecutaDataTable(sql)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
