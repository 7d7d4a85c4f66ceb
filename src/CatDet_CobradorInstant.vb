Imports System.Data.SqlClient
Imports SisCatastro.ManipulaDatos
Public Class CatDet_CobradorInstant

    ''' <summary>
    ''' InitializeComponent creates the grid and status bar, so use them only after it runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
