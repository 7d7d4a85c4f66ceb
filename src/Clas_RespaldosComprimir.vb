Imports System.IO
Imports System.IO.Compression

''' <summary>
''' Comprime y descomprime los respaldos de la base (archivos .zip, System.IO.Compression).
''' </summary>
Public Class Clas_RespaldosComprimir

    ' Deja en destino un .zip que contiene el archivo origen; un destino que ya existe se reemplaza.
    Public Sub Comprimir(ByVal origen As String, ByVal destino As String)
        Using zip As New ZipArchive(New FileStream(destino, FileMode.Create), ZipArchiveMode.Create)
            zip.CreateEntryFromFile(origen, Path.GetFileName(origen))
        End Using
    End Sub

    ' Saca el archivo que guarda el .zip y lo deja en destino.
    Public Sub Descomprimir(ByVal origen As String, ByVal destino As String)
        Using zip As ZipArchive = ZipFile.OpenRead(origen)
            zip.Entries(0).ExtractToFile(destino, True)
        End Using
    End Sub

End Class
