<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_ParamEdificacion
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
    Friend WithEvents Dtg_Edificacion As CustomGrid.CustomGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lst_grupo As System.Windows.Forms.ListBox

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
        Me.Dtg_Edificacion = New CustomGrid.CustomGrid
        Me.Label1 = New System.Windows.Forms.Label
        Me.lst_grupo = New System.Windows.Forms.ListBox
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dtg_Edificacion, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lst_grupo)
        Me.GroupBox1.Controls.Add(Me.Dtg_Edificacion)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(32, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(936, 480)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rubros de la edificación y sus coeficientes"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Grupo"
        '
        'lst_grupo
        '
        Me.lst_grupo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst_grupo.ItemHeight = 13
        Me.lst_grupo.Location = New System.Drawing.Point(24, 56)
        Me.lst_grupo.Name = "lst_grupo"
        Me.lst_grupo.Size = New System.Drawing.Size(264, 400)
        Me.lst_grupo.TabIndex = 1
        '
        'Dtg_Edificacion
        '
        Me.Dtg_Edificacion.AllowSorting = False
        Me.Dtg_Edificacion.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.Dtg_Edificacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Dtg_Edificacion.DataMember = ""
        Me.Dtg_Edificacion.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Edificacion.HeaderFont = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dtg_Edificacion.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.Dtg_Edificacion.Location = New System.Drawing.Point(312, 56)
        Me.Dtg_Edificacion.Name = "Dtg_Edificacion"
        Me.Dtg_Edificacion.RowHeaderWidth = 25
        Me.Dtg_Edificacion.Size = New System.Drawing.Size(600, 400)
        Me.Dtg_Edificacion.TabIndex = 2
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
        'Cat_ParamEdificacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 605)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.Name = "Cat_ParamEdificacion"
        Me.Text = "Edificación"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Dtg_Edificacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
