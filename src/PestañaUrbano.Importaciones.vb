Imports System.Data.OleDb
Imports DxVBLib
Imports CrystalDecisions.CrystalReports.Engine
Imports SiscatGlobal
Imports SisCatastro.ModGlobal
Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
