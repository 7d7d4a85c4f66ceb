Partial Class Prototipo1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Txt_1 As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents HelpProvider2 As System.Windows.Forms.HelpProvider
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Txt_1 = New System.Windows.Forms.TextBox
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.HelpProvider2 = New System.Windows.Forms.HelpProvider
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        '
        'Txt_1
        '
        Me.Txt_1.Location = New System.Drawing.Point(128, -24)
        Me.Txt_1.MaxLength = 40
        Me.Txt_1.Name = "Txt_1"
        Me.Txt_1.Size = New System.Drawing.Size(136, 20)
        Me.Txt_1.TabIndex = 5
        Me.Txt_1.Text = ""
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "E:\SisCatastro\Images\fcu.chm"
        '
        'HelpProvider2
        '
        Me.HelpProvider2.HelpNamespace = "C:\WINDOWS\Help\notepad.chm"
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = "E:\SisCatastro\Reporte\Crp_ValidacionU.rpt"
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(736, 517)
        Me.CrystalReportViewer1.TabIndex = 23
        '
        'Prototipo1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(736, 517)
        Me.Controls.Add(Me.Txt_1)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.HelpButton = True
        Me.Name = "Prototipo1"
        Me.Text = "Form2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
