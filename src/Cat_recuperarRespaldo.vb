''' <summary>
''' Devuelve la base al estado de un respaldo sacado con Cat_SacarRespaldos (RespCat_d_m_aaaa).
''' </summary>
Public Class Cat_recuperarRespaldo
    Dim zUtil As New Clas_RespaldosComprimir

    Private Sub btn_Origen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Origen.Click
        ' The dialog lists only files named RespCat_ with a .zip or .dat extension.
        OpenFileDialog1.InitialDirectory = "C:\Respaldos SIC"
        OpenFileDialog1.Filter = "Respaldos (RespCat_*.zip;RespCat_*.dat)|RespCat_*.zip;RespCat_*.dat"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txt_origen.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_recuperar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_recuperar.Click
        Recuperar_respaldo()
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cada base se recupera del archivo que escribió su respaldo: ACCESS, la base .mdb comprimida;
    ''' MySQL, el volcado de sentencias comprimido; SQL Server, el archivo de BACKUP DATABASE.
    ''' </summary>
    Sub Recuperar_respaldo()
        Dim ado As New ManipulaDatos.ado
        Dim archivo As String = txt_origen.Text.Trim

        If archivo = "" Then
            MsgBox("Escoja el archivo de respaldo", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("La información actual será reemplazada por la del respaldo." & vbCrLf & "¿Está seguro que desea recuperarlo?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Try
            ado.TipoBDD = Nombrebdd
            ado.DataSource = servidor
            If Nombrebdd = "ACCESS" Then
                ' For ACCESS, a network setup ("R") extracts over the path in servidor minus its
                ' first two characters. Otherwise the archive goes to catastro.mdb, resolved from
                ' the working directory.
                If SistemaREDArchivo = "R" Then
                    zUtil.Descomprimir(archivo, servidor.Substring(2))
                Else
                    zUtil.Descomprimir(archivo, "..\SIC\catastro.mdb")
                End If
            ElseIf Nombrebdd = "MySQL" Then
                ' The dump is extracted next to the archive with a .sql extension, restored, then
                ' deleted. If Restaurar throws, the delete is skipped.
                Dim archivoSql As String = System.IO.Path.ChangeExtension(archivo, ".sql")
                zUtil.Descomprimir(archivo, archivoSql)
                ado.Restaurar(archivoSql)
                System.IO.File.Delete(archivoSql)
            Else
                ' The path goes in through the ? placeholder. "SQL" restores Catastro and any
                ' other value restores GarbeTro. WITH REPLACE overwrites the existing database.
                ado.agregaParametro("@archivo", OleDb.OleDbType.VarChar, archivo)
                If Nombrebdd = "SQL" Then
                    ado.EjecutaNonQuery(" RESTORE DATABASE Catastro FROM DISK = ? WITH REPLACE")
                Else
                    ado.EjecutaNonQuery(" RESTORE DATABASE GarbeTro FROM DISK = ? WITH REPLACE")
                End If
            End If
            ' This message appears only if no step above threw. Otherwise the Catch shows the
            ' error instead.
            MsgBox("Base de Datos recuperada satisfactoriamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Error en la recuperación de la base de datos: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
