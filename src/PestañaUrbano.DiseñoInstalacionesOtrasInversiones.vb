Imports Lybra.Windows.Forms.VisualStyles
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports SisCatastro.Funciones_Varias

'CAPA DE NEGOCIOS
Imports LbFuenteOferta
Imports System.Math

Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()

        Me.Label62.Text = "6. Cubierta"
        Me.Label63.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(304, 236)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(80, 16)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "8. Ventanas"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(8, 236)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(72, 16)
        Me.Label64.TabIndex = 24
        Me.Label64.Text = "7. Puertas"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(8, 126)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(104, 16)
        Me.Label69.TabIndex = 24
        Me.Label69.Text = "4. Rev. de Escl."
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(304, 126)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(88, 16)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "5. Tumbados"
        '
        'ckl_acab4
        '
        Me.ckl_acab4.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_acab4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab4.Location = New System.Drawing.Point(112, 124)
        Me.ckl_acab4.Name = "ckl_acab4"
        Me.ckl_acab4.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab4.TabIndex = 4
        '
        'ckl_acab7
        '
        Me.ckl_acab7.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_acab7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab7.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab7.Location = New System.Drawing.Point(112, 234)
        Me.ckl_acab7.Name = "ckl_acab7"
        Me.ckl_acab7.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab7.TabIndex = 7
        '
        'ckl_acab8
        '
        Me.ckl_acab8.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_acab8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab8.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab8.Location = New System.Drawing.Point(392, 234)
        Me.ckl_acab8.Name = "ckl_acab8"
        Me.ckl_acab8.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab8.TabIndex = 8
        '
        'ckl_acab5
        '
        Me.ckl_acab5.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_acab5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab5.Location = New System.Drawing.Point(392, 124)
        Me.ckl_acab5.Name = "ckl_acab5"
        Me.ckl_acab5.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab5.TabIndex = 5
        '
        'ckl_acab6
        '
        Me.ckl_acab6.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ckl_acab6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab6.Location = New System.Drawing.Point(696, 124)
        Me.ckl_acab6.Name = "ckl_acab6"
        Me.ckl_acab6.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab6.TabIndex = 6
        '
        'GroupBox38
        '
        Me.GroupBox38.Location = New System.Drawing.Point(0, 224)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(880, 8)
        Me.GroupBox38.TabIndex = 38
        Me.GroupBox38.TabStop = False
        '
        'GroupBox39
        '
        Me.GroupBox39.Location = New System.Drawing.Point(0, 336)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(880, 8)
        Me.GroupBox39.TabIndex = 38
        Me.GroupBox39.TabStop = False
        '
        'GroupBox33
        '
        Me.GroupBox33.Location = New System.Drawing.Point(573, 0)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(8, 456)
        Me.GroupBox33.TabIndex = 37
        Me.GroupBox33.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.GradientPanelXP6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(888, 446)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Instalaciones"
        Me.TabPage4.Visible = False
        '
        'GradientPanelXP6
        '
        Me.GradientPanelXP6.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP6.Controls.Add(Me.grp_edInstalaciones)
        Me.GradientPanelXP6.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP6.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP6.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP6.Name = "GradientPanelXP6"
        Me.GradientPanelXP6.Size = New System.Drawing.Size(888, 446)
        Me.GradientPanelXP6.TabIndex = 14
        '
        'grp_edInstalaciones
        '
        Me.grp_edInstalaciones.BackColor = System.Drawing.Color.Transparent
        Me.grp_edInstalaciones.Controls.Add(Me.GroupBox42)
        Me.grp_edInstalaciones.Controls.Add(Me.GroupBox41)
        Me.grp_edInstalaciones.Controls.Add(Me.ckl_inst1)
        Me.grp_edInstalaciones.Controls.Add(Me.ckl_inst2)
        Me.grp_edInstalaciones.Controls.Add(Me.ckl_inst3)
        Me.grp_edInstalaciones.Controls.Add(Me.Label66)
        Me.grp_edInstalaciones.Controls.Add(Me.Label68)
        Me.grp_edInstalaciones.Controls.Add(Me.Label65)
        Me.grp_edInstalaciones.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_edInstalaciones.ForeColor = System.Drawing.Color.Black
        Me.grp_edInstalaciones.Location = New System.Drawing.Point(32, 16)
        Me.grp_edInstalaciones.Name = "grp_edInstalaciones"
        Me.grp_edInstalaciones.Size = New System.Drawing.Size(832, 280)
        Me.grp_edInstalaciones.TabIndex = 12
        Me.grp_edInstalaciones.TabStop = False
        Me.grp_edInstalaciones.Text = "4. INSTALACIONES"
        '
        'GroupBox42
        '
        Me.GroupBox42.Location = New System.Drawing.Point(0, 128)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(832, 8)
        Me.GroupBox42.TabIndex = 39
        Me.GroupBox42.TabStop = False
        '
        'GroupBox41
        '
        Me.GroupBox41.Location = New System.Drawing.Point(400, 0)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(8, 136)
        Me.GroupBox41.TabIndex = 38
        Me.GroupBox41.TabStop = False
        '
        'ckl_inst1
        '
        Me.ckl_inst1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_inst1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_inst1.Location = New System.Drawing.Point(128, 24)
        Me.ckl_inst1.Name = "ckl_inst1"
        Me.ckl_inst1.Size = New System.Drawing.Size(248, 102)
        Me.ckl_inst1.TabIndex = 1
        '
        'ckl_inst2
        '
        Me.ckl_inst2.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.ckl_inst2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_inst2.Location = New System.Drawing.Point(560, 24)
        Me.ckl_inst2.Name = "ckl_inst2"
        Me.ckl_inst2.Size = New System.Drawing.Size(248, 102)
        Me.ckl_inst2.TabIndex = 3
        '
        'ckl_inst3
        '
        Me.ckl_inst3.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.ckl_inst3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_inst3.Location = New System.Drawing.Point(320, 160)
        Me.ckl_inst3.Name = "ckl_inst3"
        Me.ckl_inst3.Size = New System.Drawing.Size(216, 102)
        Me.ckl_inst3.TabIndex = 2
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(472, 24)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(72, 16)
        Me.Label66.TabIndex = 24
        Me.Label66.Text = "2. Baños"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(232, 160)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(96, 16)
        Me.Label68.TabIndex = 24
        Me.Label68.Text = "3. Eléctricas"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(8, 24)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(104, 16)
        Me.Label65.TabIndex = 24
        Me.Label65.Text = "1. Sanitarias"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btn_verGrillaEdif)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(664, 328)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Resumen Edificación"
        '
        'btn_verGrillaEdif
        '
        Me.btn_verGrillaEdif.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_verGrillaEdif.Location = New System.Drawing.Point(48, 40)
        Me.btn_verGrillaEdif.Name = "btn_verGrillaEdif"
        Me.btn_verGrillaEdif.Size = New System.Drawing.Size(128, 32)
        Me.btn_verGrillaEdif.TabIndex = 0
        Me.btn_verGrillaEdif.Text = "Ver resumen"
        '
        'pag_OtrasInver
        '
        Me.pag_OtrasInver.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pag_OtrasInver.Controls.Add(Me.GradientPanelXP7)
        Me.pag_OtrasInver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag_OtrasInver.ImageIndex = 1
        Me.pag_OtrasInver.Location = New System.Drawing.Point(4, 4)
        Me.pag_OtrasInver.Name = "pag_OtrasInver"
        Me.pag_OtrasInver.Size = New System.Drawing.Size(972, 528)
        Me.pag_OtrasInver.TabIndex = 8
        Me.pag_OtrasInver.Text = "Otras Inver."
        Me.pag_OtrasInver.ToolTipText = "Otras Inversiones y Observaciones"
        '
        'GradientPanelXP7
        '
        Me.GradientPanelXP7.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP7.Controls.Add(Me.pan_Resumen)
        Me.GradientPanelXP7.Controls.Add(Me.frm_Alicuotas)
        Me.GradientPanelXP7.Controls.Add(Me.frm_OtrasInver)
        Me.GradientPanelXP7.Controls.Add(Me.frm_Observaciones)
        Me.GradientPanelXP7.Controls.Add(Me.GroupBox40)
        Me.GradientPanelXP7.Controls.Add(Me.GroupBox14R)
        Me.GradientPanelXP7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP7.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP7.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP7.Name = "GradientPanelXP7"
        Me.GradientPanelXP7.Size = New System.Drawing.Size(972, 528)
        Me.GradientPanelXP7.TabIndex = 48
        '
        'pan_Resumen
        '
        Me.pan_Resumen.BackColor = System.Drawing.Color.Transparent
        Me.pan_Resumen.Controls.Add(Me.GroupBox16R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox12R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox15R)
        Me.pan_Resumen.Controls.Add(Me.frm_EnConstruccion)
        Me.pan_Resumen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pan_Resumen.Location = New System.Drawing.Point(0, 376)
        Me.pan_Resumen.Name = "pan_Resumen"
        Me.pan_Resumen.Size = New System.Drawing.Size(968, 104)
        Me.pan_Resumen.TabIndex = 45
        '
        'GroupBox16R
        '
        Me.GroupBox16R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox16R.Controls.Add(Me.chk_OtraFuente)
        Me.GroupBox16R.Controls.Add(Me.chk_Desconoce)
        Me.GroupBox16R.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16R.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16R.Location = New System.Drawing.Point(200, 8)
        Me.GroupBox16R.Name = "GroupBox16R"
        Me.GroupBox16R.Size = New System.Drawing.Size(184, 88)
        Me.GroupBox16R.TabIndex = 5
        Me.GroupBox16R.TabStop = False
        '
        'chk_OtraFuente
        '
        Me.chk_OtraFuente.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_OtraFuente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_OtraFuente.Location = New System.Drawing.Point(16, 48)
        Me.chk_OtraFuente.Name = "chk_OtraFuente"
        Me.chk_OtraFuente.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chk_OtraFuente.Size = New System.Drawing.Size(144, 32)
        Me.chk_OtraFuente.TabIndex = 1
        Me.chk_OtraFuente.Text = "Otra fuente de Información"
        '
        'chk_Desconoce
        '
        Me.chk_Desconoce.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Desconoce.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_Desconoce.Location = New System.Drawing.Point(16, 16)
        Me.chk_Desconoce.Name = "chk_Desconoce"
        Me.chk_Desconoce.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chk_Desconoce.Size = New System.Drawing.Size(144, 32)
        Me.chk_Desconoce.TabIndex = 1
        Me.chk_Desconoce.Text = "Se desconoce el propietario"
        '
        'GroupBox12R
        '
        Me.GroupBox12R.Controls.Add(Me.chk_Dimensiones)
        Me.GroupBox12R.Controls.Add(Me.Label39)
        Me.GroupBox12R.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12R.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox12R.Name = "GroupBox12R"
        Me.GroupBox12R.Size = New System.Drawing.Size(176, 88)
        Me.GroupBox12R.TabIndex = 4
        Me.GroupBox12R.TabStop = False
        '
        'chk_Dimensiones
        '
        Me.chk_Dimensiones.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Dimensiones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_Dimensiones.Location = New System.Drawing.Point(16, 8)
        Me.chk_Dimensiones.Name = "chk_Dimensiones"
        Me.chk_Dimensiones.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chk_Dimensiones.Size = New System.Drawing.Size(136, 52)
        Me.chk_Dimensiones.TabIndex = 1
        Me.chk_Dimensiones.Text = "Dimensiones del terreno tomadas de planos"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Sienna
        Me.Label39.Location = New System.Drawing.Point(8, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 24)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "Este dato es relacionado con el dato de superficie"
        '
        'GroupBox15R
        '
        Me.GroupBox15R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox15R.Controls.Add(Me.Label33R)
        Me.GroupBox15R.Controls.Add(Me.chk_LindNo)
        Me.GroupBox15R.Controls.Add(Me.chk_LindSi)
        Me.GroupBox15R.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15R.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15R.Location = New System.Drawing.Point(408, 8)
        Me.GroupBox15R.Name = "GroupBox15R"
        Me.GroupBox15R.Size = New System.Drawing.Size(192, 88)
        Me.GroupBox15R.TabIndex = 6
        Me.GroupBox15R.TabStop = False
        '
        'Label33R
        '
        Me.Label33R.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33R.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label33R.Location = New System.Drawing.Point(16, 16)
        Me.Label33R.Name = "Label33R"
        Me.Label33R.Size = New System.Drawing.Size(120, 16)
        Me.Label33R.TabIndex = 13
        Me.Label33R.Text = "Linderos Definidos"
        '
        'chk_LindNo
        '
        Me.chk_LindNo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_LindNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_LindNo.Location = New System.Drawing.Point(96, 48)
        Me.chk_LindNo.Name = "chk_LindNo"
        Me.chk_LindNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chk_LindNo.Size = New System.Drawing.Size(56, 32)
        Me.chk_LindNo.TabIndex = 2
        Me.chk_LindNo.Text = "NO"
        '
        'chk_LindSi
        '
        Me.chk_LindSi.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_LindSi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_LindSi.Location = New System.Drawing.Point(16, 48)
        Me.chk_LindSi.Name = "chk_LindSi"
        Me.chk_LindSi.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chk_LindSi.Size = New System.Drawing.Size(56, 32)
        Me.chk_LindSi.TabIndex = 1
        Me.chk_LindSi.Text = "SI"
        '
        'frm_EnConstruccion
        '
        Me.frm_EnConstruccion.BackColor = System.Drawing.Color.Transparent
        Me.frm_EnConstruccion.Controls.Add(Me.nup_Ampliacion)
        Me.frm_EnConstruccion.Controls.Add(Me.chk_Ampliacion)
        Me.frm_EnConstruccion.Controls.Add(Me.chk_NuevoBloque)
        Me.frm_EnConstruccion.Controls.Add(Me.txt_NuevoBloque)
        Me.frm_EnConstruccion.Controls.Add(Me.Label35R)
        Me.frm_EnConstruccion.Enabled = False
        Me.frm_EnConstruccion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frm_EnConstruccion.ForeColor = System.Drawing.Color.Black
        Me.frm_EnConstruccion.Location = New System.Drawing.Point(616, 8)
        Me.frm_EnConstruccion.Name = "frm_EnConstruccion"
        Me.frm_EnConstruccion.Size = New System.Drawing.Size(344, 88)
        Me.frm_EnConstruccion.TabIndex = 7
        Me.frm_EnConstruccion.TabStop = False
        '
        'nup_Ampliacion
        '
        Me.nup_Ampliacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nup_Ampliacion.Location = New System.Drawing.Point(240, 56)
        Me.nup_Ampliacion.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nup_Ampliacion.Name = "nup_Ampliacion"
        Me.nup_Ampliacion.Size = New System.Drawing.Size(64, 21)
        Me.nup_Ampliacion.TabIndex = 4
        Me.nup_Ampliacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_Ampliacion
        '
        Me.chk_Ampliacion.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Ampliacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Ampliacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_Ampliacion.Location = New System.Drawing.Point(56, 56)
        Me.chk_Ampliacion.Name = "chk_Ampliacion"
        Me.chk_Ampliacion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chk_Ampliacion.Size = New System.Drawing.Size(160, 24)
        Me.chk_Ampliacion.TabIndex = 3
        Me.chk_Ampliacion.Text = "Ampliación Bloque No"
        '
        'chk_NuevoBloque
        '
        Me.chk_NuevoBloque.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_NuevoBloque.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_NuevoBloque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.chk_NuevoBloque.Location = New System.Drawing.Point(55, 24)
        Me.chk_NuevoBloque.Name = "chk_NuevoBloque"
        Me.chk_NuevoBloque.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chk_NuevoBloque.Size = New System.Drawing.Size(144, 24)
        Me.chk_NuevoBloque.TabIndex = 1
        Me.chk_NuevoBloque.Text = "Nuevo Bloque No"
        '
        'txt_NuevoBloque
        '
        Me.txt_NuevoBloque.Enabled = False
        Me.txt_NuevoBloque.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NuevoBloque.Location = New System.Drawing.Point(240, 24)
        Me.txt_NuevoBloque.MaxLength = 15
        Me.txt_NuevoBloque.Name = "txt_NuevoBloque"
        Me.txt_NuevoBloque.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txt_NuevoBloque.Size = New System.Drawing.Size(56, 22)
        Me.txt_NuevoBloque.TabIndex = 2
        Me.txt_NuevoBloque.Text = ""
        Me.txt_NuevoBloque.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35R
        '
        Me.Label35R.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35R.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label35R.Location = New System.Drawing.Point(7, 12)
        Me.Label35R.Name = "Label35R"
        Me.Label35R.Size = New System.Drawing.Size(120, 16)
        Me.Label35R.TabIndex = 13
        Me.Label35R.Text = "En Construcción"
        '
        'frm_Alicuotas
        '
        Me.frm_Alicuotas.BackColor = System.Drawing.Color.Transparent
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALUnidad)
        Me.frm_Alicuotas.Controls.Add(Me.rbt_ALDecimal)
        Me.frm_Alicuotas.Controls.Add(Me.rbt_ALPorcentaje)
        Me.frm_Alicuotas.Controls.Add(Me.Label76)
        Me.frm_Alicuotas.Controls.Add(Me.Label5R)
        Me.frm_Alicuotas.Controls.Add(Me.cmb_Alicuotas)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALEdifCompar)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_EC)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALEdifPrivado)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_EP)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_TC)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALTerrPrivado)
        Me.frm_Alicuotas.Controls.Add(Me.txt_ALTerrCompar)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_TP)
        Me.frm_Alicuotas.Controls.Add(Me.lbl_General)
        Me.frm_Alicuotas.Enabled = False
        Me.frm_Alicuotas.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frm_Alicuotas.ForeColor = System.Drawing.Color.Black
        Me.frm_Alicuotas.Location = New System.Drawing.Point(712, 32)
        Me.frm_Alicuotas.Name = "frm_Alicuotas"
        Me.frm_Alicuotas.Size = New System.Drawing.Size(248, 248)
        Me.frm_Alicuotas.TabIndex = 46
        Me.frm_Alicuotas.TabStop = False
        Me.frm_Alicuotas.Text = "Alícuotas"
        '
        'txt_ALUnidad
        '
        Me.txt_ALUnidad.Enabled = False
        Me.txt_ALUnidad.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ALUnidad.Location = New System.Drawing.Point(200, 80)
        Me.txt_ALUnidad.Name = "txt_ALUnidad"
        Me.txt_ALUnidad.Size = New System.Drawing.Size(32, 22)
        Me.txt_ALUnidad.TabIndex = 54
        Me.txt_ALUnidad.Text = ""
        Me.txt_ALUnidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_ALUnidad.Visible = False
        '
        'rbt_ALDecimal
        '
        Me.rbt_ALDecimal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_ALDecimal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_ALDecimal.Location = New System.Drawing.Point(120, 80)
        Me.rbt_ALDecimal.Name = "rbt_ALDecimal"
        Me.rbt_ALDecimal.Size = New System.Drawing.Size(78, 24)
        Me.rbt_ALDecimal.TabIndex = 28
        Me.rbt_ALDecimal.Text = "Decimal"
        '
        'rbt_ALPorcentaje
        '
        Me.rbt_ALPorcentaje.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbt_ALPorcentaje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.rbt_ALPorcentaje.Location = New System.Drawing.Point(64, 80)
        Me.rbt_ALPorcentaje.Name = "rbt_ALPorcentaje"
        Me.rbt_ALPorcentaje.Size = New System.Drawing.Size(48, 24)
        Me.rbt_ALPorcentaje.TabIndex = 27
        Me.rbt_ALPorcentaje.Text = "%"
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(8, 82)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(48, 18)
        Me.Label76.TabIndex = 26
        Me.Label76.Text = "Unidad:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5R
        '
        Me.Label5R.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5R.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5R.Location = New System.Drawing.Point(8, 16)
        Me.Label5R.Name = "Label5R"
        Me.Label5R.Size = New System.Drawing.Size(112, 16)
        Me.Label5R.TabIndex = 24
        Me.Label5R.Text = "Tipo de Alícuota:"
        Me.Label5R.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmb_Alicuotas
        '
        Me.cmb_Alicuotas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Alicuotas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Alicuotas.Items.AddRange(New Object() {"PROPIEDAD HORIZONTAL", "PRIVADA", "GENERAL"})
        Me.cmb_Alicuotas.Location = New System.Drawing.Point(56, 32)
        Me.cmb_Alicuotas.Name = "cmb_Alicuotas"
        Me.cmb_Alicuotas.Size = New System.Drawing.Size(160, 21)
        Me.cmb_Alicuotas.TabIndex = 23
        '
        'txt_ALEdifCompar
        '
        Me.txt_ALEdifCompar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ALEdifCompar.Location = New System.Drawing.Point(136, 208)
        Me.txt_ALEdifCompar.MaxLength = 9
        Me.txt_ALEdifCompar.Name = "txt_ALEdifCompar"
        Me.txt_ALEdifCompar.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALEdifCompar.TabIndex = 4
        Me.txt_ALEdifCompar.Text = ""
        '
        'lbl_EC
        '
        Me.lbl_EC.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_EC.Location = New System.Drawing.Point(0, 216)
        Me.lbl_EC.Name = "lbl_EC"
        Me.lbl_EC.Size = New System.Drawing.Size(131, 16)
        Me.lbl_EC.TabIndex = 22
        Me.lbl_EC.Text = "Edificación Público"
        Me.lbl_EC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ALEdifPrivado
        '
        Me.txt_ALEdifPrivado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ALEdifPrivado.Location = New System.Drawing.Point(136, 144)
        Me.txt_ALEdifPrivado.MaxLength = 9
        Me.txt_ALEdifPrivado.Name = "txt_ALEdifPrivado"
        Me.txt_ALEdifPrivado.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALEdifPrivado.TabIndex = 3
        Me.txt_ALEdifPrivado.Text = ""
        '
        'lbl_EP
        '
        Me.lbl_EP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_EP.Location = New System.Drawing.Point(0, 144)
        Me.lbl_EP.Name = "lbl_EP"
        Me.lbl_EP.Size = New System.Drawing.Size(128, 18)
        Me.lbl_EP.TabIndex = 21
        Me.lbl_EP.Text = "Edificación Privado"
        Me.lbl_EP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TC
        '
        Me.lbl_TC.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_TC.Location = New System.Drawing.Point(8, 184)
        Me.lbl_TC.Name = "lbl_TC"
        Me.lbl_TC.Size = New System.Drawing.Size(120, 16)
        Me.lbl_TC.TabIndex = 18
        Me.lbl_TC.Text = "Terreno Público"
        Me.lbl_TC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_ALTerrPrivado
        '
        Me.txt_ALTerrPrivado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ALTerrPrivado.Location = New System.Drawing.Point(136, 112)
        Me.txt_ALTerrPrivado.MaxLength = 9
        Me.txt_ALTerrPrivado.Name = "txt_ALTerrPrivado"
        Me.txt_ALTerrPrivado.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALTerrPrivado.TabIndex = 1
        Me.txt_ALTerrPrivado.Text = ""
        '
        'txt_ALTerrCompar
        '
        Me.txt_ALTerrCompar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ALTerrCompar.Location = New System.Drawing.Point(136, 176)
        Me.txt_ALTerrCompar.MaxLength = 9
        Me.txt_ALTerrCompar.Name = "txt_ALTerrCompar"
        Me.txt_ALTerrCompar.Size = New System.Drawing.Size(80, 22)
        Me.txt_ALTerrCompar.TabIndex = 2
        Me.txt_ALTerrCompar.Text = ""
        '
        'lbl_TP
        '
        Me.lbl_TP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_TP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_TP.Location = New System.Drawing.Point(16, 112)
        Me.lbl_TP.Name = "lbl_TP"
        Me.lbl_TP.Size = New System.Drawing.Size(112, 18)
        Me.lbl_TP.TabIndex = 16
        Me.lbl_TP.Text = "Terreno Privado"
        Me.lbl_TP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_General
        '
        Me.lbl_General.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_General.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_General.Location = New System.Drawing.Point(-8, 112)
        Me.lbl_General.Name = "lbl_General"
        Me.lbl_General.Size = New System.Drawing.Size(128, 16)
        Me.lbl_General.TabIndex = 25
        Me.lbl_General.Text = "Alícuota General"
        Me.lbl_General.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_General.Visible = False
        '
        'frm_OtrasInver
        '
        Me.frm_OtrasInver.BackColor = System.Drawing.Color.Transparent
        Me.frm_OtrasInver.Controls.Add(Me.lbl_UnidadOI)
        Me.frm_OtrasInver.Controls.Add(Me.txt_OInvCodPadre)
        Me.frm_OtrasInver.Controls.Add(Me.dtg_OtrasInver)
        Me.frm_OtrasInver.Controls.Add(Me.Label31R)
        Me.frm_OtrasInver.Controls.Add(Me.txt_Area_Num)
        Me.frm_OtrasInver.Controls.Add(Me.Label42R)
        Me.frm_OtrasInver.Controls.Add(Me.btn_OInvAgregar)
        Me.frm_OtrasInver.Controls.Add(Me.txt_OInvRubros)
        Me.frm_OtrasInver.Controls.Add(Me.lst_OInvRubros)
        Me.frm_OtrasInver.Controls.Add(Me.Label40R)
        Me.frm_OtrasInver.Controls.Add(Me.cmb_OtrasInv)
        Me.frm_OtrasInver.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frm_OtrasInver.ForeColor = System.Drawing.Color.Black
        Me.frm_OtrasInver.Location = New System.Drawing.Point(48, 32)
        Me.frm_OtrasInver.Name = "frm_OtrasInver"
        Me.frm_OtrasInver.Size = New System.Drawing.Size(656, 248)
        Me.frm_OtrasInver.TabIndex = 1
        Me.frm_OtrasInver.TabStop = False
        Me.frm_OtrasInver.Text = "5. Otras Inversiones"
        '
        'lbl_UnidadOI
        '
        Me.lbl_UnidadOI.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_UnidadOI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_UnidadOI.Location = New System.Drawing.Point(168, 88)
        Me.lbl_UnidadOI.Name = "lbl_UnidadOI"
        Me.lbl_UnidadOI.Size = New System.Drawing.Size(72, 16)
        Me.lbl_UnidadOI.TabIndex = 54
        '
        'txt_OInvCodPadre
        '
        Me.txt_OInvCodPadre.Enabled = False
        Me.txt_OInvCodPadre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_OInvCodPadre.Location = New System.Drawing.Point(224, 16)
        Me.txt_OInvCodPadre.Name = "txt_OInvCodPadre"
        Me.txt_OInvCodPadre.Size = New System.Drawing.Size(32, 22)

    End Sub

#End Region

End Class
