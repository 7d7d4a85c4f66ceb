Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form

    Friend WithEvents lst_TrasDominio As System.Windows.Forms.ListBox

    Friend WithEvents txt_TransDominio As System.Windows.Forms.TextBox

    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox

    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox

    Friend WithEvents frm_Dominio As System.Windows.Forms.GroupBox

    Friend WithEvents txt_Dominio As System.Windows.Forms.TextBox

    Friend WithEvents rbt_Privado As System.Windows.Forms.RadioButton

    Friend WithEvents rbt_Publico As System.Windows.Forms.RadioButton

    Friend WithEvents frm_Linderos As System.Windows.Forms.GroupBox

    Friend WithEvents Labelr As System.Windows.Forms.Label

    Friend WithEvents Label77 As System.Windows.Forms.Label

    Friend WithEvents txt_LNorte As System.Windows.Forms.TextBox

    Friend WithEvents txt_LOeste As System.Windows.Forms.TextBox

    Friend WithEvents txt_LSur As System.Windows.Forms.TextBox

    Friend WithEvents Label78 As System.Windows.Forms.Label

    Friend WithEvents txt_LEste As System.Windows.Forms.TextBox

    Friend WithEvents Label79 As System.Windows.Forms.Label

    Friend WithEvents frm_Superficies As System.Windows.Forms.GroupBox

    Friend WithEvents txt_FactorFf As System.Windows.Forms.TextBox

    Friend WithEvents lbl_FactoFF As System.Windows.Forms.Label

    Friend WithEvents txt_FondoRelativo As System.Windows.Forms.TextBox

    Friend WithEvents lbl_UFondoR As System.Windows.Forms.Label

    Friend WithEvents lbl_FondoRelat As System.Windows.Forms.Label

    Friend WithEvents lbl_UFrenteP As System.Windows.Forms.Label

    Friend WithEvents txt_FrentePrincipal As System.Windows.Forms.TextBox

    Friend WithEvents lbl_FrentePrincipal As System.Windows.Forms.Label

    Friend WithEvents txt_NBloques As System.Windows.Forms.TextBox

    Friend WithEvents lbl_UTerreno As System.Windows.Forms.Label

    Friend WithEvents lbl_UConstruc As System.Windows.Forms.Label

    Friend WithEvents Label80 As System.Windows.Forms.Label

    Friend WithEvents lbl_FrenteConst As System.Windows.Forms.Label

    Friend WithEvents lbl_AreaTotal As System.Windows.Forms.Label

    Friend WithEvents txt_AreaConst As System.Windows.Forms.TextBox
    Friend WithEvents frm_RefCartog As System.Windows.Forms.GroupBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txt_FotoAerea As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txt_CTopografica As System.Windows.Forms.TextBox
    Friend WithEvents Label8r As System.Windows.Forms.Label
    Friend WithEvents txt_CoordNorte As System.Windows.Forms.TextBox
    Friend WithEvents Label9r As System.Windows.Forms.Label
    Friend WithEvents txt_CoordEste As System.Windows.Forms.TextBox
    Friend WithEvents Label10r As System.Windows.Forms.Label
    Friend WithEvents txt_Otros As System.Windows.Forms.TextBox
    Friend WithEvents Pag_DatosI As System.Windows.Forms.TabPage
    Friend WithEvents Pag_TerrenoInfra As System.Windows.Forms.TabPage
    Friend WithEvents Pag_usoSuelos As System.Windows.Forms.TabPage
    Friend WithEvents pag_DatosII As System.Windows.Forms.TabPage
    Friend WithEvents txt_Escritura As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents pag_OtrasInver As System.Windows.Forms.TabPage
    Friend WithEvents pan_Resumen As System.Windows.Forms.Panel

    Friend WithEvents GroupBox16R As System.Windows.Forms.GroupBox
    Friend WithEvents chk_OtraFuente As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Desconoce As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox12R As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Dimensiones As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox15R As System.Windows.Forms.GroupBox
End Class
