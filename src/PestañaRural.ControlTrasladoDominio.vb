' Adds one group box field to this partial form class.
Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class catch its events.
    ''' </summary>
    Private WithEvents frm_TrasDominio As System.Windows.Forms.GroupBox
#End Region

End Class
