Option Strict Off
Option Explicit On 

Imports System
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core

Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Resources
Imports CaldafenTable
Imports LybraVb.LybraVb
Imports CaldafensControls
Imports Microsoft.Office.Interop.Excel

Imports System.Data.SqlClient
Imports SisCatastro.Funciones

Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form

End Class
