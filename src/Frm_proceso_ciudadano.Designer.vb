<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frm_proceso_ciudadano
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pgb_estado As System.Windows.Forms.ProgressBar

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_proceso_ciudadano))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pgb_estado = New System.Windows.Forms.ProgressBar
        Me.Btn_ejecucion = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Este proceso ayudará a actualizar el sistema para un mejor desempeño."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(384, 56)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Puede tardar varios minutos dependiendo del número de predios existentes y de la " & _
            "capaciad de la computadora servidor"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(16, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(384, 40)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Esta pantalla aparecerá una sola vez, por favor espere pacientemente hasta comple" & _
            "tar el proceso."
        '
        'pgb_estado
        '
        Me.pgb_estado.Location = New System.Drawing.Point(16, 184)
        Me.pgb_estado.Name = "pgb_estado"
        Me.pgb_estado.Size = New System.Drawing.Size(384, 24)
        Me.pgb_estado.TabIndex = 1
        '
        'Btn_ejecucion
        '
        Me.Btn_ejecucion.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.Btn_ejecucion.ForeColor = System.Drawing.Color.Navy
        Me.Btn_ejecucion.Image = CType(resources.GetObject("Btn_ejecucion.Image"), System.Drawing.Image)
        Me.Btn_ejecucion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_ejecucion.Location = New System.Drawing.Point(160, 224)
        Me.Btn_ejecucion.Name = "Btn_ejecucion"
        Me.Btn_ejecucion.Size = New System.Drawing.Size(80, 48)
        Me.Btn_ejecucion.TabIndex = 3
        Me.Btn_ejecucion.Text = "Continuar"
        Me.Btn_ejecucion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Frm_proceso_ciudadano
        '
        Me.AcceptButton = Me.Btn_ejecucion
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(416, 280)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_ejecucion)
        Me.Controls.Add(Me.pgb_estado)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_proceso_ciudadano"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Procesos SIC"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_ejecucion As System.Windows.Forms.Button

End Class
