<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_ParamDepreciacion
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_CabeceraP1 As SisCatastro.Uc_CabeceraP
    Friend WithEvents Dtg_Depreciacion As CustomGrid.CustomGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Uc_CabeceraP1 = New SisCatastro.Uc_CabeceraP
        Me.Dtg_Depreciacion = New CustomGrid.CustomGrid
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dtg_Depreciacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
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
        Me.GroupBox1.Controls.Add(Me.Dtg_Depreciacion)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(936, 480)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Factor de depreciación de la edificación por edad (años)"
        '
        'Dtg_Depreciacion
        '
        Me.Dtg_Depreciacion.AllowSorting = False
        Me.Dtg_Depreciacion.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_Depreciacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Depreciacion.DataMember = ""
        Me.Dtg_Depreciacion.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Depreciacion.HeaderFont = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Depreciacion.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Depreciacion.Location = New System.Drawing.Point(24, 56)
        Me.Dtg_Depreciacion.Name = "Dtg_Depreciacion"
        Me.Dtg_Depreciacion.RowHeaderWidth = 25
        Me.Dtg_Depreciacion.Size = New System.Drawing.Size(888, 400)
        Me.Dtg_Depreciacion.TabIndex = 2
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
        'Cat_ParamDepreciacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 605)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Name = "Cat_ParamDepreciacion"
        Me.Text = "Tabla de Depreciación"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Dtg_Depreciacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
