Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class CatRep_ResumenResultados
    Inherits System.Windows.Forms.Form


#Region " Generated Code "
#End Region

End Class
