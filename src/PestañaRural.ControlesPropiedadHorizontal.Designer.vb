Partial Class PestañaRural
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents txt_porcAReparar As System.Windows.Forms.TextBox
    Friend WithEvents lbl_porc As System.Windows.Forms.Label
    Friend WithEvents grp_ph As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_PH As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Copropietario As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_porcEdif As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_ph As System.Windows.Forms.Label
    Friend WithEvents grp_datoSupTer As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_supEscritura As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_SupPropietario As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_SupCart As System.Windows.Forms.RadioButton

End Class
