Imports System.Configuration
Imports System.Data.OleDb
Imports MySqlConnector

Namespace Global.ManipulaDatos

    ''' <summary>
    ''' Acceso a datos del sistema sobre MariaDB (MySqlConnector). Los ? de la sentencia se
    ''' enlazan por posición, en el orden en que se agregaron los parámetros; el nombre del
    ''' parámetro no se usa. Los parámetros quedan hasta que el llamador llame a
    ''' LimpiarParametro. Los errores llegan al llamador, salvo en FncConexion.
    ''' </summary>
    Public Class ado

        ' Nombrebdd y servidor del Modulo; el servidor es el host de MariaDB.
        Public Property TipoBDD As String
        Public Property DataSource As String
        ' Tabla de uso libre del llamador.
        Public Property dt As DataTable

        Private parametros As New List(Of MySqlParameter)
        ' Conexión abierta por FncConexion para los métodos SinConexion y Trans.
        Private conexion As MySqlConnection
        Private transaccion As MySqlTransaction

#Region "Conexión"

        ''' <summary>
        ''' Base, usuario, clave y puerto salen de appSettings (BaseDatos, usuarioBdd, claveBdd,
        ''' puerto); el servidor, de DataSource.
        ''' </summary>
        Private Function CadenaConexion() As String
            Dim config = ConfigurationManager.AppSettings
            Dim cadena As New MySqlConnectionStringBuilder
            cadena.Server = DataSource
            cadena.Port = CUInt(If(config("puerto"), "3306"))
            cadena.Database = If(config("BaseDatos"), "catastro")
            cadena.UserID = If(config("usuarioBdd"), "catastro")
            cadena.Password = If(config("claveBdd"), "catastro")
            cadena.CharacterSet = "utf8mb4"
            ' El servidor corre con NO_BACKSLASH_ESCAPES: la \ de una ruta es un carácter más.
            cadena.NoBackslashEscapes = True
            Return cadena.ConnectionString
        End Function

        ''' <summary>
        ''' Abre la conexión que comparten los métodos SinConexion y Trans. Devuelve False si no
        ''' se pudo abrir.
        ''' </summary>
        Public Function FncConexion() As Boolean
            Try
                If conexion Is Nothing Then
                    conexion = New MySqlConnection(CadenaConexion())
                End If
                If conexion.State <> ConnectionState.Open Then
                    conexion.Open()
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Cierra la conexión compartida; una transacción sin Commit se deshace.
        ''' </summary>
        Public Sub FncCierreConexion()
            If Not conexion Is Nothing Then
                conexion.Dispose()
            End If
            conexion = Nothing
            transaccion = Nothing
        End Sub

        ''' <summary>
        ''' Inicia una transacción en la conexión compartida. El llamador hace Commit o Rollback
        ''' sobre el objeto devuelto.
        ''' </summary>
        Public Function IniciaTrans() As MySqlTransaction
            transaccion = conexion.BeginTransaction()
            Return transaccion
        End Function

#End Region

#Region "Parámetros"

        ''' <summary>
        ''' Agrega un parámetro posicional. El tipo OleDb decide la conversión del valor: las
        ''' fechas llegan como texto dd/MM/yyyy (cultura de padre_Load) y van como DateTime.
        ''' </summary>
        Public Sub agregaParametro(ByVal nombre As String, ByVal tipo As OleDbType, ByVal valor As Object)
            Dim parametro As New MySqlParameter
            If valor Is Nothing OrElse IsDBNull(valor) Then
                parametro.Value = DBNull.Value
            Else
                Select Case tipo
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp
                        parametro.MySqlDbType = MySqlDbType.DateTime
                        parametro.Value = CDate(valor)
                    Case OleDbType.Integer, OleDbType.SmallInt, OleDbType.TinyInt, OleDbType.BigInt
                        parametro.MySqlDbType = MySqlDbType.Int64
                        parametro.Value = CLng(valor)
                    Case OleDbType.Double, OleDbType.Single
                        parametro.MySqlDbType = MySqlDbType.Double
                        parametro.Value = CDbl(valor)
                    Case OleDbType.Numeric, OleDbType.Decimal, OleDbType.Currency
                        parametro.MySqlDbType = MySqlDbType.Decimal
                        parametro.Value = CDec(valor)
                    Case Else
                        parametro.MySqlDbType = MySqlDbType.VarChar
                        parametro.Value = CStr(valor)
                End Select
            End If
            parametros.Add(parametro)
        End Sub

        Public Sub LimpiarParametro()
            parametros.Clear()
        End Sub

        ' Arma el comando con una copia de los parámetros agregados.
        Private Function Comando(ByVal sentencia As String, ByVal cn As MySqlConnection, ByVal tr As MySqlTransaction) As MySqlCommand
            Dim cmd As New MySqlCommand(sentencia, cn, tr)
            For Each parametro As MySqlParameter In parametros
                cmd.Parameters.Add(parametro.Clone())
            Next
            Return cmd
        End Function

#End Region

#Region "Ejecución con conexión propia"

        Public Function EjecutaDataTable(ByVal sentencia As String) As DataTable
            Using cn As New MySqlConnection(CadenaConexion())
                Return Llenar(Comando(sentencia, cn, Nothing))
            End Using
        End Function

        Public Function EjecutaDataViewR(ByVal sentencia As String) As DataView
            Return New DataView(EjecutaDataTable(sentencia))
        End Function

        Public Function EjecutaDataSet(ByVal sentencia As String) As DataSet
            Dim ds As New DataSet
            Using cn As New MySqlConnection(CadenaConexion())
                Using da As New MySqlDataAdapter(Comando(sentencia, cn, Nothing))
                    da.Fill(ds)
                End Using
            End Using
            Return ds
        End Function

        Public Function EjecutaNonQuery(ByVal sentencia As String) As Integer
            Using cn As New MySqlConnection(CadenaConexion())
                cn.Open()
                Return Comando(sentencia, cn, Nothing).ExecuteNonQuery()
            End Using
        End Function

#End Region

#Region "Ejecución en la conexión de FncConexion"

        Public Function EjecutaDataTableSinConexion(ByVal sentencia As String) As DataTable
            Return Llenar(Comando(sentencia, conexion, transaccion))
        End Function

        Public Sub EjecutaNonQuerySinConexion(ByVal sentencia As String)
            Comando(sentencia, conexion, transaccion).ExecuteNonQuery()
        End Sub

        ''' <summary>
        ''' Ejecuta dentro de la transacción de IniciaTrans y devuelve las filas afectadas.
        ''' </summary>
        Public Function EjecutaNonQueryTrans(ByVal sentencia As String) As Integer
            Return Comando(sentencia, conexion, transaccion).ExecuteNonQuery()
        End Function

#End Region

#Region "Respaldos"

        ''' <summary>
        ''' Vuelca la base (tablas, vistas y datos) en un archivo de sentencias SQL, con
        ''' MySqlBackup.NET.
        ''' </summary>
        Public Sub Respaldar(ByVal archivo As String)
            Using cn As New MySqlConnection(CadenaConexion())
                Using cmd As New MySqlCommand()
                    cmd.Connection = cn
                    cn.Open()
                    Using mb As New MySqlBackup(cmd)
                        ' len() es del esquema y queda en la base: su definición, escrita en modo
                        ' MSSQL ("comillas dobles"), no se vuelve a leer en el modo del volcado.
                        mb.ExportInfo.ExportFunctions = False
                        mb.ExportToFile(archivo)
                    End Using
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Ejecuta sobre la base un archivo escrito por Respaldar: deja las tablas como estaban.
        ''' </summary>
        Public Sub Restaurar(ByVal archivo As String)
            Dim cadena As New MySqlConnectionStringBuilder(CadenaConexion())
            cadena.NoBackslashEscapes = False
            Using cn As New MySqlConnection(cadena.ConnectionString)
                Using cmd As New MySqlCommand()
                    cmd.Connection = cn
                    cn.Open()
                    ' El volcado escapa las comillas con \ y nombra con `comillas`: se lee sin el
                    ' modo MSSQL ni NO_BACKSLASH_ESCAPES, en el servidor y en la conexión.
                    cmd.CommandText = "SET SESSION sql_mode = 'NO_AUTO_VALUE_ON_ZERO'"
                    cmd.ExecuteNonQuery()
                    Using mb As New MySqlBackup(cmd)
                        mb.ImportInfo.IgnoreSqlError = False
                        mb.ImportFromFile(archivo)
                        If mb.LastError IsNot Nothing Then Throw mb.LastError
                    End Using
                End Using
            End Using
        End Sub

#End Region

        Private Function Llenar(ByVal cmd As MySqlCommand) As DataTable
            Dim tabla As New DataTable
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(tabla)
            End Using
            Return tabla
        End Function

    End Class

End Namespace
