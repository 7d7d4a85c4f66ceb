Option Strict Off
Option Explicit On

Partial Public Class PestañaUrbano
	Inherits System.Windows.Forms.Form
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PestañaUrbano))
		
		
		'
		'txt_LOeste
		'
		txt_LOeste.Text = ""
		'
		'txt_LSur
		'
		txt_LSur.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		txt_LSur.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_LSur.Location = New System.Drawing.Point(88, 46)
		txt_LSur.MaxLength = 40
		txt_LSur.Name = "txt_LSur"
		txt_LSur.Size = New System.Drawing.Size(304, 22)
		txt_LSur.TabIndex = 1
		txt_LSur.Text = ""
		'
		'Label78
		'
		Label78.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Label78.Location = New System.Drawing.Point(32, 22)
		Label78.Name = "Label78"
		Label78.Size = New System.Drawing.Size(48, 16)
		Label78.TabIndex = 16
		Label78.Text = "Norte"
		Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txt_LEste
		'
		txt_LEste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		txt_LEste.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_LEste.Location = New System.Drawing.Point(472, 14)
		txt_LEste.MaxLength = 40
		txt_LEste.Name = "txt_LEste"
		txt_LEste.Size = New System.Drawing.Size(368, 22)
		txt_LEste.TabIndex = 2
		txt_LEste.Text = ""
		'
		'Label79
		'
		Label79.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Label79.Location = New System.Drawing.Point(410, 22)
		Label79.Name = "Label79"
		Label79.Size = New System.Drawing.Size(56, 16)
		Label79.TabIndex = 14
		Label79.Text = "Este"
		Label79.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Pag_TerrenoInfra
		'
		Pag_TerrenoInfra.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
		Pag_TerrenoInfra.Controls.Add(GroupBox8)
		Pag_TerrenoInfra.Controls.Add(GroupBox10)
		Pag_TerrenoInfra.Controls.Add(GradientPanelXP9)
		Pag_TerrenoInfra.Location = New System.Drawing.Point(4, 4)
		Pag_TerrenoInfra.Name = "Pag_TerrenoInfra"
		Pag_TerrenoInfra.Size = New System.Drawing.Size(972, 528)
		Pag_TerrenoInfra.TabIndex = 1
		Pag_TerrenoInfra.Text = "Terrenos / Infra. S."
		Pag_TerrenoInfra.ToolTipText = "Descripción Terrenos e Infraestructura y Servicios"
		'
		'GroupBox8
		'
		GroupBox8.BackColor = System.Drawing.Color.Transparent
		GroupBox8.Controls.Add(PictureBox4)
		GroupBox8.Location = New System.Drawing.Point(9, 32)
		GroupBox8.Name = "GroupBox8"
		GroupBox8.Size = New System.Drawing.Size(32, 200)
		GroupBox8.TabIndex = 38
		GroupBox8.TabStop = False
		'
		'PictureBox4
		'
		PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
		PictureBox4.Location = New System.Drawing.Point(8, -72)
		PictureBox4.Name = "PictureBox4"
		PictureBox4.Size = New System.Drawing.Size(16, 405)
		PictureBox4.TabIndex = 1
		PictureBox4.TabStop = False
		'
		'GroupBox10
		'
		GroupBox10.BackColor = System.Drawing.Color.Transparent
		GroupBox10.Controls.Add(PictureBox5)
		GroupBox10.Location = New System.Drawing.Point(8, 248)
		GroupBox10.Name = "GroupBox10"
		GroupBox10.Size = New System.Drawing.Size(32, 264)
		GroupBox10.TabIndex = 38
		GroupBox10.TabStop = False
		'
		'PictureBox5
		'
		PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
		PictureBox5.Location = New System.Drawing.Point(8, 16)
		PictureBox5.Name = "PictureBox5"
		PictureBox5.Size = New System.Drawing.Size(16, 240)
		PictureBox5.TabIndex = 1
		PictureBox5.TabStop = False
		'
		'GradientPanelXP9
		'
		GradientPanelXP9.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		GradientPanelXP9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
		GradientPanelXP9.Controls.Add(Panel_Infraest)
		GradientPanelXP9.Controls.Add(panel_DescTerreno)
		GradientPanelXP9.Controls.Add(GroupBox9)
		GradientPanelXP9.Dock = System.Windows.Forms.DockStyle.Fill
		GradientPanelXP9.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		GradientPanelXP9.Location = New System.Drawing.Point(0, 0)
		GradientPanelXP9.Name = "GradientPanelXP9"
		GradientPanelXP9.Size = New System.Drawing.Size(972, 528)
		GradientPanelXP9.TabIndex = 41
		'
		'Panel_Infraest
		'
		Panel_Infraest.BackColor = System.Drawing.Color.Transparent
		Panel_Infraest.Controls.Add(GroupBox11)
		Panel_Infraest.Controls.Add(GroupBox16)
		Panel_Infraest.Controls.Add(GroupBox17)
		Panel_Infraest.Controls.Add(GroupBox19)
		Panel_Infraest.Controls.Add(GroupBox18)
		Panel_Infraest.Location = New System.Drawing.Point(48, 248)
		Panel_Infraest.Name = "Panel_Infraest"
		Panel_Infraest.Size = New System.Drawing.Size(928, 264)
		Panel_Infraest.TabIndex = 39
		'
		'GroupBox11
		'
		GroupBox11.Controls.Add(Ckl_Aguas)
		GroupBox11.Controls.Add(txt_Amedidor)
		GroupBox11.Controls.Add(lbl_med2)
		GroupBox11.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox11.ForeColor = System.Drawing.Color.Black
		GroupBox11.Location = New System.Drawing.Point(371, 0)
		GroupBox11.Name = "GroupBox11"
		GroupBox11.Size = New System.Drawing.Size(182, 264)
		GroupBox11.TabIndex = 8
		GroupBox11.TabStop = False
		GroupBox11.Text = "3. Abastecimiento de agua"
		'
		'Ckl_Aguas
		'
		Ckl_Aguas.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		Ckl_Aguas.BorderStyle = System.Windows.Forms.BorderStyle.None
		Ckl_Aguas.Font = New System.Drawing.Font("Verdana", 9.0!)
		Ckl_Aguas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Ckl_Aguas.Location = New System.Drawing.Point(8, 40)
		Ckl_Aguas.Name = "Ckl_Aguas"
		Ckl_Aguas.Size = New System.Drawing.Size(160, 170)
		Ckl_Aguas.TabIndex = 9
		'
		'txt_Amedidor
		'
		txt_Amedidor.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_Amedidor.Location = New System.Drawing.Point(128, 228)
		txt_Amedidor.MaxLength = 5
		txt_Amedidor.Name = "txt_Amedidor"
		txt_Amedidor.Size = New System.Drawing.Size(32, 22)
		txt_Amedidor.TabIndex = 1
		txt_Amedidor.Text = ""
		txt_Amedidor.Visible = False
		'
		'lbl_med2
		'
		lbl_med2.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbl_med2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lbl_med2.Location = New System.Drawing.Point(40, 232)
		lbl_med2.Name = "lbl_med2"
		lbl_med2.Size = New System.Drawing.Size(88, 16)
		lbl_med2.TabIndex = 35
		lbl_med2.Text = "Nº. Medidores"
		lbl_med2.Visible = False
		'
		'GroupBox16
		'
		GroupBox16.Controls.Add(Ckl_Otros)
		GroupBox16.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox16.ForeColor = System.Drawing.Color.Black
		GroupBox16.Location = New System.Drawing.Point(738, 0)
		GroupBox16.Name = "GroupBox16"
		GroupBox16.Size = New System.Drawing.Size(182, 264)
		GroupBox16.TabIndex = 10
		GroupBox16.TabStop = False
		GroupBox16.Text = "5. Otros"
		'
		'Ckl_Otros
		'
		Ckl_Otros.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(233, Byte), Integer))
		Ckl_Otros.BorderStyle = System.Windows.Forms.BorderStyle.None
		Ckl_Otros.Font = New System.Drawing.Font("Verdana", 9.0!)
		Ckl_Otros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Ckl_Otros.Location = New System.Drawing.Point(8, 40)
		Ckl_Otros.Name = "Ckl_Otros"
		Ckl_Otros.Size = New System.Drawing.Size(160, 170)
		Ckl_Otros.TabIndex = 1
		'
		'GroupBox17
		'
		GroupBox17.Controls.Add(lbl_med1)
		GroupBox17.Controls.Add(txt_EEmedidor)
		GroupBox17.Controls.Add(ckl_EElectrica)
		GroupBox17.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox17.ForeColor = System.Drawing.Color.Black
		GroupBox17.Location = New System.Drawing.Point(184, 0)
		GroupBox17.Name = "GroupBox17"
		GroupBox17.Size = New System.Drawing.Size(187, 264)
		GroupBox17.TabIndex = 7
		GroupBox17.TabStop = False
		GroupBox17.Text = "2.  Energía Eléctrica"
		'
		'lbl_med1
		'
		lbl_med1.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		lbl_med1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lbl_med1.Location = New System.Drawing.Point(32, 232)
		lbl_med1.Name = "lbl_med1"
		lbl_med1.Size = New System.Drawing.Size(88, 16)
		lbl_med1.TabIndex = 35
		lbl_med1.Text = "Nº. Medidores"
		lbl_med1.Visible = False
		'
		'txt_EEmedidor
		'
		txt_EEmedidor.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_EEmedidor.Location = New System.Drawing.Point(128, 228)
		txt_EEmedidor.MaxLength = 5
		txt_EEmedidor.Name = "txt_EEmedidor"
		txt_EEmedidor.Size = New System.Drawing.Size(32, 22)
		txt_EEmedidor.TabIndex = 1
		txt_EEmedidor.Text = ""
		txt_EEmedidor.Visible = False
		'
		'ckl_EElectrica
		'
		ckl_EElectrica.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		ckl_EElectrica.BorderStyle = System.Windows.Forms.BorderStyle.None
		ckl_EElectrica.Font = New System.Drawing.Font("Verdana", 9.0!)
		ckl_EElectrica.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		ckl_EElectrica.Location = New System.Drawing.Point(8, 40)
		ckl_EElectrica.Name = "ckl_EElectrica"
		ckl_EElectrica.Size = New System.Drawing.Size(160, 170)
		ckl_EElectrica.TabIndex = 1
		'
		'GroupBox19
		'
		GroupBox19.Controls.Add(lst_ViasMaterial)
		GroupBox19.Controls.Add(lst_viasUso)
		GroupBox19.Controls.Add(txt_víasUso)
		GroupBox19.Controls.Add(txt_Viasmaterial)
		GroupBox19.Controls.Add(Label36)
		GroupBox19.Controls.Add(Label35)
		GroupBox19.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox19.ForeColor = System.Drawing.Color.Black
		GroupBox19.Location = New System.Drawing.Point(0, 0)
		GroupBox19.Name = "GroupBox19"
		GroupBox19.Size = New System.Drawing.Size(184, 264)
		GroupBox19.TabIndex = 6
		GroupBox19.TabStop = False
		GroupBox19.Text = "1.  Vías"
		'
		'lst_ViasMaterial
		'
		lst_ViasMaterial.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_ViasMaterial.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_ViasMaterial.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_ViasMaterial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_ViasMaterial.ItemHeight = 14
		lst_ViasMaterial.Location = New System.Drawing.Point(8, 144)
		lst_ViasMaterial.Name = "lst_ViasMaterial"
		lst_ViasMaterial.Size = New System.Drawing.Size(136, 84)
		lst_ViasMaterial.TabIndex = 3
		'
		'lst_viasUso
		'
		lst_viasUso.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_viasUso.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_viasUso.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_viasUso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_viasUso.ItemHeight = 14
		lst_viasUso.Location = New System.Drawing.Point(8, 48)
		lst_viasUso.Name = "lst_viasUso"
		lst_viasUso.Size = New System.Drawing.Size(136, 56)
		lst_viasUso.TabIndex = 1
		'
		'txt_víasUso
		'
		txt_víasUso.Enabled = False
		txt_víasUso.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_víasUso.Location = New System.Drawing.Point(143, 48)
		txt_víasUso.MaxLength = 10
		txt_víasUso.Name = "txt_víasUso"
		txt_víasUso.Size = New System.Drawing.Size(24, 22)
		txt_víasUso.TabIndex = 2
		txt_víasUso.Text = ""
		'
		'txt_Viasmaterial
		'
		txt_Viasmaterial.Enabled = False
		txt_Viasmaterial.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_Viasmaterial.Location = New System.Drawing.Point(143, 144)
		txt_Viasmaterial.MaxLength = 10
		txt_Viasmaterial.Name = "txt_Viasmaterial"
		txt_Viasmaterial.Size = New System.Drawing.Size(24, 22)
		txt_Viasmaterial.TabIndex = 4
		txt_Viasmaterial.Text = ""
		'
		'Label36
		'
		Label36.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Label36.Location = New System.Drawing.Point(8, 120)
		Label36.Name = "Label36"
		Label36.Size = New System.Drawing.Size(88, 16)
		Label36.TabIndex = 34
		Label36.Text = "1.2 Material"
		Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label35
		'
		Label35.Font = New System.Drawing.Font("Verdana", 9.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Label35.Location = New System.Drawing.Point(8, 24)
		Label35.Name = "Label35"
		Label35.Size = New System.Drawing.Size(56, 16)
		Label35.TabIndex = 34
		Label35.Text = "1.1 Uso"
		Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox18
		'
		GroupBox18.Controls.Add(txt_alcantarillado)
		GroupBox18.Controls.Add(lst_alcantarillado)
		GroupBox18.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox18.ForeColor = System.Drawing.Color.Black
		GroupBox18.Location = New System.Drawing.Point(553, 0)
		GroupBox18.Name = "GroupBox18"
		GroupBox18.Size = New System.Drawing.Size(185, 264)
		GroupBox18.TabIndex = 9
		GroupBox18.TabStop = False
		GroupBox18.Text = "4. Alcantarillado"
		'
		'txt_alcantarillado
		'
		txt_alcantarillado.Enabled = False
		txt_alcantarillado.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_alcantarillado.Location = New System.Drawing.Point(146, 40)
		txt_alcantarillado.MaxLength = 10
		txt_alcantarillado.Name = "txt_alcantarillado"
		txt_alcantarillado.Size = New System.Drawing.Size(24, 22)
		txt_alcantarillado.TabIndex = 2
		txt_alcantarillado.Text = ""
		'
		'lst_alcantarillado
		'
		lst_alcantarillado.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_alcantarillado.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_alcantarillado.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_alcantarillado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_alcantarillado.ItemHeight = 14
		lst_alcantarillado.Location = New System.Drawing.Point(8, 40)
		lst_alcantarillado.Name = "lst_alcantarillado"
		lst_alcantarillado.Size = New System.Drawing.Size(160, 182)
		lst_alcantarillado.TabIndex = 1
		'
		'panel_DescTerreno
		'
		panel_DescTerreno.BackColor = System.Drawing.Color.Transparent
		panel_DescTerreno.Controls.Add(GroupBox12)
		panel_DescTerreno.Controls.Add(GroupBox13)
		panel_DescTerreno.Controls.Add(GroupBox14)
		panel_DescTerreno.Controls.Add(GroupBox15)
		panel_DescTerreno.Location = New System.Drawing.Point(232, 32)
		panel_DescTerreno.Name = "panel_DescTerreno"
		panel_DescTerreno.Size = New System.Drawing.Size(736, 200)
		panel_DescTerreno.TabIndex = 40
		'
		'GroupBox12
		'
		GroupBox12.Controls.Add(txt_CaracSuelo)
		GroupBox12.Controls.Add(lst_CaracSuelo)
		GroupBox12.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox12.ForeColor = System.Drawing.Color.Black
		GroupBox12.Location = New System.Drawing.Point(0, 0)
		GroupBox12.Name = "GroupBox12"
		GroupBox12.Size = New System.Drawing.Size(184, 200)
		GroupBox12.TabIndex = 2
		GroupBox12.TabStop = False
		GroupBox12.Text = "2.  Características del Suelo"
		'
		'txt_CaracSuelo
		'
		txt_CaracSuelo.Enabled = False
		txt_CaracSuelo.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_CaracSuelo.Location = New System.Drawing.Point(144, 24)
		txt_CaracSuelo.MaxLength = 10
		txt_CaracSuelo.Name = "txt_CaracSuelo"
		txt_CaracSuelo.Size = New System.Drawing.Size(24, 22)
		txt_CaracSuelo.TabIndex = 2
		txt_CaracSuelo.Text = ""
		'
		'lst_CaracSuelo
		'
		lst_CaracSuelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_CaracSuelo.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_CaracSuelo.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_CaracSuelo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_CaracSuelo.ItemHeight = 14
		lst_CaracSuelo.Location = New System.Drawing.Point(8, 32)
		lst_CaracSuelo.MultiColumn = True
		lst_CaracSuelo.Name = "lst_CaracSuelo"
		lst_CaracSuelo.Size = New System.Drawing.Size(160, 154)
		lst_CaracSuelo.TabIndex = 1
		'
		'GroupBox13
		'
		GroupBox13.Controls.Add(txt_topografia)
		GroupBox13.Controls.Add(lst_topografia)
		GroupBox13.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox13.ForeColor = System.Drawing.Color.Black
		GroupBox13.Location = New System.Drawing.Point(184, 0)
		GroupBox13.Name = "GroupBox13"
		GroupBox13.Size = New System.Drawing.Size(184, 200)
		GroupBox13.TabIndex = 3
		GroupBox13.TabStop = False
		GroupBox13.Text = "3. Topografía"
		'
		'txt_topografia
		'
		txt_topografia.Enabled = False
		txt_topografia.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_topografia.Location = New System.Drawing.Point(144, 24)
		txt_topografia.MaxLength = 10
		txt_topografia.Name = "txt_topografia"
		txt_topografia.Size = New System.Drawing.Size(24, 22)
		txt_topografia.TabIndex = 2
		txt_topografia.Text = ""
		'
		'lst_topografia
		'
		lst_topografia.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_topografia.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_topografia.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_topografia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_topografia.ItemHeight = 14
		lst_topografia.Location = New System.Drawing.Point(8, 32)
		lst_topografia.Name = "lst_topografia"
		lst_topografia.Size = New System.Drawing.Size(160, 154)
		lst_topografia.TabIndex = 1
		'
		'GroupBox14
		'
		GroupBox14.Controls.Add(txt_localizacion)
		GroupBox14.Controls.Add(lst_localizacion)
		GroupBox14.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox14.ForeColor = System.Drawing.Color.Black
		GroupBox14.Location = New System.Drawing.Point(368, 0)
		GroupBox14.Name = "GroupBox14"
		GroupBox14.Size = New System.Drawing.Size(184, 200)
		GroupBox14.TabIndex = 4
		GroupBox14.TabStop = False
		GroupBox14.Text = "4. Localización"
		'
		'txt_localizacion
		'
		txt_localizacion.Enabled = False
		txt_localizacion.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_localizacion.Location = New System.Drawing.Point(144, 24)
		txt_localizacion.MaxLength = 10
		txt_localizacion.Name = "txt_localizacion"
		txt_localizacion.Size = New System.Drawing.Size(24, 22)
		txt_localizacion.TabIndex = 2
		txt_localizacion.Text = ""
		'
		'lst_localizacion
		'
		lst_localizacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_localizacion.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_localizacion.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_localizacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_localizacion.ItemHeight = 14
		lst_localizacion.Location = New System.Drawing.Point(8, 32)
		lst_localizacion.Name = "lst_localizacion"
		lst_localizacion.Size = New System.Drawing.Size(160, 154)
		lst_localizacion.TabIndex = 1
		'
		'GroupBox15
		'
		GroupBox15.Controls.Add(txt_forma)
		GroupBox15.Controls.Add(lst_forma)
		GroupBox15.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox15.ForeColor = System.Drawing.Color.Black
		GroupBox15.Location = New System.Drawing.Point(552, 0)
		GroupBox15.Name = "GroupBox15"
		GroupBox15.Size = New System.Drawing.Size(184, 200)
		GroupBox15.TabIndex = 5
		GroupBox15.TabStop = False
		GroupBox15.Text = "5. Forma"
		'
		'txt_forma
		'
		txt_forma.Enabled = False
		txt_forma.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_forma.Location = New System.Drawing.Point(144, 24)
		txt_forma.MaxLength = 10
		txt_forma.Name = "txt_forma"
		txt_forma.Size = New System.Drawing.Size(24, 22)
		txt_forma.TabIndex = 2
		txt_forma.Text = ""
		'
		'lst_forma
		'
		lst_forma.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_forma.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_forma.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_forma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_forma.ItemHeight = 14
		lst_forma.Location = New System.Drawing.Point(8, 32)
		lst_forma.Name = "lst_forma"
		lst_forma.Size = New System.Drawing.Size(160, 154)
		lst_forma.TabIndex = 1
		'
		'GroupBox9
		'
		GroupBox9.BackColor = System.Drawing.Color.Transparent
		GroupBox9.Controls.Add(txt_ocupacion)
		GroupBox9.Controls.Add(lst_Ocupacion)
		GroupBox9.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox9.ForeColor = System.Drawing.Color.Black
		GroupBox9.Location = New System.Drawing.Point(48, 32)
		GroupBox9.Name = "GroupBox9"
		GroupBox9.Size = New System.Drawing.Size(184, 200)
		GroupBox9.TabIndex = 1
		GroupBox9.TabStop = False
		GroupBox9.Text = "1.  Ocupación"
		'
		'txt_ocupacion
		'
		txt_ocupacion.Enabled = False
		txt_ocupacion.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		txt_ocupacion.Location = New System.Drawing.Point(144, 24)
		txt_ocupacion.MaxLength = 10
		txt_ocupacion.Name = "txt_ocupacion"
		txt_ocupacion.Size = New System.Drawing.Size(24, 22)
		txt_ocupacion.TabIndex = 2
		txt_ocupacion.Text = ""
		'
		'lst_Ocupacion
		'
		lst_Ocupacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		lst_Ocupacion.BorderStyle = System.Windows.Forms.BorderStyle.None
		lst_Ocupacion.ColumnWidth = 80
		lst_Ocupacion.Font = New System.Drawing.Font("Verdana", 9.0!)
		lst_Ocupacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		lst_Ocupacion.ItemHeight = 14
		lst_Ocupacion.Location = New System.Drawing.Point(8, 32)
		lst_Ocupacion.MultiColumn = True
		lst_Ocupacion.Name = "lst_Ocupacion"
		lst_Ocupacion.Size = New System.Drawing.Size(152, 154)
		lst_Ocupacion.TabIndex = 1
		'
		'Pag_usoSuelos
		'
		Pag_usoSuelos.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
		Pag_usoSuelos.Controls.Add(GradientPanelXP8)
		Pag_usoSuelos.Location = New System.Drawing.Point(4, 4)
		Pag_usoSuelos.Name = "Pag_usoSuelos"
		Pag_usoSuelos.Size = New System.Drawing.Size(972, 528)
		Pag_usoSuelos.TabIndex = 4
		Pag_usoSuelos.Text = "Uso Suelos"
		Pag_usoSuelos.ToolTipText = "Uso de Suelo"
		'
		'GradientPanelXP8
		'
		GradientPanelXP8.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
		GradientPanelXP8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
		GradientPanelXP8.Controls.Add(GroupBox22)
		GradientPanelXP8.Controls.Add(GroupBox24)
		GradientPanelXP8.Controls.Add(GroupBox21)
		GradientPanelXP8.Controls.Add(GroupBox23)
		GradientPanelXP8.Controls.Add(GroupBox20)
		GradientPanelXP8.Dock = System.Windows.Forms.DockStyle.Fill
		GradientPanelXP8.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
		GradientPanelXP8.Location = New System.Drawing.Point(0, 0)
		GradientPanelXP8.Name = "GradientPanelXP8"
		GradientPanelXP8.Size = New System.Drawing.Size(972, 528)
		GradientPanelXP8.TabIndex = 41
		'
		'GroupBox22
		'
		GroupBox22.BackColor = System.Drawing.Color.Transparent
		GroupBox22.Controls.Add(cmb_USproduccion)
		GroupBox22.Controls.Add(Ckl_USproduccion)
		GroupBox22.Controls.Add(Label27)
		GroupBox22.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox22.ForeColor = System.Drawing.Color.Black
		GroupBox22.Location = New System.Drawing.Point(56, 40)
		GroupBox22.Name = "GroupBox22"
		GroupBox22.Size = New System.Drawing.Size(218, 416)
		GroupBox22.TabIndex = 40
		GroupBox22.TabStop = False
		GroupBox22.Text = "1. PRODUCCION"
		'
		'cmb_USproduccion
		'
		cmb_USproduccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		cmb_USproduccion.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmb_USproduccion.Location = New System.Drawing.Point(8, 32)
		cmb_USproduccion.Name = "cmb_USproduccion"
		cmb_USproduccion.Size = New System.Drawing.Size(192, 22)
		cmb_USproduccion.TabIndex = 0
		'
		'Ckl_USproduccion
		'
		Ckl_USproduccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		Ckl_USproduccion.BorderStyle = System.Windows.Forms.BorderStyle.None
		Ckl_USproduccion.Font = New System.Drawing.Font("Verdana", 9.0!)
		Ckl_USproduccion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Ckl_USproduccion.Location = New System.Drawing.Point(8, 100)
		Ckl_USproduccion.Name = "Ckl_USproduccion"
		Ckl_USproduccion.Size = New System.Drawing.Size(200, 306)
		Ckl_USproduccion.Sorted = True
		Ckl_USproduccion.TabIndex = 1
		'
		'Label27
		'
		Label27.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Label27.Location = New System.Drawing.Point(8, 80)
		Label27.Name = "Label27"
		Label27.Size = New System.Drawing.Size(80, 16)
		Label27.TabIndex = 24
		Label27.Text = "Actividades :"
		'
		'GroupBox24
		'
		GroupBox24.BackColor = System.Drawing.Color.Transparent
		GroupBox24.Controls.Add(Ckl_USgestion)
		GroupBox24.Controls.Add(cmb_USgestion)
		GroupBox24.Controls.Add(Label38)
		GroupBox24.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox24.ForeColor = System.Drawing.Color.Black
		GroupBox24.Location = New System.Drawing.Point(736, 40)
		GroupBox24.Name = "GroupBox24"
		GroupBox24.Size = New System.Drawing.Size(220, 416)
		GroupBox24.TabIndex = 40
		GroupBox24.TabStop = False
		GroupBox24.Text = "4. GESTION"
		'
		'Ckl_USgestion
		'
		Ckl_USgestion.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
		Ckl_USgestion.BorderStyle = System.Windows.Forms.BorderStyle.None
		Ckl_USgestion.Font = New System.Drawing.Font("Verdana", 9.0!)
		Ckl_USgestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Ckl_USgestion.Location = New System.Drawing.Point(8, 100)
		Ckl_USgestion.Name = "Ckl_USgestion"
		Ckl_USgestion.Size = New System.Drawing.Size(208, 306)
		Ckl_USgestion.Sorted = True
		Ckl_USgestion.TabIndex = 1
		'
		'cmb_USgestion
		'
		cmb_USgestion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		cmb_USgestion.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmb_USgestion.Location = New System.Drawing.Point(8, 32)
		cmb_USgestion.Name = "cmb_USgestion"
		cmb_USgestion.Size = New System.Drawing.Size(192, 22)
		cmb_USgestion.TabIndex = 0
		'
		'Label38
		'
		Label38.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Label38.Location = New System.Drawing.Point(8, 78)
		Label38.Name = "Label38"
		Label38.Size = New System.Drawing.Size(80, 16)
		Label38.TabIndex = 24
		Label38.Text = "Actividades :"
		'
		'GroupBox21
		'
		GroupBox21.BackColor = System.Drawing.Color.Transparent
		GroupBox21.Controls.Add(Ckl_USconsumo)
		GroupBox21.Controls.Add(cmb_USconsumo)
		GroupBox21.Controls.Add(Label31)
		GroupBox21.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox21.ForeColor = System.Drawing.Color.Black
		GroupBox21.Location = New System.Drawing.Point(280, 40)
		GroupBox21.Name = "GroupBox21"
		GroupBox21.Size = New System.Drawing.Size(224, 416)
		GroupBox21.TabIndex = 40
		GroupBox21.TabStop = False
		GroupBox21.Text = "2. CONSUMO"
		'
		'Ckl_USconsumo
		'
		Ckl_USconsumo.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(233, Byte), Integer))
		Ckl_USconsumo.BorderStyle = System.Windows.Forms.BorderStyle.None
		Ckl_USconsumo.Font = New System.Drawing.Font("Verdana", 9.0!)
		Ckl_USconsumo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Ckl_USconsumo.Location = New System.Drawing.Point(8, 100)
		Ckl_USconsumo.Name = "Ckl_USconsumo"
		Ckl_USconsumo.Size = New System.Drawing.Size(208, 306)
		Ckl_USconsumo.Sorted = True
		Ckl_USconsumo.TabIndex = 1
		'
		'cmb_USconsumo
		'
		cmb_USconsumo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		cmb_USconsumo.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmb_USconsumo.Location = New System.Drawing.Point(8, 32)
		cmb_USconsumo.Name = "cmb_USconsumo"
		cmb_USconsumo.Size = New System.Drawing.Size(192, 22)
		cmb_USconsumo.TabIndex = 0
		'
		'Label31
		'
		Label31.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Label31.Location = New System.Drawing.Point(8, 78)
		Label31.Name = "Label31"
		Label31.Size = New System.Drawing.Size(80, 16)
		Label31.TabIndex = 24
		Label31.Text = "Actividades :"
		'
		'GroupBox23
		'
		GroupBox23.BackColor = System.Drawing.Color.Transparent
		GroupBox23.Controls.Add(Ckl_USintercambio)
		GroupBox23.Controls.Add(cmb_USintercambio)
		GroupBox23.Controls.Add(Label37)
		GroupBox23.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		GroupBox23.ForeColor = System.Drawing.Color.Black
		GroupBox23.Location = New System.Drawing.Point(512, 40)
		GroupBox23.Name = "GroupBox23"
		GroupBox23.Size = New System.Drawing.Size(222, 416)
		GroupBox23.TabIndex = 40
		GroupBox23.TabStop = False
		GroupBox23.Text = "3. INTERCAMBIO"
		'
		'Ckl_USintercambio
		'
		Ckl_USintercambio.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(231, Byte), Integer))
		Ckl_USintercambio.BorderStyle = System.Windows.Forms.BorderStyle.None
		Ckl_USintercambio.Font = New System.Drawing.Font("Verdana", 9.0!)
		Ckl_USintercambio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
		Ckl_USintercambio.Location = New System.Drawing.Point(8, 100)
		Ckl_USintercambio.Name = "Ckl_USintercambio"
		Ckl_USintercambio.Size = New System.Drawing.Size(208, 306)
		Ckl_USintercambio.Sorted = True
		Ckl_USintercambio.TabIndex = 1
		'
		'cmb_USintercambio
		'
		cmb_USintercambio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		cmb_USintercambio.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		cmb_USintercambio.Location = New System.Drawing.Point(8, 32)
		cmb_USintercambio.Name = "cmb_USintercambio"
		cmb_USintercambio.Size = New System.Drawing.Size(192, 22)
	End Sub
End Class
