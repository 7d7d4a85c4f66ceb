<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class prototipo2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_nombre As System.Windows.Forms.Label
    Friend WithEvents Txt_nombre As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pag_edificacion As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmb_Edbloques As System.Windows.Forms.ComboBox
    Friend WithEvents gpb_TipoConst As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_RTipoConst As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Npisos As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txt_EAños As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents ckl_EEstructura As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_EEstConserv As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txt_EdReparacion As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents cmb_acab1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cmb_acab2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_acab3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_acab7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents cmb_acab6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents cmb_acab8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents cmb_acab9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_acab4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_acab10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_acab5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents dtg_EdifResumen As System.Windows.Forms.DataGrid
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ckb_estruc1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckb_estruc2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckb_estruc3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckb_estruc5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckb_estruc6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckb_estruc4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab10 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab9 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab7 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab8 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_acab6 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_inst1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_inst2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_inst3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmb_inst3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_inst2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_inst1 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(prototipo2))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lbl_nombre = New System.Windows.Forms.Label
        Me.Txt_nombre = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Pag_edificacion = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.cmb_Edbloques = New System.Windows.Forms.ComboBox
        Me.gpb_TipoConst = New System.Windows.Forms.GroupBox
        Me.cmb_RTipoConst = New System.Windows.Forms.ComboBox
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.dtg_EdifResumen = New System.Windows.Forms.DataGrid
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox28 = New System.Windows.Forms.GroupBox
        Me.ckb_estruc1 = New System.Windows.Forms.CheckedListBox
        Me.ckb_estruc2 = New System.Windows.Forms.CheckedListBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.ckb_estruc3 = New System.Windows.Forms.CheckedListBox
        Me.ckb_estruc5 = New System.Windows.Forms.CheckedListBox
        Me.ckb_estruc6 = New System.Windows.Forms.CheckedListBox
        Me.ckb_estruc4 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.txt_Npisos = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txt_EAños = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.ckl_EEstructura = New System.Windows.Forms.CheckedListBox
        Me.ckl_EEstConserv = New System.Windows.Forms.CheckedListBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.txt_EdReparacion = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.ckl_acab1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab2 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab3 = New System.Windows.Forms.CheckedListBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.ckl_acab4 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab7 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab8 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab5 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab6 = New System.Windows.Forms.CheckedListBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ckl_acab10 = New System.Windows.Forms.CheckedListBox
        Me.ckl_acab9 = New System.Windows.Forms.CheckedListBox
        Me.GroupBox31 = New System.Windows.Forms.GroupBox
        Me.ckl_inst1 = New System.Windows.Forms.CheckedListBox
        Me.ckl_inst2 = New System.Windows.Forms.CheckedListBox
        Me.ckl_inst3 = New System.Windows.Forms.CheckedListBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Pag_edificacion.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gpb_TipoConst.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        CType(Me.dtg_EdifResumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.Pag_edificacion)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 552)
        Me.TabControl1.TabIndex = 25
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(973, 544)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "opción 1"
        Me.TabPage1.ToolTipText = "hola"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Lbl_nombre)
        Me.GroupBox2.Controls.Add(Me.Txt_nombre)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(144, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(688, 144)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(128, 56)
        Me.TextBox1.MaxLength = 40
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(136, 20)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(64, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Dato 1"
        '
        'Lbl_nombre
        '
        Me.Lbl_nombre.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_nombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Lbl_nombre.Location = New System.Drawing.Point(64, 24)
        Me.Lbl_nombre.Name = "Lbl_nombre"
        Me.Lbl_nombre.Size = New System.Drawing.Size(56, 16)
        Me.Lbl_nombre.TabIndex = 6
        Me.Lbl_nombre.Text = "Dato 1"
        '
        'Txt_nombre
        '
        Me.Txt_nombre.Location = New System.Drawing.Point(128, 24)
        Me.Txt_nombre.MaxLength = 40
        Me.Txt_nombre.Name = "Txt_nombre"
        Me.Txt_nombre.Size = New System.Drawing.Size(136, 20)
        Me.Txt_nombre.TabIndex = 5
        Me.Txt_nombre.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(64, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Dato 1"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(424, 88)
        Me.TextBox3.MaxLength = 40
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(136, 20)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(128, 88)
        Me.TextBox2.MaxLength = 40
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(136, 20)
        Me.TextBox2.TabIndex = 9
        Me.TextBox2.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(360, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Dato 1"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(424, 56)
        Me.TextBox4.MaxLength = 40
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(136, 20)
        Me.TextBox4.TabIndex = 13
        Me.TextBox4.Text = ""
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(360, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Dato 1"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(424, 24)
        Me.TextBox5.MaxLength = 40
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(136, 20)
        Me.TextBox5.TabIndex = 11
        Me.TextBox5.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(360, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Dato 1"
        '
        'Pag_edificacion
        '
        Me.Pag_edificacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Pag_edificacion.BackgroundImage = CType(resources.GetObject("Pag_edificacion.BackgroundImage"), System.Drawing.Image)
        Me.Pag_edificacion.Controls.Add(Me.Panel2)
        Me.Pag_edificacion.Controls.Add(Me.gpb_TipoConst)
        Me.Pag_edificacion.Controls.Add(Me.GroupBox25)
        Me.Pag_edificacion.Controls.Add(Me.GroupBox33)
        Me.Pag_edificacion.Controls.Add(Me.TabControl2)
        Me.Pag_edificacion.Location = New System.Drawing.Point(4, 4)
        Me.Pag_edificacion.Name = "Pag_edificacion"
        Me.Pag_edificacion.Size = New System.Drawing.Size(973, 544)
        Me.Pag_edificacion.TabIndex = 6
        Me.Pag_edificacion.Text = "Edificación"
        Me.Pag_edificacion.ToolTipText = "Características de la Edificación"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.cmb_Edbloques)
        Me.Panel2.Location = New System.Drawing.Point(48, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 32)
        Me.Panel2.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(11, 9)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(88, 16)
        Me.Label45.TabIndex = 24
        Me.Label45.Text = "BLOQUE Nº:"
        '
        'cmb_Edbloques
        '
        Me.cmb_Edbloques.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Edbloques.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Edbloques.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.cmb_Edbloques.Location = New System.Drawing.Point(112, 3)
        Me.cmb_Edbloques.Name = "cmb_Edbloques"
        Me.cmb_Edbloques.Size = New System.Drawing.Size(46, 26)
        Me.cmb_Edbloques.TabIndex = 0
        '
        'gpb_TipoConst
        '
        Me.gpb_TipoConst.BackColor = System.Drawing.Color.Transparent
        Me.gpb_TipoConst.Controls.Add(Me.cmb_RTipoConst)
        Me.gpb_TipoConst.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpb_TipoConst.ForeColor = System.Drawing.Color.Black
        Me.gpb_TipoConst.Location = New System.Drawing.Point(264, 8)
        Me.gpb_TipoConst.Name = "gpb_TipoConst"
        Me.gpb_TipoConst.Size = New System.Drawing.Size(176, 40)
        Me.gpb_TipoConst.TabIndex = 47
        Me.gpb_TipoConst.TabStop = False
        Me.gpb_TipoConst.Text = "TIPO DE CONSTRUCCIÓN"
        Me.gpb_TipoConst.Visible = False
        '
        'cmb_RTipoConst
        '
        Me.cmb_RTipoConst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_RTipoConst.Font = New System.Drawing.Font("Verdana", 7.75!)
        Me.cmb_RTipoConst.Items.AddRange(New Object() {"A Seleccionar...", "AULAS", "BAR O RESTAURANT", "BATERIAS DE SS HH", "BIBLIOTECA", "BIBLIOTECAS", "BODEGAS", "CASA COMUNAL", "CASA DE ADMINISTRACION", "CASA DE HACIENDA", "CASA DE TRABAJADORES", "CASA VIVIENDA", "CASETA PARA GUARDIANES", "CEMENTERIO", "CHANCHERAS", "CLASIFICADOR DE SEMILLAS", "CONEJERA", "CRIADERO", "CUYERA", "EMPA CADORAS", "ESCUELAS", "ESTABLOS", "ESTACIONES METEREOLOGICAS", "FABRICAS", "GALLERA", "GALLINEROS", "INVERNADEROS", "LABORATORIOS", "LABORATORIOS", "LADRILLERAS", "LAGUNA DE OXIDACIÓN", "MOLINOS", "OFICINA  ", "OFICINA DE ADMINISTRACION", "PILADORA", "PUESTOS DE SALUD", "SALON DE ACTOS", "SILO", "SUBCENTROS DE SALUD ", "TALLERES", "TEMPLOS RELIGIOSOS", "TROJE"})
        Me.cmb_RTipoConst.Location = New System.Drawing.Point(8, 16)
        Me.cmb_RTipoConst.Name = "cmb_RTipoConst"
        Me.cmb_RTipoConst.Size = New System.Drawing.Size(160, 20)
        Me.cmb_RTipoConst.Sorted = True
        Me.cmb_RTipoConst.TabIndex = 1
        Me.cmb_RTipoConst.Tag = ""
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox25.Controls.Add(Me.PictureBox7)
        Me.GroupBox25.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(24, 512)
        Me.GroupBox25.TabIndex = 41
        Me.GroupBox25.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(1, 40)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(16, 440)
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        '
        'GroupBox33
        '
        Me.GroupBox33.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox33.Controls.Add(Me.dtg_EdifResumen)
        Me.GroupBox33.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox33.ForeColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(664, 24)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(304, 496)
        Me.GroupBox33.TabIndex = 46
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Resumen por bloque"
        '
        'dtg_EdifResumen
        '
        Me.dtg_EdifResumen.AllowSorting = False
        Me.dtg_EdifResumen.AlternatingBackColor = System.Drawing.Color.LightGray
        Me.dtg_EdifResumen.BackColor = System.Drawing.Color.DarkGray
        Me.dtg_EdifResumen.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.dtg_EdifResumen.CaptionBackColor = System.Drawing.SystemColors.Control
        Me.dtg_EdifResumen.CaptionFont = New System.Drawing.Font("Verdana", 7.0!)
        Me.dtg_EdifResumen.CaptionForeColor = System.Drawing.Color.Navy
        Me.dtg_EdifResumen.CaptionText = "Para borrar dar click sobre la fila"
        Me.dtg_EdifResumen.DataMember = ""
        Me.dtg_EdifResumen.ForeColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.GridLineColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dtg_EdifResumen.HeaderBackColor = System.Drawing.Color.Silver
        Me.dtg_EdifResumen.HeaderForeColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.LinkColor = System.Drawing.Color.Navy
        Me.dtg_EdifResumen.Location = New System.Drawing.Point(7, 18)
        Me.dtg_EdifResumen.Name = "dtg_EdifResumen"
        Me.dtg_EdifResumen.ParentRowsBackColor = System.Drawing.Color.White
        Me.dtg_EdifResumen.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.ReadOnly = True
        Me.dtg_EdifResumen.RowHeaderWidth = 25
        Me.dtg_EdifResumen.SelectionBackColor = System.Drawing.Color.Navy
        Me.dtg_EdifResumen.SelectionForeColor = System.Drawing.Color.White
        Me.dtg_EdifResumen.Size = New System.Drawing.Size(290, 470)
        Me.dtg_EdifResumen.TabIndex = 25
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(39, 48)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(624, 472)
        Me.TabControl2.TabIndex = 48
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.Controls.Add(Me.GroupBox28)
        Me.TabPage2.Controls.Add(Me.GroupBox29)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(616, 446)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "C. Generales/Estructura"
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox28.Controls.Add(Me.ckb_estruc1)
        Me.GroupBox28.Controls.Add(Me.ckb_estruc2)
        Me.GroupBox28.Controls.Add(Me.Label53)
        Me.GroupBox28.Controls.Add(Me.Label56)
        Me.GroupBox28.Controls.Add(Me.Label59)
        Me.GroupBox28.Controls.Add(Me.Label72)
        Me.GroupBox28.Controls.Add(Me.Label73)
        Me.GroupBox28.Controls.Add(Me.Label74)
        Me.GroupBox28.Controls.Add(Me.ckb_estruc3)
        Me.GroupBox28.Controls.Add(Me.ckb_estruc5)
        Me.GroupBox28.Controls.Add(Me.ckb_estruc6)
        Me.GroupBox28.Controls.Add(Me.ckb_estruc4)
        Me.GroupBox28.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox28.Location = New System.Drawing.Point(4, 88)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(608, 352)
        Me.GroupBox28.TabIndex = 3
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "2. ESTRUCTURA"
        '
        'ckb_estruc1
        '
        Me.ckb_estruc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckb_estruc1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckb_estruc1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckb_estruc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckb_estruc1.Location = New System.Drawing.Point(128, 16)
        Me.ckb_estruc1.Name = "ckb_estruc1"
        Me.ckb_estruc1.Size = New System.Drawing.Size(176, 102)
        Me.ckb_estruc1.TabIndex = 33
        '
        'ckb_estruc2
        '
        Me.ckb_estruc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckb_estruc2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckb_estruc2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckb_estruc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckb_estruc2.Location = New System.Drawing.Point(128, 128)
        Me.ckb_estruc2.Name = "ckb_estruc2"
        Me.ckb_estruc2.Size = New System.Drawing.Size(176, 102)
        Me.ckb_estruc2.TabIndex = 32
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(10, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(112, 16)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "1. Columnas"
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(10, 128)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(112, 16)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "2. Vigas/Cadenas"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(10, 240)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(112, 16)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "3. Entrepisos"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(330, 16)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(88, 16)
        Me.Label72.TabIndex = 24
        Me.Label72.Text = "4. Paredes"
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(330, 240)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(88, 16)
        Me.Label73.TabIndex = 24
        Me.Label73.Text = "6. Cubierta"
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(330, 128)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(88, 16)
        Me.Label74.TabIndex = 24
        Me.Label74.Text = "5. Escaleras"
        '
        'ckb_estruc3
        '
        Me.ckb_estruc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckb_estruc3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckb_estruc3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckb_estruc3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckb_estruc3.Location = New System.Drawing.Point(128, 240)
        Me.ckb_estruc3.Name = "ckb_estruc3"
        Me.ckb_estruc3.Size = New System.Drawing.Size(176, 102)
        Me.ckb_estruc3.TabIndex = 32
        '
        'ckb_estruc5
        '
        Me.ckb_estruc5.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckb_estruc5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckb_estruc5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckb_estruc5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckb_estruc5.Location = New System.Drawing.Point(416, 128)
        Me.ckb_estruc5.Name = "ckb_estruc5"
        Me.ckb_estruc5.Size = New System.Drawing.Size(176, 102)
        Me.ckb_estruc5.TabIndex = 32
        '
        'ckb_estruc6
        '
        Me.ckb_estruc6.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckb_estruc6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckb_estruc6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckb_estruc6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckb_estruc6.Location = New System.Drawing.Point(416, 240)
        Me.ckb_estruc6.Name = "ckb_estruc6"
        Me.ckb_estruc6.Size = New System.Drawing.Size(176, 102)
        Me.ckb_estruc6.TabIndex = 32
        '
        'ckb_estruc4
        '
        Me.ckb_estruc4.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckb_estruc4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckb_estruc4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckb_estruc4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckb_estruc4.Location = New System.Drawing.Point(416, 16)
        Me.ckb_estruc4.Name = "ckb_estruc4"
        Me.ckb_estruc4.Size = New System.Drawing.Size(176, 102)
        Me.ckb_estruc4.TabIndex = 33
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox29.Controls.Add(Me.txt_Npisos)
        Me.GroupBox29.Controls.Add(Me.Label52)
        Me.GroupBox29.Controls.Add(Me.txt_EAños)
        Me.GroupBox29.Controls.Add(Me.Label46)
        Me.GroupBox29.Controls.Add(Me.Label47)
        Me.GroupBox29.Controls.Add(Me.Label48)
        Me.GroupBox29.Controls.Add(Me.Label49)
        Me.GroupBox29.Controls.Add(Me.Label50)
        Me.GroupBox29.Controls.Add(Me.ckl_EEstructura)
        Me.GroupBox29.Controls.Add(Me.ckl_EEstConserv)
        Me.GroupBox29.Controls.Add(Me.Label51)
        Me.GroupBox29.Controls.Add(Me.txt_EdReparacion)
        Me.GroupBox29.Controls.Add(Me.Label97)
        Me.GroupBox29.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.Color.Black
        Me.GroupBox29.Location = New System.Drawing.Point(4, 7)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(608, 80)
        Me.GroupBox29.TabIndex = 1
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "1. CARACTERISTICAS  GENERALES"
        '
        'txt_Npisos
        '
        Me.txt_Npisos.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Npisos.Location = New System.Drawing.Point(520, 40)
        Me.txt_Npisos.MaxLength = 3
        Me.txt_Npisos.Name = "txt_Npisos"
        Me.txt_Npisos.Size = New System.Drawing.Size(40, 22)
        Me.txt_Npisos.TabIndex = 5
        Me.txt_Npisos.Text = ""
        Me.txt_Npisos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(560, 40)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 16)
        Me.Label52.TabIndex = 26
        Me.Label52.Text = "Pisos"
        '
        'txt_EAños
        '
        Me.txt_EAños.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EAños.Location = New System.Drawing.Point(136, 40)
        Me.txt_EAños.MaxLength = 3
        Me.txt_EAños.Name = "txt_EAños"
        Me.txt_EAños.Size = New System.Drawing.Size(40, 22)
        Me.txt_EAños.TabIndex = 2
        Me.txt_EAños.Text = ""
        Me.txt_EAños.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(8, 16)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 16)
        Me.Label46.TabIndex = 24
        Me.Label46.Text = "1. Estructura"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(128, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(134, 16)
        Me.Label47.TabIndex = 24
        Me.Label47.Text = "2. Edad Construcción"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(264, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(144, 16)
        Me.Label48.TabIndex = 24
        Me.Label48.Text = "3. Estado Conservación"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(408, 16)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(96, 16)
        Me.Label49.TabIndex = 24
        Me.Label49.Text = "4. Reparación"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(512, 16)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(88, 16)
        Me.Label50.TabIndex = 24
        Me.Label50.Text = "5. # de Pisos"
        '
        'ckl_EEstructura
        '
        Me.ckl_EEstructura.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_EEstructura.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_EEstructura.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.ckl_EEstructura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_EEstructura.Location = New System.Drawing.Point(8, 32)
        Me.ckl_EEstructura.Name = "ckl_EEstructura"
        Me.ckl_EEstructura.Size = New System.Drawing.Size(124, 45)
        Me.ckl_EEstructura.Sorted = True
        Me.ckl_EEstructura.TabIndex = 1
        '
        'ckl_EEstConserv
        '
        Me.ckl_EEstConserv.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_EEstConserv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_EEstConserv.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.ckl_EEstConserv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_EEstConserv.Location = New System.Drawing.Point(272, 32)
        Me.ckl_EEstConserv.Name = "ckl_EEstConserv"
        Me.ckl_EEstConserv.Size = New System.Drawing.Size(120, 45)
        Me.ckl_EEstConserv.Sorted = True
        Me.ckl_EEstConserv.TabIndex = 3
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(192, 40)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 16)
        Me.Label51.TabIndex = 24
        Me.Label51.Text = "Años"
        '
        'txt_EdReparacion
        '
        Me.txt_EdReparacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EdReparacion.Location = New System.Drawing.Point(416, 40)
        Me.txt_EdReparacion.MaxLength = 3
        Me.txt_EdReparacion.Name = "txt_EdReparacion"
        Me.txt_EdReparacion.Size = New System.Drawing.Size(40, 22)
        Me.txt_EdReparacion.TabIndex = 4
        Me.txt_EdReparacion.Text = "0"
        Me.txt_EdReparacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label97
        '
        Me.Label97.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(464, 40)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(48, 16)
        Me.Label97.TabIndex = 24
        Me.Label97.Text = "Años"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage3.BackgroundImage = CType(resources.GetObject("TabPage3.BackgroundImage"), System.Drawing.Image)
        Me.TabPage3.Controls.Add(Me.GroupBox30)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(616, 446)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Acabados"
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox30.Controls.Add(Me.ckl_acab1)
        Me.GroupBox30.Controls.Add(Me.ckl_acab2)
        Me.GroupBox30.Controls.Add(Me.ckl_acab3)
        Me.GroupBox30.Controls.Add(Me.Label58)
        Me.GroupBox30.Controls.Add(Me.Label60)
        Me.GroupBox30.Controls.Add(Me.Label61)
        Me.GroupBox30.Controls.Add(Me.Label62)
        Me.GroupBox30.Controls.Add(Me.Label63)
        Me.GroupBox30.Controls.Add(Me.Label64)
        Me.GroupBox30.Controls.Add(Me.Label69)
        Me.GroupBox30.Controls.Add(Me.Label70)
        Me.GroupBox30.Controls.Add(Me.ckl_acab4)
        Me.GroupBox30.Controls.Add(Me.ckl_acab7)
        Me.GroupBox30.Controls.Add(Me.ckl_acab8)
        Me.GroupBox30.Controls.Add(Me.ckl_acab5)
        Me.GroupBox30.Controls.Add(Me.ckl_acab6)
        Me.GroupBox30.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(4, 2)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(608, 440)
        Me.GroupBox30.TabIndex = 3
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "3. ACABADOS"
        '
        'ckl_acab1
        '
        Me.ckl_acab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab1.Location = New System.Drawing.Point(120, 17)
        Me.ckl_acab1.Name = "ckl_acab1"
        Me.ckl_acab1.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab1.TabIndex = 36
        '
        'ckl_acab2
        '
        Me.ckl_acab2.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab2.Location = New System.Drawing.Point(120, 123)
        Me.ckl_acab2.Name = "ckl_acab2"
        Me.ckl_acab2.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab2.TabIndex = 35
        '
        'ckl_acab3
        '
        Me.ckl_acab3.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab3.Location = New System.Drawing.Point(120, 229)
        Me.ckl_acab3.Name = "ckl_acab3"
        Me.ckl_acab3.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab3.TabIndex = 34
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(8, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(112, 16)
        Me.Label58.TabIndex = 24
        Me.Label58.Text = "1. Rev. de Pisos"
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(8, 125)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(112, 16)
        Me.Label60.TabIndex = 24
        Me.Label60.Text = "2. Rev. Interior"
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(8, 226)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(112, 16)
        Me.Label61.TabIndex = 24
        Me.Label61.Text = "3. Rev. Exterior"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(320, 125)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(96, 16)
        Me.Label62.TabIndex = 24
        Me.Label62.Text = "6. Cubierta"
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(320, 327)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(88, 16)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "8. Ventanas"
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(320, 226)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(96, 16)
        Me.Label64.TabIndex = 24
        Me.Label64.Text = "7. Puertas"
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(8, 327)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(112, 16)
        Me.Label69.TabIndex = 24
        Me.Label69.Text = "4. Rev. de Escl."
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(320, 24)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(88, 16)
        Me.Label70.TabIndex = 24
        Me.Label70.Text = "5. Tumbados"
        '
        'ckl_acab4
        '
        Me.ckl_acab4.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab4.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab4.Location = New System.Drawing.Point(120, 335)
        Me.ckl_acab4.Name = "ckl_acab4"
        Me.ckl_acab4.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab4.TabIndex = 34
        '
        'ckl_acab7
        '
        Me.ckl_acab7.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab7.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab7.Location = New System.Drawing.Point(416, 224)
        Me.ckl_acab7.Name = "ckl_acab7"
        Me.ckl_acab7.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab7.TabIndex = 34
        '
        'ckl_acab8
        '
        Me.ckl_acab8.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab8.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab8.Location = New System.Drawing.Point(416, 328)
        Me.ckl_acab8.Name = "ckl_acab8"
        Me.ckl_acab8.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab8.TabIndex = 34
        '
        'ckl_acab5
        '
        Me.ckl_acab5.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab5.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab5.Location = New System.Drawing.Point(416, 16)
        Me.ckl_acab5.Name = "ckl_acab5"
        Me.ckl_acab5.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab5.TabIndex = 36
        '
        'ckl_acab6
        '
        Me.ckl_acab6.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab6.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab6.Location = New System.Drawing.Point(416, 120)
        Me.ckl_acab6.Name = "ckl_acab6"
        Me.ckl_acab6.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab6.TabIndex = 35
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.TabPage4.BackgroundImage = CType(resources.GetObject("TabPage4.BackgroundImage"), System.Drawing.Image)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.GroupBox31)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(616, 446)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Acabados / Instalaciones"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ckl_acab10)
        Me.GroupBox1.Controls.Add(Me.ckl_acab9)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(5, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 136)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "3. ACABADOS (cont...)"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "9. Cubrevent."
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(320, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "10. Closets"
        '
        'ckl_acab10
        '
        Me.ckl_acab10.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab10.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab10.Location = New System.Drawing.Point(424, 24)
        Me.ckl_acab10.Name = "ckl_acab10"
        Me.ckl_acab10.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab10.TabIndex = 31
        '
        'ckl_acab9
        '
        Me.ckl_acab9.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_acab9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_acab9.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_acab9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_acab9.Location = New System.Drawing.Point(128, 24)
        Me.ckl_acab9.Name = "ckl_acab9"
        Me.ckl_acab9.Size = New System.Drawing.Size(176, 102)
        Me.ckl_acab9.TabIndex = 32
        '
        'GroupBox31
        '
        Me.GroupBox31.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox31.Controls.Add(Me.ckl_inst1)
        Me.GroupBox31.Controls.Add(Me.ckl_inst2)
        Me.GroupBox31.Controls.Add(Me.ckl_inst3)
        Me.GroupBox31.Controls.Add(Me.Label66)
        Me.GroupBox31.Controls.Add(Me.Label68)
        Me.GroupBox31.Controls.Add(Me.Label65)
        Me.GroupBox31.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox31.ForeColor = System.Drawing.Color.Black
        Me.GroupBox31.Location = New System.Drawing.Point(4, 168)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(608, 255)
        Me.GroupBox31.TabIndex = 5
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "4. INSTALACIONES"
        '
        'ckl_inst1
        '
        Me.ckl_inst1.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_inst1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_inst1.Location = New System.Drawing.Point(128, 24)
        Me.ckl_inst1.Name = "ckl_inst1"
        Me.ckl_inst1.Size = New System.Drawing.Size(176, 102)
        Me.ckl_inst1.TabIndex = 31
        '
        'ckl_inst2
        '
        Me.ckl_inst2.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_inst2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_inst2.Location = New System.Drawing.Point(128, 144)
        Me.ckl_inst2.Name = "ckl_inst2"
        Me.ckl_inst2.Size = New System.Drawing.Size(176, 102)
        Me.ckl_inst2.TabIndex = 30
        '
        'ckl_inst3
        '
        Me.ckl_inst3.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ckl_inst3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ckl_inst3.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ckl_inst3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.ckl_inst3.Location = New System.Drawing.Point(416, 24)
        Me.ckl_inst3.Name = "ckl_inst3"
        Me.ckl_inst3.Size = New System.Drawing.Size(176, 102)
        Me.ckl_inst3.TabIndex = 29
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(8, 144)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(104, 16)
        Me.Label66.TabIndex = 24
        Me.Label66.Text = "2. Baños"
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(328, 27)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(96, 16)
        Me.Label68.TabIndex = 24
        Me.Label68.Text = "3. Eléctricas"
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(8, 27)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(104, 16)
        Me.Label65.TabIndex = 24
        Me.Label65.Text = "1. Sanitarias"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(424, 328)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Button1"
        '
        'prototipo2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 605)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "prototipo2"
        Me.Text = "Form3"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Pag_edificacion.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.gpb_TipoConst.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        CType(Me.dtg_EdifResumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
