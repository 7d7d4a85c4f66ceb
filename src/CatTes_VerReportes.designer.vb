Partial Class CatTes_VerReportes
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
    Friend WithEvents crv_Diario As CrystalDecisions.Windows.Forms.CrystalReportViewer

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Private WithEvents btn_salir As System.Windows.Forms.Button
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatTes_VerReportes))
        Me.crv_Diario = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.btn_salir = New System.Windows.Forms.Button
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_zoomTit = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'crv_Diario
        '
        Me.crv_Diario.ActiveViewIndex = -1
        Me.crv_Diario.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.crv_Diario.BackgroundImage = CType(resources.GetObject("crv_Diario.BackgroundImage"), System.Drawing.Image)
        Me.crv_Diario.DisplayBackgroundEdge = False
        Me.crv_Diario.DisplayGroupTree = False
        Me.crv_Diario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crv_Diario.EnableDrillDown = False
        Me.crv_Diario.Location = New System.Drawing.Point(0, 0)
        Me.crv_Diario.Name = "crv_Diario"
        Me.crv_Diario.ReportSource = Nothing
        Me.crv_Diario.ShowCloseButton = False
        Me.crv_Diario.ShowGroupTreeButton = False
        Me.crv_Diario.ShowRefreshButton = False
        Me.crv_Diario.Size = New System.Drawing.Size(912, 614)
        Me.crv_Diario.TabIndex = 0
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.Location = New System.Drawing.Point(240, 0)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn_salir.Size = New System.Drawing.Size(40, 24)
        Me.btn_salir.TabIndex = 49
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(912, 614)
        Me.GradientPanelXP1.TabIndex = 51
        '
        'lbl_zoomTit
        '
        Me.lbl_zoomTit.BackColor = System.Drawing.Color.Transparent
        Me.lbl_zoomTit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_zoomTit.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_zoomTit.Location = New System.Drawing.Point(304, 8)
        Me.lbl_zoomTit.Name = "lbl_zoomTit"
        Me.lbl_zoomTit.Size = New System.Drawing.Size(592, 16)
        Me.lbl_zoomTit.TabIndex = 52
        Me.lbl_zoomTit.Visible = False
        '
        'CatTes_VerReportes
        '
        Me.AcceptButton = Me.btn_salir
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(912, 614)
        Me.Controls.Add(Me.lbl_zoomTit)
        Me.Controls.Add(Me.btn_salir)
        Me.Controls.Add(Me.crv_Diario)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatTes_VerReportes"
        Me.Text = "Reporte"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_zoomTit As System.Windows.Forms.Label
End Class
