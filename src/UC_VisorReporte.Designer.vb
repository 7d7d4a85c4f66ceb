Partial Class UC_VisorReporte
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents crp_Visor As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents lbl_NTitulos As System.Windows.Forms.Label
    Public WithEvents btn_Zoom As System.Windows.Forms.Button
    Friend WithEvents txt_Copias As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(UC_VisorReporte))
        Me.Panel = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Copias = New System.Windows.Forms.TextBox
        Me.lbl_NTitulos = New System.Windows.Forms.Label
        Me.btn_Zoom = New System.Windows.Forms.Button
        Me.crp_Visor = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.txt_Copias)
        Me.Panel.Controls.Add(Me.Label1)
        Me.Panel.Controls.Add(Me.lbl_NTitulos)
        Me.Panel.Controls.Add(Me.btn_Zoom)
        Me.Panel.Controls.Add(Me.crp_Visor)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(832, 488)
        Me.Panel.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(160, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Número Impresiones:"
        '
        'txt_Copias
        '
        Me.txt_Copias.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Copias.Location = New System.Drawing.Point(232, 0)
        Me.txt_Copias.MaxLength = 1
        Me.txt_Copias.Name = "txt_Copias"
        Me.txt_Copias.Size = New System.Drawing.Size(24, 21)
        Me.txt_Copias.TabIndex = 3
        Me.txt_Copias.Text = "1"
        Me.txt_Copias.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_NTitulos
        '
        Me.lbl_NTitulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.lbl_NTitulos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl_NTitulos.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_NTitulos.ForeColor = System.Drawing.Color.Black
        Me.lbl_NTitulos.Location = New System.Drawing.Point(264, 0)
        Me.lbl_NTitulos.Name = "lbl_NTitulos"
        Me.lbl_NTitulos.Size = New System.Drawing.Size(504, 23)
        Me.lbl_NTitulos.TabIndex = 1
        Me.lbl_NTitulos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Zoom
        '
        Me.btn_Zoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_Zoom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Zoom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Zoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Zoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_Zoom.Image = CType(resources.GetObject("btn_Zoom.Image"), System.Drawing.Image)
        Me.btn_Zoom.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Zoom.Location = New System.Drawing.Point(120, -2)
        Me.btn_Zoom.Name = "btn_Zoom"
        Me.btn_Zoom.Size = New System.Drawing.Size(32, 26)
        Me.btn_Zoom.TabIndex = 2
        Me.btn_Zoom.Tag = "Agrandar el título en otra pantalla"
        Me.btn_Zoom.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'crp_Visor
        '
        Me.crp_Visor.ActiveViewIndex = -1
        Me.crp_Visor.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.crp_Visor.DisplayGroupTree = False
        Me.crp_Visor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crp_Visor.Location = New System.Drawing.Point(0, 0)
        Me.crp_Visor.Name = "crp_Visor"
        Me.crp_Visor.ReportSource = Nothing
        Me.crp_Visor.ShowCloseButton = False
        Me.crp_Visor.ShowExportButton = False
        Me.crp_Visor.ShowGroupTreeButton = False
        Me.crp_Visor.ShowPrintButton = False
        Me.crp_Visor.ShowRefreshButton = False
        Me.crp_Visor.ShowTextSearchButton = False
        Me.crp_Visor.ShowZoomButton = False
        Me.crp_Visor.Size = New System.Drawing.Size(828, 484)
        Me.crp_Visor.TabIndex = 0
        Me.crp_Visor.Tag = ""
        '
        'UC_VisorReporte
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Controls.Add(Me.Panel)
        Me.Name = "UC_VisorReporte"
        Me.Size = New System.Drawing.Size(832, 488)
        Me.Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
