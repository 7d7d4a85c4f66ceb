<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatDet_CobradorInstant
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

    Friend WithEvents stb_Cantidad As System.Windows.Forms.StatusBar
    Friend WithEvents Panel As System.Windows.Forms.StatusBarPanel
    Friend WithEvents dgd_Cobra As System.Windows.Forms.DataGrid

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CatDet_CobradorInstant))
        Me.stb_Cantidad = New System.Windows.Forms.StatusBar
        Me.Panel = New System.Windows.Forms.StatusBarPanel
        Me.dgd_Cobra = New System.Windows.Forms.DataGrid
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stb_Cantidad
        '
        Me.stb_Cantidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stb_Cantidad.Location = New System.Drawing.Point(0, 245)
        Me.stb_Cantidad.Name = "stb_Cantidad"
        Me.stb_Cantidad.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Panel})
        Me.stb_Cantidad.ShowPanels = True
        Me.stb_Cantidad.Size = New System.Drawing.Size(416, 24)
        Me.stb_Cantidad.SizingGrip = False
        Me.stb_Cantidad.TabIndex = 41
        '
        'Panel
        '
        Me.Panel.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.Panel.Icon = CType(resources.GetObject("Panel.Icon"), System.Drawing.Icon)
        Me.Panel.Text = "Manéjese con precaución"
        Me.Panel.Width = 416
        '
        'dgd_Cobra
        '
        Me.dgd_Cobra.DataMember = ""
        Me.dgd_Cobra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgd_Cobra.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgd_Cobra.Location = New System.Drawing.Point(0, 0)
        Me.dgd_Cobra.Name = "dgd_Cobra"
        Me.dgd_Cobra.Size = New System.Drawing.Size(416, 269)
        Me.dgd_Cobra.TabIndex = 43
        '
        'CatDet_CobradorInstant
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 269)
        Me.Controls.Add(Me.stb_Cantidad)
        Me.Controls.Add(Me.dgd_Cobra)
        Me.Name = "CatDet_CobradorInstant"
        Me.Text = "Cobrador"
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
