Partial Class CatTes_CierreContable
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
    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    Friend WithEvents stb_Panel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents stb_Panel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents lbl_CierreContable As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Public WithEvents btn_cierre As System.Windows.Forms.Button
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents pgb_Valorando As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatTes_CierreContable))
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar
        Me.stb_Panel2 = New System.Windows.Forms.StatusBarPanel
        Me.stb_Panel1 = New System.Windows.Forms.StatusBarPanel
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_CierreContable = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_salir = New System.Windows.Forms.Button
        Me.btn_cierre = New System.Windows.Forms.Button
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.pgb_Valorando = New System.Windows.Forms.ProgressBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.stb_Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stb_Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 222)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        Me.stb_Cantidad.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.stb_Panel2, Me.stb_Panel1})
        Me.stb_Cantidad.ShowPanels = True
        Me.stb_Cantidad.Size = New System.Drawing.Size(496, 24)
        Me.stb_Cantidad.TabIndex = 42
        '
        'stb_Panel2
        '
        Me.stb_Panel2.Icon = CType(resources.GetObject("stb_Panel2.Icon"), System.Drawing.Icon)
        Me.stb_Panel2.Width = 200
        '
        'stb_Panel1
        '
        Me.stb_Panel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.stb_Panel1.Icon = CType(resources.GetObject("stb_Panel1.Icon"), System.Drawing.Icon)
        Me.stb_Panel1.Width = 280
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.PictureBox1)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_CierreContable)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Titulo)
        Me.GradientPanelXP1.Controls.Add(Me.pgb_Valorando)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(496, 222)
        Me.GradientPanelXP1.TabIndex = 43
        '
        'lbl_CierreContable
        '
        Me.lbl_CierreContable.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CierreContable.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CierreContable.ForeColor = System.Drawing.Color.Navy
        Me.lbl_CierreContable.Location = New System.Drawing.Point(96, 51)
        Me.lbl_CierreContable.Name = "lbl_CierreContable"
        Me.lbl_CierreContable.Size = New System.Drawing.Size(376, 56)
        Me.lbl_CierreContable.TabIndex = 48
        Me.lbl_CierreContable.Text = "Se crearán los registros contables del Impuesto Predial Urbano y Rural, este proc" & _
        "eso se realiza una sola vez al día, una vez ejecutado no se podrá cobrar títulos" & _
        " hasta el día siguiente"
        Me.lbl_CierreContable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btn_salir)
        Me.GroupBox1.Controls.Add(Me.btn_cierre)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 147)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(476, 64)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(296, 16)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(88, 40)
        Me.btn_salir.TabIndex = 36
        Me.btn_salir.Text = "&Salir"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_cierre
        '
        Me.btn_cierre.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_cierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cierre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_cierre.Image = CType(resources.GetObject("btn_cierre.Image"), System.Drawing.Image)
        Me.btn_cierre.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_cierre.Location = New System.Drawing.Point(136, 16)
        Me.btn_cierre.Name = "btn_cierre"
        Me.btn_cierre.Size = New System.Drawing.Size(88, 40)
        Me.btn_cierre.TabIndex = 45
        Me.btn_cierre.Text = "Cerrar &Caja"
        Me.btn_cierre.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Navy
        Me.lbl_Titulo.Location = New System.Drawing.Point(0, 11)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(480, 24)
        Me.lbl_Titulo.TabIndex = 46
        Me.lbl_Titulo.Text = "CIERRE CONTABLE DIARIO"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgb_Valorando
        '
        Me.pgb_Valorando.Location = New System.Drawing.Point(12, 115)
        Me.pgb_Valorando.Name = "pgb_Valorando"
        Me.pgb_Valorando.Size = New System.Drawing.Size(472, 23)
        Me.pgb_Valorando.TabIndex = 45
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(32, 56)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 40)
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'CatTes_CierreContable
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(496, 246)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CatTes_CierreContable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cierre Contable"
        CType(Me.stb_Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stb_Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
