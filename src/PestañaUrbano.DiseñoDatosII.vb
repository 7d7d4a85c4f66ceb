Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO.Path
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports System.Exception
Imports System.ApplicationException
Imports System.ArgumentException
Imports System.ArgumentNullException
Imports System.ArgumentOutOfRangeException
Imports System.ComponentModel
Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

#Region "DISEÑO PESTAÑA"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PestañaUrbano))
        
        frm_RefCartog.BackColor = System.Drawing.Color.Transparent
        frm_RefCartog.Controls.Add(Me.Label82)
        frm_RefCartog.Controls.Add(Me.txt_FotoAerea)
        frm_RefCartog.Controls.Add(Me.Label83)
        frm_RefCartog.Controls.Add(Me.Label84)
        frm_RefCartog.Controls.Add(Me.txt_CTopografica)
        frm_RefCartog.Controls.Add(Me.Label8r)
        frm_RefCartog.Controls.Add(Me.txt_CoordNorte)
        frm_RefCartog.Controls.Add(Me.Label9r)
        frm_RefCartog.Controls.Add(Me.txt_CoordEste)
        frm_RefCartog.Controls.Add(Me.Label10r)
        frm_RefCartog.Controls.Add(Me.txt_Otros)
        frm_RefCartog.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        frm_RefCartog.ForeColor = System.Drawing.Color.Black
        frm_RefCartog.Location = New System.Drawing.Point(56, 32)
        frm_RefCartog.Name = "frm_RefCartog"
        frm_RefCartog.Size = New System.Drawing.Size(896, 96)
        frm_RefCartog.TabIndex = 0
        frm_RefCartog.TabStop = False
        frm_RefCartog.Text = "5. Referencias Cartográficas"
        
        Label82.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label82.Location = New System.Drawing.Point(512, 9)
        Label82.Name = "Label82"
        Label82.Size = New System.Drawing.Size(224, 16)
        Label82.TabIndex = 17
        Label82.Text = "Coordenadas Planas de Referencia"
        
        txt_FotoAerea.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_FotoAerea.Location = New System.Drawing.Point(120, 42)
        txt_FotoAerea.MaxLength = 15
        txt_FotoAerea.Name = "txt_FotoAerea"
        txt_FotoAerea.Size = New System.Drawing.Size(200, 22)
        txt_FotoAerea.TabIndex = 1
        txt_FotoAerea.Text = ""
        
        Label83.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label83.Location = New System.Drawing.Point(72, 73)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(44, 16)
        Label83.TabIndex = 10
        Label83.Text = "Otros"
        
        Label84.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label84.Location = New System.Drawing.Point(24, 17)
        Label84.Name = "Label84"
        Label84.Size = New System.Drawing.Size(96, 16)
        Label84.TabIndex = 6
        Label84.Text = "C. Topográfica"
        
        txt_CTopografica.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_CTopografica.Location = New System.Drawing.Point(120, 16)
        txt_CTopografica.MaxLength = 15
        txt_CTopografica.Name = "txt_CTopografica"
        txt_CTopografica.Size = New System.Drawing.Size(200, 22)
        txt_CTopografica.TabIndex = 0
        txt_CTopografica.Text = ""
        
        Label8r.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8r.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label8r.Location = New System.Drawing.Point(35, 44)
        Label8r.Name = "Label8r"
        Label8r.Size = New System.Drawing.Size(80, 16)
        Label8r.TabIndex = 8
        Label8r.Text = "Foto Aérea"
        
        txt_CoordNorte.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_CoordNorte.Location = New System.Drawing.Point(576, 56)
        txt_CoordNorte.MaxLength = 8
        txt_CoordNorte.Name = "txt_CoordNorte"
        txt_CoordNorte.Size = New System.Drawing.Size(144, 22)
        txt_CoordNorte.TabIndex = 4
        txt_CoordNorte.Text = ""
        
        Label9r.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9r.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label9r.Location = New System.Drawing.Point(525, 57)
        Label9r.Name = "Label9r"
        Label9r.Size = New System.Drawing.Size(48, 16)
        Label9r.TabIndex = 16
        Label9r.Text = "Norte"
        
        txt_CoordEste.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_CoordEste.Location = New System.Drawing.Point(576, 31)
        txt_CoordEste.MaxLength = 8
        txt_CoordEste.Name = "txt_CoordEste"
        txt_CoordEste.Size = New System.Drawing.Size(144, 22)
        txt_CoordEste.TabIndex = 3
        txt_CoordEste.Text = ""
        
        Label10r.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10r.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label10r.Location = New System.Drawing.Point(525, 33)
        Label10r.Name = "Label10r"
        Label10r.Size = New System.Drawing.Size(48, 16)
        Label10r.TabIndex = 14
        Label10r.Text = "Este"
        
        txt_Otros.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_Otros.Location = New System.Drawing.Point(120, 68)
        txt_Otros.MaxLength = 20
        txt_Otros.Name = "txt_Otros"
        txt_Otros.Size = New System.Drawing.Size(200, 22)
        txt_Otros.TabIndex = 2
        txt_Otros.Text = ""
        
        
        frm_Superficies.BackColor = System.Drawing.Color.Transparent
        frm_Superficies.Controls.Add(Me.grp_datoSupTer)
        frm_Superficies.Controls.Add(Me.txt_AreaTotal)
        frm_Superficies.Controls.Add(Me.dtg_Bloques)
        frm_Superficies.Controls.Add(Me.txt_FactorFf)
        frm_Superficies.Controls.Add(Me.lbl_FactoFF)
        frm_Superficies.Controls.Add(Me.txt_FondoRelativo)
        frm_Superficies.Controls.Add(Me.lbl_UFondoR)
        frm_Superficies.Controls.Add(Me.lbl_FondoRelat)
        frm_Superficies.Controls.Add(Me.lbl_UFrenteP)
        frm_Superficies.Controls.Add(Me.txt_FrentePrincipal)
        frm_Superficies.Controls.Add(Me.lbl_FrentePrincipal)
        frm_Superficies.Controls.Add(Me.txt_NBloques)
        frm_Superficies.Controls.Add(Me.lbl_UTerreno)
        frm_Superficies.Controls.Add(Me.lbl_UConstruc)
        frm_Superficies.Controls.Add(Me.Label80)
        frm_Superficies.Controls.Add(Me.lbl_FrenteConst)
        frm_Superficies.Controls.Add(Me.lbl_AreaTotal)
        frm_Superficies.Controls.Add(Me.txt_AreaConst)
        frm_Superficies.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        frm_Superficies.ForeColor = System.Drawing.Color.Black
        frm_Superficies.Location = New System.Drawing.Point(56, 128)
        frm_Superficies.Name = "frm_Superficies"
        frm_Superficies.Size = New System.Drawing.Size(896, 128)
        frm_Superficies.TabIndex = 1
        frm_Superficies.TabStop = False
        frm_Superficies.Text = "Superficie del Predio"
        
        grp_datoSupTer.Controls.Add(Me.rbt_supEscritura)
        grp_datoSupTer.Controls.Add(Me.rbt_SupPropietario)
        grp_datoSupTer.Controls.Add(Me.rbt_SupCart)
        grp_datoSupTer.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grp_datoSupTer.Location = New System.Drawing.Point(336, 16)
        grp_datoSupTer.Name = "grp_datoSupTer"
        grp_datoSupTer.Size = New System.Drawing.Size(136, 72)
        grp_datoSupTer.TabIndex = 35
        grp_datoSupTer.TabStop = False
        grp_datoSupTer.Text = "Dato Superficie del terreno"
        
        rbt_supEscritura.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbt_supEscritura.ForeColor = System.Drawing.Color.Navy
        rbt_supEscritura.Location = New System.Drawing.Point(8, 13)
        rbt_supEscritura.Name = "rbt_supEscritura"
        rbt_supEscritura.TabIndex = 0
        rbt_supEscritura.Text = "Dato Escritura"
        
        rbt_SupPropietario.Checked = True
        rbt_SupPropietario.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbt_SupPropietario.ForeColor = System.Drawing.Color.Navy
        rbt_SupPropietario.Location = New System.Drawing.Point(8, 33)
        rbt_SupPropietario.Name = "rbt_SupPropietario"
        rbt_SupPropietario.Size = New System.Drawing.Size(120, 24)
        rbt_SupPropietario.TabIndex = 0
        rbt_SupPropietario.TabStop = True
        rbt_SupPropietario.Text = "Desc. Propietario"
        
        rbt_SupCart.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbt_SupCart.ForeColor = System.Drawing.Color.Navy
        rbt_SupCart.Location = New System.Drawing.Point(8, 53)
        rbt_SupCart.Name = "rbt_SupCart"
        rbt_SupCart.Size = New System.Drawing.Size(136, 24)
        rbt_SupCart.TabIndex = 0
        rbt_SupCart.Text = "Campo Cartografía"
        
        txt_AreaTotal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_AreaTotal.Location = New System.Drawing.Point(168, 16)
        txt_AreaTotal.MaxLength = 15
        txt_AreaTotal.Name = "txt_AreaTotal"
        txt_AreaTotal.Size = New System.Drawing.Size(88, 22)
        txt_AreaTotal.TabIndex = 0
        txt_AreaTotal.Text = ""
        
        dtg_Bloques.AllowSorting = False
        dtg_Bloques.BackgroundColor = System.Drawing.Color.AliceBlue
        dtg_Bloques.BorderStyle = System.Windows.Forms.BorderStyle.None
        dtg_Bloques.CaptionBackColor = System.Drawing.SystemColors.Highlight
        dtg_Bloques.CaptionFont = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtg_Bloques.CaptionText = "Para borrar dar click sobre la fila"
        dtg_Bloques.DataMember = ""
        dtg_Bloques.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Italic)
        dtg_Bloques.HeaderForeColor = System.Drawing.SystemColors.ControlText
        dtg_Bloques.Location = New System.Drawing.Point(600, 8)
        dtg_Bloques.Name = "dtg_Bloques"
        dtg_Bloques.Size = New System.Drawing.Size(187, 96)
        dtg_Bloques.TabIndex = 3
        
        txt_FactorFf.Enabled = False
        txt_FactorFf.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_FactorFf.Location = New System.Drawing.Point(168, 96)
        txt_FactorFf.MaxLength = 40
        txt_FactorFf.Name = "txt_FactorFf"
        txt_FactorFf.ReadOnly = True
        txt_FactorFf.Size = New System.Drawing.Size(88, 22)
        txt_FactorFf.TabIndex = 4
        txt_FactorFf.Text = ""
        
        lbl_FactoFF.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_FactoFF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_FactoFF.Location = New System.Drawing.Point(16, 98)
        lbl_FactoFF.Name = "lbl_FactoFF"
        lbl_FactoFF.Size = New System.Drawing.Size(144, 16)
        lbl_FactoFF.TabIndex = 34
        lbl_FactoFF.Text = "Factor Frente/Fondo"
        lbl_FactoFF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        txt_FondoRelativo.Enabled = False
        txt_FondoRelativo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_FondoRelativo.Location = New System.Drawing.Point(168, 70)
        txt_FondoRelativo.MaxLength = 40
        txt_FondoRelativo.Name = "txt_FondoRelativo"
        txt_FondoRelativo.ReadOnly = True
        txt_FondoRelativo.Size = New System.Drawing.Size(88, 22)
        txt_FondoRelativo.TabIndex = 3
        txt_FondoRelativo.Text = ""
        
        lbl_UFondoR.BackColor = System.Drawing.Color.Transparent
        lbl_UFondoR.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_UFondoR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_UFondoR.Location = New System.Drawing.Point(277, 72)
        lbl_UFondoR.Name = "lbl_UFondoR"
        lbl_UFondoR.Size = New System.Drawing.Size(56, 16)
        lbl_UFondoR.TabIndex = 32
        lbl_UFondoR.Text = "mts."
        
        lbl_FondoRelat.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_FondoRelat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_FondoRelat.Location = New System.Drawing.Point(48, 71)
        lbl_FondoRelat.Name = "lbl_FondoRelat"
        lbl_FondoRelat.Size = New System.Drawing.Size(112, 16)
        lbl_FondoRelat.TabIndex = 31
        lbl_FondoRelat.Text = "Fondo Relativo"
        lbl_FondoRelat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        lbl_UFrenteP.BackColor = System.Drawing.Color.Transparent
        lbl_UFrenteP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_UFrenteP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_UFrenteP.Location = New System.Drawing.Point(276, 44)
        lbl_UFrenteP.Name = "lbl_UFrenteP"
        lbl_UFrenteP.Size = New System.Drawing.Size(56, 16)
        lbl_UFrenteP.TabIndex = 30
        lbl_UFrenteP.Text = "mts."
        
        txt_FrentePrincipal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_FrentePrincipal.Location = New System.Drawing.Point(168, 42)
        txt_FrentePrincipal.MaxLength = 15
        txt_FrentePrincipal.Name = "txt_FrentePrincipal"
        txt_FrentePrincipal.Size = New System.Drawing.Size(88, 22)
        txt_FrentePrincipal.TabIndex = 1
        txt_FrentePrincipal.Text = ""
        
        lbl_FrentePrincipal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_FrentePrincipal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_FrentePrincipal.Location = New System.Drawing.Point(48, 42)
        lbl_FrentePrincipal.Name = "lbl_FrentePrincipal"
        lbl_FrentePrincipal.Size = New System.Drawing.Size(112, 16)
        lbl_FrentePrincipal.TabIndex = 28
        lbl_FrentePrincipal.Text = "Frente Principal"
        lbl_FrentePrincipal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        txt_NBloques.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_NBloques.Location = New System.Drawing.Point(512, 56)
        txt_NBloques.MaxLength = 2
        txt_NBloques.Name = "txt_NBloques"
        txt_NBloques.Size = New System.Drawing.Size(48, 22)
        txt_NBloques.TabIndex = 2
        txt_NBloques.Text = "0"
        txt_NBloques.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        
        lbl_UTerreno.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_UTerreno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_UTerreno.Location = New System.Drawing.Point(276, 19)
        lbl_UTerreno.Name = "lbl_UTerreno"
        lbl_UTerreno.Size = New System.Drawing.Size(56, 16)
        lbl_UTerreno.TabIndex = 27
        lbl_UTerreno.Text = "Unidad"
        
        lbl_UConstruc.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_UConstruc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_UConstruc.Location = New System.Drawing.Point(808, 104)
        lbl_UConstruc.Name = "lbl_UConstruc"
        lbl_UConstruc.Size = New System.Drawing.Size(56, 16)
        lbl_UConstruc.TabIndex = 24
        lbl_UConstruc.Text = "Unidad"
        
        Label80.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label80.Location = New System.Drawing.Point(488, 40)
        Label80.Name = "Label80"
        Label80.Size = New System.Drawing.Size(104, 16)
        Label80.TabIndex = 21
        Label80.Text = "No. de Bloques"
        
        lbl_FrenteConst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_FrenteConst.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_FrenteConst.Location = New System.Drawing.Point(512, 104)
        lbl_FrenteConst.Name = "lbl_FrenteConst"
        lbl_FrenteConst.Size = New System.Drawing.Size(176, 16)
        lbl_FrenteConst.TabIndex = 19
        lbl_FrenteConst.Text = "Área Total de Construcción"
        lbl_FrenteConst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        lbl_AreaTotal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lbl_AreaTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lbl_AreaTotal.Location = New System.Drawing.Point(16, 18)
        lbl_AreaTotal.Name = "lbl_AreaTotal"
        lbl_AreaTotal.Size = New System.Drawing.Size(144, 16)
        lbl_AreaTotal.TabIndex = 17
        lbl_AreaTotal.Text = "Area Total del Terreno "
        
        txt_AreaConst.Enabled = False
        txt_AreaConst.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_AreaConst.Location = New System.Drawing.Point(696, 104)
        txt_AreaConst.MaxLength = 40
        txt_AreaConst.Name = "txt_AreaConst"
        txt_AreaConst.Size = New System.Drawing.Size(88, 22)
        txt_AreaConst.TabIndex = 7
        txt_AreaConst.Text = "0"
        txt_AreaConst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        
        frm_Escritura.BackColor = System.Drawing.Color.Transparent
        frm_Escritura.Controls.Add(Me.rbt_EscrNo)
        frm_Escritura.Controls.Add(Me.cal_Escritura)
        frm_Escritura.Controls.Add(Me.TextBox1)
        frm_Escritura.Controls.Add(Me.txt_Escritura)
        frm_Escritura.Controls.Add(Me.frmEscNo)
        frm_Escritura.Controls.Add(Me.rbt_EscrSi)
        frm_Escritura.Controls.Add(Me.frmEscSi)
        frm_Escritura.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        frm_Escritura.ForeColor = System.Drawing.Color.Black
        frm_Escritura.Location = New System.Drawing.Point(456, 344)
        frm_Escritura.Name = "frm_Escritura"
        frm_Escritura.Size = New System.Drawing.Size(496, 175)
        frm_Escritura.TabIndex = 5
        frm_Escritura.TabStop = False
        frm_Escritura.Text = "3. Escritura"
        
        rbt_EscrNo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbt_EscrNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        rbt_EscrNo.Location = New System.Drawing.Point(104, 16)
        rbt_EscrNo.Name = "rbt_EscrNo"
        rbt_EscrNo.Size = New System.Drawing.Size(67, 24)
        rbt_EscrNo.TabIndex = 1
        rbt_EscrNo.Text = "NO"
        
        cal_Escritura.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cal_Escritura.Location = New System.Drawing.Point(319, 18)
        cal_Escritura.MinDate = New Date(1800, 1, 1, 0, 0, 0, 0)
        cal_Escritura.Name = "cal_Escritura"
        cal_Escritura.TabIndex = 34
        cal_Escritura.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        cal_Escritura.Visible = False
        
        TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        TextBox1.Enabled = False
        TextBox1.ForeColor = System.Drawing.Color.Transparent
        TextBox1.Location = New System.Drawing.Point(163, 20)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(3, 15)
        TextBox1.TabIndex = 37
        TextBox1.Text = ""
        
        txt_Escritura.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        txt_Escritura.BorderStyle = System.Windows.Forms.BorderStyle.None
        txt_Escritura.Enabled = False
        txt_Escritura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        txt_Escritura.Location = New System.Drawing.Point(151, 16)
        txt_Escritura.Name = "txt_Escritura"
        txt_Escritura.Size = New System.Drawing.Size(0, 15)
        txt_Escritura.TabIndex = 36
        txt_Escritura.Text = ""
        
        frmEscNo.Controls.Add(Me.lst_EscrNO)
        frmEscNo.Controls.Add(Me.txt_EscrituraNo)
        frmEscNo.Location = New System.Drawing.Point(96, 37)
        frmEscNo.Name = "frmEscNo"
        frmEscNo.Size = New System.Drawing.Size(207, 127)
        frmEscNo.TabIndex = 7
        frmEscNo.TabStop = False
        frmEscNo.Visible = False
        
        lst_EscrNO.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lst_EscrNO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        lst_EscrNO.Location = New System.Drawing.Point(9, 21)
        lst_EscrNO.Name = "lst_EscrNO"
        lst_EscrNO.Size = New System.Drawing.Size(128, 95)
        lst_EscrNO.TabIndex = 1
        
        txt_EscrituraNo.Enabled = False
        txt_EscrituraNo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_EscrituraNo.Location = New System.Drawing.Point(145, 23)
        txt_EscrituraNo.MaxLength = 2
        txt_EscrituraNo.Name = "txt_EscrituraNo"
        txt_EscrituraNo.Size = New System.Drawing.Size(32, 22)
        txt_EscrituraNo.TabIndex = 2
        txt_EscrituraNo.Text = ""
        txt_EscrituraNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        
        rbt_EscrSi.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        rbt_EscrSi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        rbt_EscrSi.Location = New System.Drawing.Point(16, 16)
        rbt_EscrSi.Name = "rbt_EscrSi"
        rbt_EscrSi.Size = New System.Drawing.Size(72, 24)
        rbt_EscrSi.TabIndex = 0
        rbt_EscrSi.Text = "SI"
        
        frmEscSi.Controls.Add(Me.msk_FechaNotaria)
        frmEscSi.Controls.Add(Me.btn_Mas2)
        frmEscSi.Controls.Add(Me.btn_Mas1)
        frmEscSi.Controls.Add(Me.txt_Lugar)
        frmEscSi.Controls.Add(Me.Label12)
        frmEscSi.Controls.Add(Me.txt_Notaria)
        frmEscSi.Controls.Add(Me.txt_RPropiedad)
        frmEscSi.Controls.Add(Me.Label13)
        frmEscSi.Controls.Add(Me.Label16)
        frmEscSi.Controls.Add(Me.Label17)
        frmEscSi.Controls.Add(Me.Label42)
        frmEscSi.Controls.Add(Me.Label43)
        frmEscSi.Controls.Add(Me.Label44)
        frmEscSi.Controls.Add(Me.msk_FechaProp)
        frmEscSi.Enabled = False
        frmEscSi.Location = New System.Drawing.Point(9, 37)
        frmEscSi.Name = "frmEscSi"
        frmEscSi.Size = New System.Drawing.Size(461, 128)
        frmEscSi.TabIndex = 6
        frmEscSi.TabStop = False
        
        msk_FechaNotaria.ContainingControl = Me
        msk_FechaNotaria.Location = New System.Drawing.Point(328, 32)
        msk_FechaNotaria.Name = "msk_FechaNotaria"
        msk_FechaNotaria.OcxState = CType(resources.GetObject("msk_FechaNotaria.OcxState"), System.Windows.Forms.AxHost.State)
        msk_FechaNotaria.Size = New System.Drawing.Size(75, 22)
        msk_FechaNotaria.TabIndex = 4
        
        btn_Mas2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btn_Mas2.Location = New System.Drawing.Point(416, 80)
        btn_Mas2.Name = "btn_Mas2"
        btn_Mas2.Size = New System.Drawing.Size(29, 23)
        btn_Mas2.TabIndex = 33
        btn_Mas2.Text = "..."
        
        btn_Mas1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btn_Mas1.Location = New System.Drawing.Point(416, 32)
        btn_Mas1.Name = "btn_Mas1"
        btn_Mas1.Size = New System.Drawing.Size(29, 23)
        btn_Mas1.TabIndex = 5
        btn_Mas1.Text = "..."
        
        txt_Lugar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txt_Lugar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_Lugar.Location = New System.Drawing.Point(80, 55)
        txt_Lugar.MaxLength = 30
        txt_Lugar.Name = "txt_Lugar"
        txt_Lugar.Size = New System.Drawing.Size(156, 22)
        txt_Lugar.TabIndex = 2
        txt_Lugar.Text = ""
        
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label12.Location = New System.Drawing.Point(12, 56)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(56, 16)
        Label12.TabIndex = 18
        Label12.Text = "Lugar"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        txt_Notaria.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_Notaria.Location = New System.Drawing.Point(80, 26)
        txt_Notaria.MaxLength = 4
        txt_Notaria.Name = "txt_Notaria"
        txt_Notaria.Size = New System.Drawing.Size(104, 22)
        txt_Notaria.TabIndex = 1
        txt_Notaria.Text = ""
        
        txt_RPropiedad.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_RPropiedad.Location = New System.Drawing.Point(80, 85)
        txt_RPropiedad.MaxLength = 4
        txt_RPropiedad.Name = "txt_RPropiedad"
        txt_RPropiedad.TabIndex = 3
        txt_RPropiedad.Text = ""
        
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label13.Location = New System.Drawing.Point(7, 75)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(72, 32)
        Label13.TabIndex = 32
        Label13.Text = "Registro Propiedad"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label16.Location = New System.Drawing.Point(328, 64)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(80, 16)
        Label16.TabIndex = 29
        Label16.Text = "dd/mm/aa"
        
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label17.Location = New System.Drawing.Point(247, 75)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(75, 31)
        Label17.TabIndex = 20
        Label17.Text = "Fecha Registro"
        
        Label42.BackColor = System.Drawing.Color.Transparent
        Label42.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label42.Location = New System.Drawing.Point(248, 26)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(73, 29)
        Label42.TabIndex = 19
        Label42.Text = "Fecha Inscripción"
        
        Label43.BackColor = System.Drawing.Color.Transparent
        Label43.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label43.Location = New System.Drawing.Point(7, 32)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(88, 16)
        Label43.TabIndex = 16
        Label43.Text = "Notaría No."
        
        Label44.BackColor = System.Drawing.Color.Transparent
        Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label44.Location = New System.Drawing.Point(328, 13)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(80, 16)
        Label44.TabIndex = 25
        Label44.Text = "dd/mm/aa"
        
        msk_FechaProp.ContainingControl = Me
        msk_FechaProp.Location = New System.Drawing.Point(328, 80)
        msk_FechaProp.Name = "msk_FechaProp"
        msk_FechaProp.OcxState = CType(resources.GetObject("msk_FechaProp.OcxState"), System.Windows.Forms.AxHost.State)
        msk_FechaProp.TabIndex = 6
        
        frm_Linderos.BackColor = System.Drawing.Color.Transparent
        frm_Linderos.Controls.Add(Me.Labelr)
        frm_Linderos.Controls.Add(Me.Label77)
        frm_Linderos.Controls.Add(Me.txt_LNorte)
        frm_Linderos.Controls.Add(Me.txt_LOeste)
        frm_Linderos.Controls.Add(Me.txt_LSur)
        frm_Linderos.Controls.Add(Me.Label78)
        frm_Linderos.Controls.Add(Me.txt_LEste)
        frm_Linderos.Controls.Add(Me.Label79)
        frm_Linderos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        frm_Linderos.ForeColor = System.Drawing.Color.Black
        frm_Linderos.Location = New System.Drawing.Point(56, 264)
        frm_Linderos.Name = "frm_Linderos"
        frm_Linderos.Size = New System.Drawing.Size(896, 79)
        frm_Linderos.TabIndex = 2
        frm_Linderos.TabStop = False
        frm_Linderos.Text = "9. Colindantes"
        
        Labelr.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Labelr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Labelr.Location = New System.Drawing.Point(32, 46)
        Labelr.Name = "Labelr"
        Labelr.Size = New System.Drawing.Size(48, 16)
        Labelr.TabIndex = 18
        Labelr.Text = "Sur"
        Labelr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        Label77.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Label77.Location = New System.Drawing.Point(408, 46)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(56, 16)
        Label77.TabIndex = 17
        Label77.Text = "Oeste"
        Label77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        
        txt_LNorte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txt_LNorte.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_LNorte.Location = New System.Drawing.Point(88, 14)
        txt_LNorte.MaxLength = 40
        txt_LNorte.Name = "txt_LNorte"
        txt_LNorte.Size = New System.Drawing.Size(304, 22)
        txt_LNorte.TabIndex = 0
        txt_LNorte.Text = ""
        
        txt_LOeste.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txt_LOeste.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txt_LOeste.Location = New System.Drawing.Point(472, 48)
        txt_LOeste.MaxLength = 40
        txt_LOeste.Name = "txt_LOeste"
        txt_LOeste.Size = New System.Drawing.Size(368, 22)
        txt_LOeste.TabIndex = 3
        
        
    End Sub
#End Region



End Class
