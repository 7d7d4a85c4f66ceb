Imports SisCatastro.UCReportes.UCReportes
Imports excel = Microsoft.Office.Interop.Excel      'libreria para manipular el Excel
Imports word = Microsoft.Office.Interop.Word        'libreria para mnipular el Word
Imports System.Security.Cryptography

Partial Public Class PestañaRural

    Inherits System.Windows.Forms.Form

#Region " InitializeComponent: Codigo de los controles del Formulario"

    ' Windows Form Designer generated code
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PestañaRural))

        Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Label5R.Font = New System.Drawing.Font("Verdana", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5R.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Label5R.Location = New System.Drawing.Point(8, 16)
        Label5R.Name = "Label5R"
        Label5R.Size = New System.Drawing.Size(112, 18)
        Label5R.TabIndex = 24
        Label5R.Text = "Tipo de Alícuota:"
        Label5R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        cmb_Alicuotas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmb_Alicuotas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmb_Alicuotas.Items.AddRange(New Object() {"DIVISIÓN", "PRIVADA", "GENERAL"})
        cmb_Alicuotas.Location = New System.Drawing.Point(56, 48)
        cmb_Alicuotas.Name = "cmb_Alicuotas"
        cmb_Alicuotas.Size = New System.Drawing.Size(160, 21)
        cmb_Alicuotas.TabIndex = 23
        ErrorVacio.ContainerControl = Me
        Uc_Cabecera1.BackColor = System.Drawing.Color.FromArgb(CType(201, Byte), CType(225, Byte), CType(239, Byte))
        Uc_Cabecera1.BackgroundImage = CType(resources.GetObject("Uc_Cabecera1.BackgroundImage"), System.Drawing.Image)
        Uc_Cabecera1.Location = New System.Drawing.Point(56, 536)
        Uc_Cabecera1.Name = "Uc_Cabecera1"
        Uc_Cabecera1.Size = New System.Drawing.Size(896, 64)
        Uc_Cabecera1.TabIndex = 2
        Label77.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Label77.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label77.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Label77.Location = New System.Drawing.Point(669, 17)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(75, 12)
        Label77.TabIndex = 44
        Label77.Text = "Clave Catastral"
        lbl_claveCatastralVisible.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        lbl_claveCatastralVisible.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_claveCatastralVisible.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        lbl_claveCatastralVisible.Location = New System.Drawing.Point(757, 17)
        lbl_claveCatastralVisible.Name = "lbl_claveCatastralVisible"
        lbl_claveCatastralVisible.Size = New System.Drawing.Size(160, 12)
        lbl_claveCatastralVisible.TabIndex = 43
        lbl_fecha.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        lbl_fecha.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_fecha.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        lbl_fecha.Location = New System.Drawing.Point(728, 2)
        lbl_fecha.Name = "lbl_fecha"
        lbl_fecha.Size = New System.Drawing.Size(232, 20)
        lbl_fecha.TabIndex = 38
        Label5.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.FromArgb(CType(22, Byte), CType(22, Byte), CType(118, Byte))
        Label5.Location = New System.Drawing.Point(672, 2)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(48, 20)
        Label5.TabIndex = 37
        Label5.Text = "Fecha:"
        lbl_ph.BackColor = System.Drawing.Color.FromArgb(CType(221, Byte), CType(236, Byte), CType(254, Byte))
        lbl_ph.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_ph.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        lbl_ph.Location = New System.Drawing.Point(240, 3)
        lbl_ph.Name = "lbl_ph"
        lbl_ph.Size = New System.Drawing.Size(408, 20)
        lbl_ph.TabIndex = 48
        lbl_ph.Text = "División"
        lbl_ph.Visible = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(129, Byte), CType(169, Byte), CType(226, Byte))
        Me.ClientSize = New System.Drawing.Size(1008, 605)
        Me.Controls.Add(lbl_ph)
        Me.Controls.Add(Label77)
        Me.Controls.Add(lbl_claveCatastralVisible)
        Me.Controls.Add(Label5)
        Me.Controls.Add(lbl_fecha)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Uc_Cabecera1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PestañaRural"
        Me.Text = "Ficha de Relevamiento Predial Rural"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        TabControl1.ResumeLayout(False)
        pag_DatosI.ResumeLayout(False)
        GradientPanelXP2.ResumeLayout(False)
        GroupBox11.ResumeLayout(False)
        GroupBox19.ResumeLayout(False)
        grp_ph.ResumeLayout(False)
        GroupBox12.ResumeLayout(False)
        grp_prop.ResumeLayout(False)
        grp_trasladodominio.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        GroupBox15.ResumeLayout(False)
        frm_Ubicacion.ResumeLayout(False)
        grp_RepLegal.ResumeLayout(False)
        pag_DatosII.ResumeLayout(False)
        GradientPanelXP3.ResumeLayout(False)
        frm_TrasDominio.ResumeLayout(False)
        frm_Superficies.ResumeLayout(False)
        grp_datoSupTer.ResumeLayout(False)
        CType(dtg_Bloques, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox1.ResumeLayout(False)
        frm_Dominio.ResumeLayout(False)
        frm_Escritura.ResumeLayout(False)
        frmEscNo.ResumeLayout(False)
        frmEscSi.ResumeLayout(False)
        CType(msk_FechaNotaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(msk_FechaProp, System.ComponentModel.ISupportInitialize).EndInit()
        frm_Linderos.ResumeLayout(False)
        frm_RefCartog.ResumeLayout(False)
        pag_TerrenoInfra.ResumeLayout(False)
        GradientPanelXP1.ResumeLayout(False)
        GroupBox9.ResumeLayout(False)
        GroupBox10.ResumeLayout(False)
        GroupBox6.ResumeLayout(False)
        frm_TerrenoRural.ResumeLayout(False)
        GroupBox24.ResumeLayout(False)
        CType(dtg_RTerreno, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox5.ResumeLayout(False)
        frmDrenaje.ResumeLayout(False)
        GroupBox7.ResumeLayout(False)
        GroupBox13.ResumeLayout(False)
        GroupBox4.ResumeLayout(False)
        GroupBox3.ResumeLayout(False)
        frmErosión.ResumeLayout(False)
        GroupBox8.ResumeLayout(False)
        frm_Poblaciones.ResumeLayout(False)
        pag_Inversiones.ResumeLayout(False)
        GradientPanelXP8.ResumeLayout(False)
        GroupBox17.ResumeLayout(False)
        GroupBox21.ResumeLayout(False)
        GroupBox22.ResumeLayout(False)
        CType(dtg_Cultivos, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox20.ResumeLayout(False)
        GroupBox23.ResumeLayout(False)
        CType(dtg_ObrasInternas, System.ComponentModel.ISupportInitialize).EndInit()
        Pag_edificacion.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        GradientPanelXP4.ResumeLayout(False)
        gpb_TipoConst.ResumeLayout(False)
        GroupBox25.ResumeLayout(False)
        TabControl2.ResumeLayout(False)
        TabPage2.ResumeLayout(False)
        GradientPanelXP5.ResumeLayout(False)
        GroupBox29.ResumeLayout(False)
        GroupBox28.ResumeLayout(False)
        TabPage3.ResumeLayout(False)
        GradientPanelXP6.ResumeLayout(False)
        GroupBox30.ResumeLayout(False)
        TabPage4.ResumeLayout(False)
        GradientPanelXP7.ResumeLayout(False)
        grp_Instalaciones.ResumeLayout(False)
        GroupBox18.ResumeLayout(False)
        pag_OtrasInver.ResumeLayout(False)
        GroupBox14R.ResumeLayout(False)
        GradientPanelXP9.ResumeLayout(False)
        pan_Resumen.ResumeLayout(False)
        GroupBox16R.ResumeLayout(False)
        GroupBox12R.ResumeLayout(False)
        GroupBox15R.ResumeLayout(False)
        GroupBox18R.ResumeLayout(False)
        CType(nup_Ampliacion, System.ComponentModel.ISupportInitialize).EndInit()
        frm_Observaciones.ResumeLayout(False)
        frm_OtrasInver.ResumeLayout(False)
        CType(dtg_OtrasInver, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox26.ResumeLayout(False)
        frm_Alicuotas.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
