Partial Class Cat_resumenEdif
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox33 As System.Windows.Forms.GroupBox
    Friend WithEvents dtg_EdifResumen As System.Windows.Forms.DataGrid
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmb_Edbloques As System.Windows.Forms.ComboBox
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Cat_resumenEdif))
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.dtg_EdifResumen = New System.Windows.Forms.DataGrid
        Me.btn_salir = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.cmb_Edbloques = New System.Windows.Forms.ComboBox
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.GroupBox33.SuspendLayout()
        CType(Me.dtg_EdifResumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GradientPanelXP1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox33
        '
        Me.GroupBox33.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox33.Controls.Add(Me.dtg_EdifResumen)
        Me.GroupBox33.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox33.ForeColor = System.Drawing.Color.Black
        Me.GroupBox33.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(472, 552)
        Me.GroupBox33.TabIndex = 47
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
        Me.dtg_EdifResumen.CaptionText = "Rubros de edificación"
        Me.dtg_EdifResumen.DataMember = ""
        Me.dtg_EdifResumen.ForeColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.GridLineColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dtg_EdifResumen.HeaderBackColor = System.Drawing.Color.Silver
        Me.dtg_EdifResumen.HeaderForeColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.LinkColor = System.Drawing.Color.Navy
        Me.dtg_EdifResumen.Location = New System.Drawing.Point(8, 16)
        Me.dtg_EdifResumen.Name = "dtg_EdifResumen"
        Me.dtg_EdifResumen.ParentRowsBackColor = System.Drawing.Color.White
        Me.dtg_EdifResumen.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dtg_EdifResumen.ReadOnly = True
        Me.dtg_EdifResumen.RowHeaderWidth = 25
        Me.dtg_EdifResumen.SelectionBackColor = System.Drawing.Color.Navy
        Me.dtg_EdifResumen.SelectionForeColor = System.Drawing.Color.White
        Me.dtg_EdifResumen.Size = New System.Drawing.Size(456, 528)
        Me.dtg_EdifResumen.TabIndex = 25
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Image = CType(resources.GetObject("btn_salir.Image"), System.Drawing.Image)
        Me.btn_salir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_salir.Location = New System.Drawing.Point(208, 600)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(80, 40)
        Me.btn_salir.TabIndex = 48
        Me.btn_salir.Text = "Cerrar"
        Me.btn_salir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.cmb_Edbloques)
        Me.Panel2.Location = New System.Drawing.Point(24, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(176, 32)
        Me.Panel2.TabIndex = 49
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
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox33)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(498, 642)
        Me.GradientPanelXP1.TabIndex = 50
        '
        'Cat_resumenEdif
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(498, 642)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btn_salir)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Cat_resumenEdif"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resumen Edificación"
        Me.TopMost = True
        Me.GroupBox33.ResumeLayout(False)
        CType(Me.dtg_EdifResumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
