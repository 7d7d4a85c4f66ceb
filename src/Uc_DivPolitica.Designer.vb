Imports System.ComponentModel
Partial Class Uc_DivPolitica
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As IContainer

    Friend WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents cmb_parroquia As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmb_canton As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_prov As System.Windows.Forms.ComboBox
    Friend WithEvents txt_prov As System.Windows.Forms.TextBox
    Friend WithEvents txt_canton As System.Windows.Forms.TextBox
    Public WithEvents txt_parrq As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Parroquia As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_prov = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmb_parroquia = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_Parroquia = New System.Windows.Forms.Label
        Me.cmb_canton = New System.Windows.Forms.ComboBox
        Me.cmb_prov = New System.Windows.Forms.ComboBox
        Me.txt_canton = New System.Windows.Forms.TextBox
        Me.txt_parrq = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txt_prov
        '
        Me.txt_prov.Enabled = False
        Me.txt_prov.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txt_prov.Location = New System.Drawing.Point(58, 16)
        Me.txt_prov.MaxLength = 2
        Me.txt_prov.Name = "txt_prov"
        Me.txt_prov.Size = New System.Drawing.Size(27, 20)
        Me.txt_prov.TabIndex = 0
        Me.txt_prov.Text = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(6, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(184, 16)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "CODIGO NACIONAL"
        '
        'cmb_parroquia
        '
        Me.cmb_parroquia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_parroquia.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_parroquia.Location = New System.Drawing.Point(107, 61)
        Me.cmb_parroquia.Name = "cmb_parroquia"
        Me.cmb_parroquia.Size = New System.Drawing.Size(220, 20)
        Me.cmb_parroquia.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 16)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Provincia"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(13, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Cantón"
        '
        'lbl_Parroquia
        '
        Me.lbl_Parroquia.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Parroquia.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Parroquia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.lbl_Parroquia.Location = New System.Drawing.Point(-2, 60)
        Me.lbl_Parroquia.Name = "lbl_Parroquia"
        Me.lbl_Parroquia.Size = New System.Drawing.Size(72, 16)
        Me.lbl_Parroquia.TabIndex = 36
        Me.lbl_Parroquia.Text = "Parroquia"
        '
        'cmb_canton
        '
        Me.cmb_canton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_canton.Enabled = False
        Me.cmb_canton.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_canton.Location = New System.Drawing.Point(93, 38)
        Me.cmb_canton.Name = "cmb_canton"
        Me.cmb_canton.Size = New System.Drawing.Size(234, 20)
        Me.cmb_canton.TabIndex = 3
        '
        'cmb_prov
        '
        Me.cmb_prov.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_prov.Enabled = False
        Me.cmb_prov.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_prov.Location = New System.Drawing.Point(85, 16)
        Me.cmb_prov.Name = "cmb_prov"
        Me.cmb_prov.Size = New System.Drawing.Size(242, 20)
        Me.cmb_prov.TabIndex = 1
        '
        'txt_canton
        '
        Me.txt_canton.Enabled = False
        Me.txt_canton.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txt_canton.Location = New System.Drawing.Point(58, 38)
        Me.txt_canton.MaxLength = 4
        Me.txt_canton.Name = "txt_canton"
        Me.txt_canton.Size = New System.Drawing.Size(35, 20)
        Me.txt_canton.TabIndex = 2
        Me.txt_canton.Text = ""
        '
        'txt_parrq
        '
        Me.txt_parrq.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txt_parrq.Location = New System.Drawing.Point(58, 61)
        Me.txt_parrq.MaxLength = 6
        Me.txt_parrq.Name = "txt_parrq"
        Me.txt_parrq.Size = New System.Drawing.Size(49, 20)
        Me.txt_parrq.TabIndex = 4
        Me.txt_parrq.Text = ""
        '
        'Uc_DivPolitica
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Controls.Add(Me.txt_parrq)
        Me.Controls.Add(Me.txt_canton)
        Me.Controls.Add(Me.cmb_prov)
        Me.Controls.Add(Me.cmb_canton)
        Me.Controls.Add(Me.txt_prov)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmb_parroquia)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Parroquia)
        Me.Name = "Uc_DivPolitica"
        Me.Size = New System.Drawing.Size(336, 88)
        Me.ResumeLayout(False)

    End Sub

End Class
