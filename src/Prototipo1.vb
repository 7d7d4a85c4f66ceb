' A form whose load handler builds a local ado object and sets its database type and server from
' shared values, then discards it.
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports ManipulaDatos
Public Class Prototipo1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dat As New ado
        dat.TipoBDD = Nombrebdd
        dat.DataSource = servidor
    End Sub


End Class
