Imports ManipulaDatos.Manipula
Imports System.Data.SqlClient
Imports System.data.OleDb

Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

#End Region

#Region "Declaraciones"

#End Region

End Class
