<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatRep_Notificacion
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents crv_Notificacion As CrystalDecisions.Windows.Forms.CrystalReportViewer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.crv_Notificacion = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'crv_Notificacion
        '
        Me.crv_Notificacion.ActiveViewIndex = -1
        Me.crv_Notificacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crv_Notificacion.Location = New System.Drawing.Point(0, 0)
        Me.crv_Notificacion.Name = "crv_Notificacion"
        Me.crv_Notificacion.ReportSource = Nothing
        Me.crv_Notificacion.Size = New System.Drawing.Size(680, 390)
        Me.crv_Notificacion.TabIndex = 0
        '
        'CatRep_Notificacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(680, 390)
        Me.Controls.Add(Me.crv_Notificacion)
        Me.Name = "CatRep_Notificacion"
        Me.Text = "CatRep_Notificacion"
        Me.ResumeLayout(False)

    End Sub

End Class
