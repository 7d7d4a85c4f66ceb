<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_ParamTerRural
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
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_CabeceraP1 As SisCatastro.Uc_CabeceraP
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lst_parroquia As System.Windows.Forms.ListBox
    Friend WithEvents Dtg_Zonas As CustomGrid.CustomGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_Clases As CustomGrid.CustomGrid
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtg_UsoSuelo As CustomGrid.CustomGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraP1 = New SisCatastro.Uc_CabeceraP
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lst_parroquia = New System.Windows.Forms.ListBox
        Me.Dtg_Zonas = New CustomGrid.CustomGrid
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Dtg_Clases = New CustomGrid.CustomGrid
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Dtg_UsoSuelo = New CustomGrid.CustomGrid
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Dtg_Zonas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dtg_Clases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dtg_UsoSuelo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox3)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox4)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox2)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(1000, 605)
        Me.GradientPanelXP1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lst_parroquia)
        Me.GroupBox1.Controls.Add(Me.Dtg_Zonas)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(936, 200)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zonas homogéneas de la parroquia"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Parroquia"
        '
        'lst_parroquia
        '
        Me.lst_parroquia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_parroquia.ItemHeight = 13
        Me.lst_parroquia.Location = New System.Drawing.Point(24, 48)
        Me.lst_parroquia.Name = "lst_parroquia"
        Me.lst_parroquia.Size = New System.Drawing.Size(264, 140)
        Me.lst_parroquia.TabIndex = 1
        '
        'Dtg_Zonas
        '
        Me.Dtg_Zonas.AllowSorting = False
        Me.Dtg_Zonas.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_Zonas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Zonas.DataMember = ""
        Me.Dtg_Zonas.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Zonas.HeaderFont = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Zonas.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Zonas.Location = New System.Drawing.Point(312, 24)
        Me.Dtg_Zonas.Name = "Dtg_Zonas"
        Me.Dtg_Zonas.RowHeaderWidth = 25
        Me.Dtg_Zonas.Size = New System.Drawing.Size(600, 160)
        Me.Dtg_Zonas.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Dtg_Clases)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(32, 224)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 280)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Clases de tierra de la zona: valor de la hectárea por superficie"
        '
        'Dtg_Clases
        '
        Me.Dtg_Clases.AllowSorting = False
        Me.Dtg_Clases.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_Clases.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Clases.DataMember = ""
        Me.Dtg_Clases.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Clases.HeaderFont = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Clases.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Clases.Location = New System.Drawing.Point(16, 24)
        Me.Dtg_Clases.Name = "Dtg_Clases"
        Me.Dtg_Clases.RowHeaderWidth = 25
        Me.Dtg_Clases.Size = New System.Drawing.Size(568, 240)
        Me.Dtg_Clases.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Dtg_UsoSuelo)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(648, 224)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(320, 280)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Uso del suelo rural"
        '
        'Dtg_UsoSuelo
        '
        Me.Dtg_UsoSuelo.AllowSorting = False
        Me.Dtg_UsoSuelo.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_UsoSuelo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_UsoSuelo.DataMember = ""
        Me.Dtg_UsoSuelo.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_UsoSuelo.HeaderFont = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_UsoSuelo.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_UsoSuelo.Location = New System.Drawing.Point(16, 24)
        Me.Dtg_UsoSuelo.Name = "Dtg_UsoSuelo"
        Me.Dtg_UsoSuelo.RowHeaderWidth = 25
        Me.Dtg_UsoSuelo.Size = New System.Drawing.Size(288, 240)
        Me.Dtg_UsoSuelo.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Uc_CabeceraP1)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 512)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(936, 64)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Uc_CabeceraP1
        '
        Me.Uc_CabeceraP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Uc_CabeceraP1.Location = New System.Drawing.Point(37, 8)
        Me.Uc_CabeceraP1.Name = "Uc_CabeceraP1"
        Me.Uc_CabeceraP1.Size = New System.Drawing.Size(862, 52)
        Me.Uc_CabeceraP1.TabIndex = 0
        '
        'Cat_ParamTerRural
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 605)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Name = "Cat_ParamTerRural"
        Me.Text = "Sectores Homogéneos - Rural"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Dtg_Zonas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dtg_Clases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dtg_UsoSuelo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
