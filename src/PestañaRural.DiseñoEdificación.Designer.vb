Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PestañaRural))
        '
        'ckl_EEstructura
        '
        Me.ckl_EEstructura.Size = New System.Drawing.Size(124, 45)
        Me.ckl_EEstructura.Sorted = True
        Me.ckl_EEstructura.TabIndex = 1
        '
        'ckl_EEstConserv
        '
        Me.ckl_EEstConserv.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_EEstConserv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_EEstConserv.Font = New System.Drawing.Font("Verdana", 8!)
        Me.ckl_EEstConserv.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_EEstConserv.Location = New System.Drawing.Point(376, 32)
        Me.ckl_EEstConserv.Name = "ckl_EEstConserv"
        Me.ckl_EEstConserv.Size = New System.Drawing.Size(134, 45)
        Me.ckl_EEstConserv.Sorted = True
        Me.ckl_EEstConserv.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label37.Location = New System.Drawing.Point(WM_KEYDOWN, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(48, 16)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "Años"
        '
        'txt_EdReparacion
        '
        Me.txt_EdReparacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EdReparacion.Location = New System.Drawing.Point(593, 41)
        Me.txt_EdReparacion.MaxLength = 3
        Me.txt_EdReparacion.Name = "txt_EdReparacion"
        Me.txt_EdReparacion.Size = New System.Drawing.Size(40, 22)
        Me.txt_EdReparacion.TabIndex = 4
        Me.txt_EdReparacion.Text = ""
        Me.txt_EdReparacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label97.Location = New System.Drawing.Point(649, 41)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(48, 16)
        Me.Label97.TabIndex = 24
        Me.Label97.Text = "Años"
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox28.Controls.Add(Me.GroupBox32)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc1)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc2)
        Me.GroupBox28.Controls.Add(Me.Label4)
        Me.GroupBox28.Controls.Add(Me.Label11)
        Me.GroupBox28.Controls.Add(Me.Label12)
        Me.GroupBox28.Controls.Add(Me.Label72)
        Me.GroupBox28.Controls.Add(Me.Label73)
        Me.GroupBox28.Controls.Add(Me.Label74)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc3)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc5)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc6)
        Me.GroupBox28.Controls.Add(Me.ckl_estruc4)
        Me.GroupBox28.Controls.Add(Me.GroupBox34)
        Me.GroupBox28.Controls.Add(Me.GroupBox35)
        Me.GroupBox28.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox28.ForeColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(16, 88)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(856, 352)
        Me.GroupBox28.TabIndex = 2
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "2. ESTRUCTURA"
        '
        'GroupBox32
        '
        Me.GroupBox32.Location = New System.Drawing.Point(0, 118)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(880, 8)
        Me.GroupBox32.TabIndex = 34
        Me.GroupBox32.TabStop = False
        '
        'ckl_estruc1
        '
        Me.ckl_estruc1.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_estruc1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc1.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_estruc1.Location = New System.Drawing.Point(168, 16)
        Me.ckl_estruc1.Name = "ckl_estruc1"
        Me.ckl_estruc1.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc1.TabIndex = 1
        '
        'ckl_estruc2
        '
        Me.ckl_estruc2.BackColor = System.Drawing.Color.FromArgb(CType(165, Byte), CType(192, Byte), CType(231, Byte))
        Me.ckl_estruc2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc2.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_estruc2.Location = New System.Drawing.Point(648, 16)
        Me.ckl_estruc2.Name = "ckl_estruc2"
        Me.ckl_estruc2.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc2.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label4.Location = New System.Drawing.Point(48, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "1. Columnas"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label11.Location = New System.Drawing.Point(512, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "2. Vigas/Cadenas"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label12.Location = New System.Drawing.Point(48, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 16)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "3. Entrepisos"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label72.Location = New System.Drawing.Point(512, 128)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(88, 16)
        Me.Label72.TabIndex = 24
        Me.Label72.Text = "4. Paredes"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label73.Location = New System.Drawing.Point(512, 240)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(88, 16)
        Me.Label73.TabIndex = 24
        Me.Label73.Text = "6. Cubierta"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label74.Location = New System.Drawing.Point(48, 248)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(88, 16)
        Me.Label74.TabIndex = 24
        Me.Label74.Text = "5. Escaleras"
        '
        'ckl_estruc3
        '
        Me.ckl_estruc3.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_estruc3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc3.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_estruc3.Location = New System.Drawing.Point(168, 128)
        Me.ckl_estruc3.Name = "ckl_estruc3"
        Me.ckl_estruc3.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc3.TabIndex = 3
        '
        'ckl_estruc5
        '
        Me.ckl_estruc5.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_estruc5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc5.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_estruc5.Location = New System.Drawing.Point(168, 248)
        Me.ckl_estruc5.Name = "ckl_estruc5"
        Me.ckl_estruc5.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc5.TabIndex = 5
        '
        'ckl_estruc6
        '
        Me.ckl_estruc6.BackColor = System.Drawing.Color.FromArgb(CType(165, Byte), CType(192, Byte), CType(231, Byte))
        Me.ckl_estruc6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc6.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_estruc6.Location = New System.Drawing.Point(648, 240)
        Me.ckl_estruc6.Name = "ckl_estruc6"
        Me.ckl_estruc6.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc6.TabIndex = 6
        '
        'ckl_estruc4
        '
        Me.ckl_estruc4.BackColor = System.Drawing.Color.FromArgb(CType(165, Byte), CType(192, Byte), CType(231, Byte))
        Me.ckl_estruc4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_estruc4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_estruc4.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_estruc4.Location = New System.Drawing.Point(648, 128)
        Me.ckl_estruc4.Name = "ckl_estruc4"
        Me.ckl_estruc4.Size = New System.Drawing.Size(176, 102)
        Me.ckl_estruc4.TabIndex = 4
        '
        'GroupBox34
        '
        Me.GroupBox34.Location = New System.Drawing.Point(0, 233)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(864, 8)
        Me.GroupBox34.TabIndex = 34
        Me.GroupBox34.TabStop = False
        '
        'GroupBox35
        '
        Me.GroupBox35.Location = New System.Drawing.Point(424, 0)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(8, 352)
        Me.GroupBox35.TabIndex = 34
        Me.GroupBox35.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.TabPage3.BackgroundImage = CType(resources.GetObject("TabPage3.BackgroundImage"), System.Drawing.Image)
        Me.TabPage3.Controls.Add(Me.GradientPanelXP6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(888, 446)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Acabados"
        Me.TabPage3.Visible = False
        '
        'GradientPanelXP6
        '
        Me.GradientPanelXP6.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP6.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP6.Controls.Add(Me.GroupBox30)
        Me.GradientPanelXP6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP6.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP6.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP6.Name = "GradientPanelXP6"
        Me.GradientPanelXP6.Size = New System.Drawing.Size(888, 446)
        Me.GradientPanelXP6.TabIndex = 2
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox30.Controls.Add(Me.Label39)
        Me.GroupBox30.Controls.Add(Me.ckl_acab10)
        Me.GroupBox30.Controls.Add(Me.Label45)
        Me.GroupBox30.Controls.Add(Me.ckl_acab9)
        Me.GroupBox30.Controls.Add(Me.GroupBox37)
        Me.GroupBox30.Controls.Add(Me.GroupBox36)
        Me.GroupBox30.Controls.Add(Me.ckl_acab1)
        Me.GroupBox30.Controls.Add(Me.ckl_acab2)
        Me.GroupBox30.Controls.Add(Me.ckl_acab3)
        Me.GroupBox30.Controls.Add(Me.Label61)
        Me.GroupBox30.Controls.Add(Me.Label62)
        Me.GroupBox30.Controls.Add(Me.Label63)
        Me.GroupBox30.Controls.Add(Me.Label64)
        Me.GroupBox30.Controls.Add(Me.Label65)
        Me.GroupBox30.Controls.Add(Me.Label66)
        Me.GroupBox30.Controls.Add(Me.Label69)
        Me.GroupBox30.Controls.Add(Me.Label70)
        Me.GroupBox30.Controls.Add(Me.ckl_acab4)
        Me.GroupBox30.Controls.Add(Me.ckl_acab7)
        Me.GroupBox30.Controls.Add(Me.ckl_acab8)
        Me.GroupBox30.Controls.Add(Me.ckl_acab5)
        Me.GroupBox30.Controls.Add(Me.ckl_acab6)
        Me.GroupBox30.Controls.Add(Me.GroupBox38)
        Me.GroupBox30.Controls.Add(Me.GroupBox39)
        Me.GroupBox30.Controls.Add(Me.GroupBox33)
        Me.GroupBox30.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(8, 0)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(876, 440)
        Me.GroupBox30.TabIndex = 1
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "3. ACABADOS"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label39.Location = New System.Drawing.Point(304, 336)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 16)
        Me.Label39.TabIndex = 41
        Me.Label39.Text = "10. Closets"
        '
        'ckl_acab10
        '
        Me.ckl_acab10.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_acab10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab10.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab10.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab10.Location = New System.Drawing.Point(392, 344)
        Me.ckl_acab10.Name = "ckl_acab10"
        Me.ckl_acab10.Size = New System.Drawing.Size(176, 85)
        Me.ckl_acab10.TabIndex = 10
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label45.Location = New System.Drawing.Point(592, 232)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 16)
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "9. Cubrevent."
        '
        'ckl_acab9
        '
        Me.ckl_acab9.BackColor = System.Drawing.Color.FromArgb(CType(165, Byte), CType(192, Byte), CType(231, Byte))
        Me.ckl_acab9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab9.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab9.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab9.Location = New System.Drawing.Point(696, 230)
        Me.ckl_acab9.Name = "ckl_acab9"
        Me.ckl_acab9.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab9.TabIndex = 9
        '
        'GroupBox37
        '
        Me.GroupBox37.Location = New System.Drawing.Point(0, 114)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(880, 8)
        Me.GroupBox37.TabIndex = 38
        Me.GroupBox37.TabStop = False
        '
        'GroupBox36
        '
        Me.GroupBox36.Location = New System.Drawing.Point(292, 0)
        Me.GroupBox36.Name = "GroupBox36"
        Me.GroupBox36.Size = New System.Drawing.Size(8, 456)
        Me.GroupBox36.TabIndex = 37
        Me.GroupBox36.TabStop = False
        '
        'ckl_acab1
        '
        Me.ckl_acab1.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_acab1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab1.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab1.Location = New System.Drawing.Point(112, 16)
        Me.ckl_acab1.Name = "ckl_acab1"
        Me.ckl_acab1.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab1.TabIndex = 1
        '
        'ckl_acab2
        '
        Me.ckl_acab2.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_acab2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab2.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab2.Location = New System.Drawing.Point(392, 16)
        Me.ckl_acab2.Name = "ckl_acab2"
        Me.ckl_acab2.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab2.TabIndex = 2
        '
        'ckl_acab3
        '
        Me.ckl_acab3.BackColor = System.Drawing.Color.FromArgb(CType(165, Byte), CType(192, Byte), CType(231, Byte))
        Me.ckl_acab3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab3.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab3.Location = New System.Drawing.Point(696, 16)
        Me.ckl_acab3.Name = "ckl_acab3"
        Me.ckl_acab3.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab3.TabIndex = 3
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label61.Location = New System.Drawing.Point(8, 16)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(112, 16)
        Me.Label61.TabIndex = 24
        Me.Label61.Text = "1. Rev. de Pisos"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label62.Location = New System.Drawing.Point(304, 16)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(112, 16)
        Me.Label62.TabIndex = 24
        Me.Label62.Text = "2. Rev. Interior"
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label63.Location = New System.Drawing.Point(592, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(112, 16)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "3. Rev. Exterior"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label64.Location = New System.Drawing.Point(592, 125)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(80, 16)
        Me.Label64.TabIndex = 24
        Me.Label64.Text = "6. Cubierta"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label65.Location = New System.Drawing.Point(304, 240)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(80, 16)
        Me.Label65.TabIndex = 24
        Me.Label65.Text = "8. Ventanas"
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label66.Location = New System.Drawing.Point(8, 232)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(72, 16)
        Me.Label66.TabIndex = 24
        Me.Label66.Text = "7. Puertas"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label69.Location = New System.Drawing.Point(8, 125)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(104, 16)
        Me.Label69.TabIndex = 24
        Me.Label69.Text = "4. Rev. de Escl."
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label70.Location = New System.Drawing.Point(304, 125)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(88, 16)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "5. Tumbados"
        '
        'ckl_acab4
        '
        Me.ckl_acab4.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_acab4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab4.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab4.Location = New System.Drawing.Point(112, 123)
        Me.ckl_acab4.Name = "ckl_acab4"
        Me.ckl_acab4.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab4.TabIndex = 4
        '
        'ckl_acab7
        '
        Me.ckl_acab7.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_acab7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab7.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab7.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab7.Location = New System.Drawing.Point(112, 230)
        Me.ckl_acab7.Name = "ckl_acab7"
        Me.ckl_acab7.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab7.TabIndex = 7
        '
        'ckl_acab8
        '
        Me.ckl_acab8.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_acab8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab8.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab8.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab8.Location = New System.Drawing.Point(392, 232)
        Me.ckl_acab8.Name = "ckl_acab8"
        Me.ckl_acab8.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab8.TabIndex = 8
        '
        'ckl_acab5
        '
        Me.ckl_acab5.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_acab5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab5.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab5.Location = New System.Drawing.Point(392, 123)
        Me.ckl_acab5.Name = "ckl_acab5"
        Me.ckl_acab5.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab5.TabIndex = 5
        '
        'ckl_acab6
        '
        Me.ckl_acab6.BackColor = System.Drawing.Color.FromArgb(CType(165, Byte), CType(192, Byte), CType(231, Byte))
        Me.ckl_acab6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab6.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_acab6.Location = New System.Drawing.Point(696, 123)
        Me.ckl_acab6.Name = "ckl_acab6"
        Me.ckl_acab6.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab6.TabIndex = 6
        '
        'GroupBox38
        '
        Me.GroupBox38.Location = New System.Drawing.Point(0, 221)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(880, 8)
        Me.GroupBox38.TabIndex = 38
        Me.GroupBox38.TabStop = False
        '
        'GroupBox39
        '
        Me.GroupBox39.Location = New System.Drawing.Point(0, 327)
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
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.TabPage4.BackgroundImage = CType(resources.GetObject("TabPage4.BackgroundImage"), System.Drawing.Image)
        Me.TabPage4.Controls.Add(Me.GradientPanelXP7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(888, 446)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Instalaciones"
        Me.TabPage4.Visible = False
        '
        'GradientPanelXP7
        '
        Me.GradientPanelXP7.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP7.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP7.Controls.Add(Me.grp_Instalaciones)
        Me.GradientPanelXP7.Controls.Add(Me.GroupBox18)
        Me.GradientPanelXP7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP7.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP7.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP7.Name = "GradientPanelXP7"
        Me.GradientPanelXP7.Size = New System.Drawing.Size(888, 446)
        Me.GradientPanelXP7.TabIndex = 6
        '
        'grp_Instalaciones
        '
        Me.grp_Instalaciones.BackColor = System.Drawing.Color.Transparent
        Me.grp_Instalaciones.Controls.Add(Me.GroupBox42)
        Me.grp_Instalaciones.Controls.Add(Me.GroupBox41)
        Me.grp_Instalaciones.Controls.Add(Me.ckl_inst1)
        Me.grp_Instalaciones.Controls.Add(Me.ckl_inst2)
        Me.grp_Instalaciones.Controls.Add(Me.ckl_inst3)
        Me.grp_Instalaciones.Controls.Add(Me.Label67)
        Me.grp_Instalaciones.Controls.Add(Me.Label68)
        Me.grp_Instalaciones.Controls.Add(Me.Label71)
        Me.grp_Instalaciones.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_Instalaciones.ForeColor = System.Drawing.Color.Black
        Me.grp_Instalaciones.Location = New System.Drawing.Point(32, 16)
        Me.grp_Instalaciones.Name = "grp_Instalaciones"
        Me.grp_Instalaciones.Size = New System.Drawing.Size(832, 288)
        Me.grp_Instalaciones.TabIndex = 5
        Me.grp_Instalaciones.TabStop = False
        Me.grp_Instalaciones.Text = "4. INSTALACIONES"
        '
        'GroupBox42
        '
        Me.GroupBox42.Location = New System.Drawing.Point(0, 124)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(832, 8)
        Me.GroupBox42.TabIndex = 39
        Me.GroupBox42.TabStop = False
        '
        'GroupBox41
        '
        Me.GroupBox41.Location = New System.Drawing.Point(400, 0)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(8, 128)
        Me.GroupBox41.TabIndex = 38
        Me.GroupBox41.TabStop = False
        '
        'ckl_inst1
        '
        Me.ckl_inst1.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_inst1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst1.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_inst1.Location = New System.Drawing.Point(128, 16)
        Me.ckl_inst1.Name = "ckl_inst1"
        Me.ckl_inst1.Size = New System.Drawing.Size(248, 102)
        Me.ckl_inst1.TabIndex = 1
        '
        'ckl_inst2
        '
        Me.ckl_inst2.BackColor = System.Drawing.Color.FromArgb(CType(165, Byte), CType(192, Byte), CType(231, Byte))
        Me.ckl_inst2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst2.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_inst2.Location = New System.Drawing.Point(520, 16)
        Me.ckl_inst2.Name = "ckl_inst2"
        Me.ckl_inst2.Size = New System.Drawing.Size(248, 102)
        Me.ckl_inst2.TabIndex = 2
        '
        'ckl_inst3
        '
        Me.ckl_inst3.BackColor = System.Drawing.Color.FromArgb(CType(173, Byte), CType(197, Byte), CType(233, Byte))
        Me.ckl_inst3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst3.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.ckl_inst3.Location = New System.Drawing.Point(328, 152)
        Me.ckl_inst3.Name = "ckl_inst3"
        Me.ckl_inst3.Size = New System.Drawing.Size(200, 102)
        Me.ckl_inst3.TabIndex = 3
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label67.Location = New System.Drawing.Point(432, 16)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(72, 16)
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "2. Baños"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label68.Location = New System.Drawing.Point(224, 160)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(96, 16)
        Me.Label68.TabIndex = 24
        Me.Label68.Text = "3. Eléctricas"
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Me.Label71.Location = New System.Drawing.Point(8, 16)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(104, 16)
        Me.Label71.TabIndex = 24
        Me.Label71.Text = "1. Sanitarias"
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox18.Controls.Add(Me.btn_verGrillaEdif)
        Me.GroupBox18.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(656, 320)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabIndex = 2
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Resumen Edificación"
        '
        'btn_verGrillaEdif
        '
        Me.btn_verGrillaEdif.Location = New System.Drawing.Point(56, 40)
        Me.btn_verGrillaEdif.Name = "btn_verGrillaEdif"
        Me.btn_verGrillaEdif.Size = New System.Drawing.Size(96, 23)
        Me.btn_verGrillaEdif.TabIndex = 1
        Me.btn_verGrillaEdif.Text = "Ver resumen"
        '
        'pag_OtrasInver
        '
        Me.pag_OtrasInver.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.pag_OtrasInver.BackgroundImage = CType(resources.GetObject("pag_OtrasInver.BackgroundImage"), System.Drawing.Image)
        Me.pag_OtrasInver.Controls.Add(Me.GroupBox14R)
        Me.pag_OtrasInver.Controls.Add(Me.GradientPanelXP9)
        Me.pag_OtrasInver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag_OtrasInver.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.pag_OtrasInver.Location = New System.Drawing.Point(4, 4)
        Me.pag_OtrasInver.Name = "pag_OtrasInver"
        Me.pag_OtrasInver.Size = New System.Drawing.Size(980, 528)
        Me.pag_OtrasInver.TabIndex = 7
        Me.pag_OtrasInver.Text = "Otras Inver."
        Me.pag_OtrasInver.ToolTipText = "Otras Inversiones y Observaciones"
        '
        'GroupBox14R
        '
        Me.GroupBox14R.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox14R.Controls.Add(Me.PictureBox8)
        Me.GroupBox14R.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox14R.Name = "GroupBox14R"
        Me.GroupBox14R.Size = New System.Drawing.Size(32, 264)
        Me.GroupBox14R.TabIndex = 44
        Me.GroupBox14R.TabStop = False
        '
        'PictureBox8
        '
        Me.ErrorVacio.SetIconAlignment(Me.PictureBox8, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(5, 13)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 240)
        Me.PictureBox8.TabIndex = 3
        Me.PictureBox8.TabStop = False
        '
        'GradientPanelXP9
        '
        Me.GradientPanelXP9.BackColor1 = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Me.GradientPanelXP9.BackColor2 = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.GradientPanelXP9.Controls.Add(Me.pan_Resumen)
        Me.GradientPanelXP9.Controls.Add(Me.frm_Observaciones)
        Me.GradientPanelXP9.Controls.Add(Me.frm_OtrasInver)
        Me.GradientPanelXP9.Controls.Add(Me.GroupBox26)
        Me.GradientPanelXP9.Controls.Add(Me.frm_Alicuotas)
        Me.GradientPanelXP9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP9.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP9.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP9.Name = "GradientPanelXP9"
        Me.GradientPanelXP9.Size = New System.Drawing.Size(980, 528)
        Me.GradientPanelXP9.TabIndex = 46
        '
        'pan_Resumen
        '
        Me.pan_Resumen.BackColor = System.Drawing.Color.Transparent
        Me.pan_Resumen.Controls.Add(Me.GroupBox16R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox12R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox15R)
        Me.pan_Resumen.Controls.Add(Me.GroupBox18R)
        Me.pan_Resumen.ForeColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Me.pan_Resumen.Location = New System.Drawing.Point(0, 416)
        Me.pan_Resumen.Name = "pan_Resumen"
    End Sub

End Class
