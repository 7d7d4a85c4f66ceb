<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cat_recuperarRespaldo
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_origen As System.Windows.Forms.TextBox
    Friend WithEvents btn_Origen As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents btn_recuperar As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_origen = New System.Windows.Forms.TextBox
        Me.btn_Origen = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btn_recuperar = New System.Windows.Forms.Button
        Me.btn_salir = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_origen)
        Me.GroupBox1.Controls.Add(Me.btn_Origen)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Archivo de Respaldo"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.Label1.Location = New System.Drawing.Point(8, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.Text = "Respaldo :"
        '
        'txt_origen
        '
        Me.txt_origen.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txt_origen.Location = New System.Drawing.Point(96, 31)
        Me.txt_origen.Name = "txt_origen"
        Me.txt_origen.Size = New System.Drawing.Size(368, 21)
        Me.txt_origen.TabIndex = 1
        '
        'btn_Origen
        '
        Me.btn_Origen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btn_Origen.Location = New System.Drawing.Point(470, 31)
        Me.btn_Origen.Name = "btn_Origen"
        Me.btn_Origen.Size = New System.Drawing.Size(72, 23)
        Me.btn_Origen.TabIndex = 2
        Me.btn_Origen.Text = "Examinar"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(221, 236, 254)
        Me.GroupBox3.Controls.Add(Me.btn_recuperar)
        Me.GroupBox3.Controls.Add(Me.btn_salir)
        Me.GroupBox3.Location = New System.Drawing.Point(128, 112)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(328, 64)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'btn_recuperar
        '
        Me.btn_recuperar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btn_recuperar.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.btn_recuperar.Location = New System.Drawing.Point(24, 20)
        Me.btn_recuperar.Name = "btn_recuperar"
        Me.btn_recuperar.Size = New System.Drawing.Size(130, 32)
        Me.btn_recuperar.TabIndex = 0
        Me.btn_recuperar.Text = "Recuperar"
        '
        'btn_salir
        '
        Me.btn_salir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btn_salir.ForeColor = System.Drawing.Color.FromArgb(22, 22, 118)
        Me.btn_salir.Location = New System.Drawing.Point(174, 20)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(130, 32)
        Me.btn_salir.TabIndex = 1
        Me.btn_salir.Text = "Salir"
        '
        'Cat_recuperarRespaldo
        '
        Me.BackColor = System.Drawing.Color.FromArgb(181, 203, 217)
        Me.ClientSize = New System.Drawing.Size(592, 192)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "Cat_recuperarRespaldo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recuperar Respaldos de la Base de Datos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
