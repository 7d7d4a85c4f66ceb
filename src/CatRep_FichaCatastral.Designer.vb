Partial Class CatRep_FichaCatastral
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents crpv_Ficha As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btn_Boton As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatRep_FichaCatastral))
        Me.crpv_Ficha = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.btn_Boton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'crpv_Ficha
        '
        Me.crpv_Ficha.ActiveViewIndex = -1
        Me.crpv_Ficha.BackColor = System.Drawing.Color.FromArgb(CType(160, Byte), CType(186, Byte), CType(222, Byte))
        Me.crpv_Ficha.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.crpv_Ficha.DisplayGroupTree = False
        Me.crpv_Ficha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crpv_Ficha.Location = New System.Drawing.Point(0, 0)
        Me.crpv_Ficha.Name = "crpv_Ficha"
        Me.crpv_Ficha.ReportSource = Nothing
        Me.crpv_Ficha.ShowCloseButton = False
        Me.crpv_Ficha.ShowExportButton = False
        Me.crpv_Ficha.ShowGroupTreeButton = False
        Me.crpv_Ficha.ShowRefreshButton = False
        Me.crpv_Ficha.Size = New System.Drawing.Size(816, 550)
        Me.crpv_Ficha.TabIndex = 0
        '
        'btn_Boton
        '
        Me.btn_Boton.BackColor = System.Drawing.Color.FromArgb(CType(160, Byte), CType(186, Byte), CType(222, Byte))
        Me.btn_Boton.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Boton.Location = New System.Drawing.Point(224, 0)
        Me.btn_Boton.Name = "btn_Boton"
        Me.btn_Boton.TabIndex = 1
        Me.btn_Boton.Text = "Ver..."
        Me.btn_Boton.Visible = False
        '
        'CatRep_FichaCatastral
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(816, 550)
        Me.Controls.Add(Me.btn_Boton)
        Me.Controls.Add(Me.crpv_Ficha)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatRep_FichaCatastral"
        Me.Text = "Ficha Catastral"
        Me.ResumeLayout(False)

    End Sub

End Class
