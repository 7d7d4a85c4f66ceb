<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatTes_EstadoTitulos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents lbl_Titulo As System.Windows.Forms.Label
    Friend WithEvents lbl_numTitulo As System.Windows.Forms.Label
    Friend WithEvents txt_NumTitulo As System.Windows.Forms.TextBox
    Friend WithEvents lbl_estado As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_consultar As System.Windows.Forms.Button
    Friend WithEvents btn_salir As System.Windows.Forms.Button

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GradientPanelXP1 = New Lybra.Forms.Controls.GradientPanelXP
        Me.lbl_Titulo = New System.Windows.Forms.Label
        Me.lbl_numTitulo = New System.Windows.Forms.Label
        Me.txt_NumTitulo = New System.Windows.Forms.TextBox
        Me.lbl_estado = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_consultar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.GradientPanelXP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientPanelXP1
        '
        Me.GradientPanelXP1.BackColor1 = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.GradientPanelXP1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.GradientPanelXP1.Controls.Add(Me.lbl_Titulo)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_numTitulo)
        Me.GradientPanelXP1.Controls.Add(Me.txt_NumTitulo)
        Me.GradientPanelXP1.Controls.Add(Me.lbl_estado)
        Me.GradientPanelXP1.Controls.Add(Me.GroupBox1)
        Me.GradientPanelXP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GradientPanelXP1.Gradient = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanelXP1.Location = New System.Drawing.Point(0, 0)
        Me.GradientPanelXP1.Name = "GradientPanelXP1"
        Me.GradientPanelXP1.Size = New System.Drawing.Size(392, 200)
        Me.GradientPanelXP1.TabIndex = 0
        '
        'lbl_Titulo
        '
        Me.lbl_Titulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titulo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titulo.ForeColor = System.Drawing.Color.Navy
        Me.lbl_Titulo.Location = New System.Drawing.Point(0, 11)
        Me.lbl_Titulo.Name = "lbl_Titulo"
        Me.lbl_Titulo.Size = New System.Drawing.Size(392, 24)
        Me.lbl_Titulo.TabIndex = 0
        Me.lbl_Titulo.Text = "ESTADO DE TÍTULOS"
        Me.lbl_Titulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_numTitulo
        '
        Me.lbl_numTitulo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_numTitulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_numTitulo.ForeColor = System.Drawing.Color.Navy
        Me.lbl_numTitulo.Location = New System.Drawing.Point(24, 56)
        Me.lbl_numTitulo.Name = "lbl_numTitulo"
        Me.lbl_numTitulo.Size = New System.Drawing.Size(128, 20)
        Me.lbl_numTitulo.TabIndex = 1
        Me.lbl_numTitulo.Text = "Número de título:"
        '
        'txt_NumTitulo
        '
        Me.txt_NumTitulo.Location = New System.Drawing.Point(160, 54)
        Me.txt_NumTitulo.MaxLength = 15
        Me.txt_NumTitulo.Name = "txt_NumTitulo"
        Me.txt_NumTitulo.Size = New System.Drawing.Size(152, 20)
        Me.txt_NumTitulo.TabIndex = 2
        '
        'lbl_estado
        '
        Me.lbl_estado.BackColor = System.Drawing.Color.Transparent
        Me.lbl_estado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_estado.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_estado.Location = New System.Drawing.Point(24, 88)
        Me.lbl_estado.Name = "lbl_estado"
        Me.lbl_estado.Size = New System.Drawing.Size(344, 24)
        Me.lbl_estado.TabIndex = 3
        Me.lbl_estado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btn_consultar)
        Me.GroupBox1.Controls.Add(Me.btn_salir)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 64)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'btn_consultar
        '
        Me.btn_consultar.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_consultar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_consultar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_consultar.Location = New System.Drawing.Point(88, 16)
        Me.btn_consultar.Name = "btn_consultar"
        Me.btn_consultar.Size = New System.Drawing.Size(88, 40)
        Me.btn_consultar.TabIndex = 0
        Me.btn_consultar.Text = "&Consultar"
        '
        'btn_salir
        '
        Me.btn_salir.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.btn_salir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.btn_salir.Location = New System.Drawing.Point(192, 16)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(88, 40)
        Me.btn_salir.TabIndex = 1
        Me.btn_salir.Text = "&Salir"
        '
        'CatTes_EstadoTitulos
        '
        Me.AcceptButton = Me.btn_consultar
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btn_salir
        Me.ClientSize = New System.Drawing.Size(392, 200)
        Me.Controls.Add(Me.GradientPanelXP1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CatTes_EstadoTitulos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estado de Títulos"
        Me.GradientPanelXP1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
