' Loads images, icons and strings by name from resource sets embedded in the assembly that holds
' this class. pGetPicture takes the resource base name from its caller, while the icon and text
' lookups share one fixed set; each call builds a new ResourceManager.
Imports System.IO
Imports System.Drawing
Imports System.Resources
Imports System.Reflection

Public Class Clas_Imagenes

    Function pGetPicture(ByVal Index As String, ByVal path As String) As Image
        Dim imagen As Image
        Dim re As New System.Resources.ResourceManager(path, Me.GetType.Assembly)
        imagen = re.GetObject(Index)
        Return imagen
    End Function
    Function pGetIconos(ByVal Index As String) As System.Drawing.Icon
        Dim iconos As Icon
        Dim re As New System.Resources.ResourceManager("crDinamicImg.rsImg", Me.GetType.Assembly)
        iconos = re.GetObject(Index)
        Return iconos
    End Function
    Function pGetTexto(ByVal Index As String) As String
        Dim re As New System.Resources.ResourceManager("crDinamicImg.rsImg", Me.GetType.Assembly)
        Return re.GetString(Index)
    End Function
End Class
