Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports LYBRAVB
Imports Excel = Microsoft.Office.Interop.Excel
Imports RxWord = Word

Partial Public Class padre
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
