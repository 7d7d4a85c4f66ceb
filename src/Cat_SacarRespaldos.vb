''' <summary>
''' Backs up the catastro database from a form that shows which engine is active and, once the user
''' confirms, writes a dated backup under C:\Respaldos SIC. The engine name in Nombrebdd picks the
''' route. Access copies the .mdb and hands it to zUtil for compression. MySQL dumps through
''' ManipulaDatos.ado into a .sql file that is then compressed and deleted. Any other engine runs a
''' BACKUP DATABASE statement through the same ado object, and MsjWin notifications report success
''' or failure.
''' </summary>
Public Class Cat_SacarRespaldos
    Dim zUtil As New Clas_RespaldosComprimir
    ''' <summary>
    ''' Any value other than "ACCESS", including "MySQL", is labelled SQL.
    ''' </summary>
    Private Sub Cat_SacarRespaldos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Nombrebdd = "ACCESS" Then
            Me.LBL_nombreBdd.Text = "Catastro.mdb" + "  -   " + "ACCESS"
        Else
            Me.LBL_nombreBdd.Text = "SQL"
        End If

    End Sub

    Private Sub btn_valorarBloque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_valorarBloque.Click
        Sacar_respaldo()
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    Private Sub btn_Destino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Destino.Click
        Try
            ' Starting the browser at My Computer lets the user pick any drive, and only an OK
            ' result replaces the text box.
            FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.MyComputer
            Dim respuesta As DialogResult = FolderBrowserDialog1.ShowDialog()
            If (respuesta = DialogResult.OK) Then
                txt_destino.Text = FolderBrowserDialog1.SelectedPath
            End If
        Catch exc As Exception
            MsgBox("Error: no se puede leer el archivo seleccionado", MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Runs only after a Yes answer. Errors raise a failure notification and are rethrown, then
    ''' absorbed by the outer handler, so the caller never sees an exception.
    ''' </summary>
    Sub Sacar_respaldo()
        Dim ClsApp As New cApp(Me.GetType)
        Dim comando As String
        Dim ado As New ManipulaDatos.ado
        Dim nombreZip As String

        Try
            Dim rpta As MsgBoxResult
            rpta = MsgBox("¿Está seguro que desea respaldar la información?", MsgBoxStyle.YesNo)
            If rpta = MsgBoxResult.Yes Then

                Try
                    ' Carpeta que contiene el archivo que va a la base de datos
                    Dim ruta As String = "C:\Respaldos SIC"

                    Try
                        ' MkDir throws when the folder already exists, and the empty handler
                        ' ignores that and any other failure, so a real problem only surfaces when
                        ' a later write fails.
                        MkDir(ruta)
                    Catch

                    End Try
                    If Nombrebdd = "ACCESS" Then
                        ' Day and month are not zero-padded, so day 5 of month 3 gives
                        ' RespCat_5_3_ followed by the year, and one file name is used per day.
                        nombreZip = ruta + "\RespCat_" + Now.Day.ToString & "_" & Now.Month.ToString & "_" & Now.Year.ToString & ".zip"
                        Dim Archivo As String
                        If SistemaREDArchivo = "R" Then
                            ' On a network setup the first two characters of servidor are dropped
                            ' to get the file path. A value shorter than two characters throws and
                            ' ends in the failure notification.
                            Archivo = servidor.Substring(2)
                        Else
                            Archivo = "..\SIC\catastro.mdb"
                        End If

                        ' File.Copy overwrites, so a second Access backup on the same day
                        ' replaces the first.
                        System.IO.File.Copy(Archivo, nombreZip, True)
                        zUtil.Comprimir(Archivo, nombreZip)

                    ElseIf Nombrebdd = "MySQL" Then
                        ' MariaDB no tiene BACKUP DATABASE: la base se vuelca en un archivo de
                        ' sentencias que se comprime, como el de ACCESS, en RespCat_d_m_aaaa.zip.
                        ' La carpeta se escribe con el separador del sistema en que corre.
                        Dim carpeta As String = ruta.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
                        System.IO.Directory.CreateDirectory(carpeta)
                        ' The name follows the same day_month_year pattern as the Access zip, and
                        ' the .zip made from it sits beside the .sql in the same folder.
                        Dim archivoSql As String = System.IO.Path.Combine(carpeta, "RespCat_" + Now.Day.ToString & "_" & Now.Month.ToString & "_" & Now.Year.ToString & ".sql")
                        ado.TipoBDD = Nombrebdd
                        ado.DataSource = servidor
                        ado.Respaldar(archivoSql)
                        zUtil.Comprimir(archivoSql, System.IO.Path.ChangeExtension(archivoSql, ".zip"))
                        ' Only the .zip is kept once compression returns.
                        System.IO.File.Delete(archivoSql)
                    Else
                        Dim nombres() As String = { _
                                             "RespCat_", Now.Day.ToString, "_", Now.Month.ToString, "_", Now.Year.ToString _
                                           }
                        Dim nombreArchivo As String = String.Concat(nombres)
                        ado.TipoBDD = Nombrebdd
                        ado.DataSource = servidor

                        If Nombrebdd = "SQL" Then
                            ' The path is inside the statement text, so the server writes the .dat
                            ' file on its own disk, with the dated name and no compression.
                            comando = " BACKUP DATABASE Catastro TO DISK = '" + ruta & "\" + nombreArchivo + ".dat'"
                        Else
                            comando = " BACKUP DATABASE GarbeTro TO DISK = '" + ruta & "\" + nombreArchivo + ".dat'"
                        End If

                        ado.EjecutaNonQuery(comando)
                    End If


                    ' Reached only if every step of the chosen branch finished without throwing.
                    MsjWin.INotification("Base de Datos respaldada satisfactoriamente")

                Catch ex As Exception
                    MsjWin.INotification("Error en el respaldo de la base de datos")
                    Throw
                Finally
                    ado = Nothing
                End Try

            End If

        Catch ex As Exception

            ClsApp = Nothing
        End Try
    End Sub

End Class
