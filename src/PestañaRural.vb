' Declares the state of a Windows Forms form: its controls (tab pages, data grids, masked date
' boxes, list and combo boxes, text boxes, radio buttons and check boxes), the DataTables and
' DataViews that feed them, and the helper objects other members of the class call. This part
' holds only declarations, and other parts of the partial class are merged with it at compile
' time. Every field therefore starts as Nothing, zero or False. The only exception is WM_KEYDOWN.
' A field gets a value only where another member of the class assigns it, so any method that reads
' a field must run after the code that fills it.
Imports System.Drawing.Printing
Imports SisCatastro.Cls_Report
Imports Lybra.Forms
Imports System.Data.SqlClient

Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the assembly. WithEvents lets methods
    ''' attach to it with Handles clauses, and assigning a new control to one of these fields moves
    ''' those handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    ''' <summary>
    ''' An ErrorProvider shows its icon next to a control only after SetError is called with a
    ''' non-empty message, and calling it with an empty message removes the icon again.
    ''' </summary>
    Friend WithEvents ErrorVacio As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A DataGrid bound to a DataTable or DataView writes user edits straight into the underlying
    ''' rows, so the bound table is itself the edited data.
    ''' </summary>
    Friend WithEvents dtg_RTerreno As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' The two date boxes are ActiveX controls hosted through Ax interop wrappers rather than
    ''' native Windows Forms controls, so their text and mask are read through the wrapper's
    ''' properties.
    ''' </summary>
    Friend WithEvents msk_FechaNotaria As AxMSMask.AxMaskEdBox
    Friend WithEvents msk_FechaProp As AxMSMask.AxMaskEdBox
    Friend WithEvents btn_OInvAgregar As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_OInvRubros As System.Windows.Forms.TextBox
    Friend WithEvents txt_Observaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lst_OInvRubros As System.Windows.Forms.ListBox
    Friend WithEvents txt_CTopografica As System.Windows.Forms.TextBox
    Friend WithEvents dtg_OtrasInver As System.Windows.Forms.DataGrid
    Friend WithEvents txt_CoordNorte As System.Windows.Forms.TextBox
    Friend WithEvents txt_CoordEste As System.Windows.Forms.TextBox
    Friend WithEvents cmb_OtrasInv As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_UConstruc As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_UTerreno As System.Windows.Forms.Label
    Friend WithEvents txt_LNorte As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txt_LOeste As System.Windows.Forms.TextBox
    Friend WithEvents txt_Area_Num As System.Windows.Forms.TextBox
    Friend WithEvents txt_LSur As System.Windows.Forms.TextBox
    Friend WithEvents txt_LEste As System.Windows.Forms.TextBox
    Friend WithEvents txt_FactorFf As System.Windows.Forms.TextBox
    Friend WithEvents txt_FotoAerea As System.Windows.Forms.TextBox
    Friend WithEvents txt_AreaTotal As System.Windows.Forms.TextBox
    Friend WithEvents txt_Otros As System.Windows.Forms.TextBox
    Friend WithEvents lbl_FactoFF As System.Windows.Forms.Label
    Friend WithEvents frm_Escritura As System.Windows.Forms.GroupBox
    Friend WithEvents frm_Dominio As System.Windows.Forms.GroupBox
    Friend WithEvents frm_Linderos As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_FondoRelat As System.Windows.Forms.Label
    Friend WithEvents frm_Superficies As System.Windows.Forms.GroupBox
    Friend WithEvents frm_RefCartog As System.Windows.Forms.GroupBox
    Friend WithEvents txt_AreaConst As System.Windows.Forms.TextBox
    Friend WithEvents dtg_Cultivos As System.Windows.Forms.DataGrid
    Friend WithEvents lbl_UFondoR As System.Windows.Forms.Label
    Friend WithEvents txt_TransDominio As System.Windows.Forms.TextBox
    Friend WithEvents lbl_AreaTotal As System.Windows.Forms.Label
    Friend WithEvents lbl_FrenteConst As System.Windows.Forms.Label
    Friend WithEvents txt_FondoRelativo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' RadioButtons with AutoCheck clear each other only when they share the same parent container,
    ''' so these two stay mutually exclusive only while they sit in one group box.
    ''' </summary>
    Friend WithEvents rbt_EscrNo As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_EscrSi As System.Windows.Forms.RadioButton
    Friend WithEvents txt_OICantidad As System.Windows.Forms.TextBox
    Friend WithEvents txt_Dominio As System.Windows.Forms.TextBox
    Friend WithEvents lbl_FrentePrincipal As System.Windows.Forms.Label
    Friend WithEvents txt_FrentePrincipal As System.Windows.Forms.TextBox
    Friend WithEvents lbl_OIUnidad As System.Windows.Forms.Label
    Friend WithEvents txt_Notaria As System.Windows.Forms.TextBox
    Friend WithEvents lbl_UFrenteP As System.Windows.Forms.Label
    Friend WithEvents dtg_ObrasInternas As System.Windows.Forms.DataGrid
    Friend WithEvents lst_TrasDominio As System.Windows.Forms.ListBox
    Friend WithEvents txt_Lugar As System.Windows.Forms.TextBox
    Friend WithEvents frmEscNo As System.Windows.Forms.GroupBox
    Friend WithEvents frmEscSi As System.Windows.Forms.GroupBox
    Friend WithEvents txt_RPropiedad As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The same parent-container rule applies here: this pair excludes each other only while both
    ''' share one parent.
    ''' </summary>
    Friend WithEvents rbt_Privado As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_MCEdad As System.Windows.Forms.Label
    Friend WithEvents rbt_Publico As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Checked entries are read from CheckedItems or CheckedIndices. Reading Items returns every
    ''' entry, whether it is ticked or not.
    ''' </summary>
    Friend WithEvents ckl_ServBasicos As System.Windows.Forms.CheckedListBox
    Friend WithEvents btn_Mas1 As System.Windows.Forms.Button
    Friend WithEvents txt_MCTotalSup As System.Windows.Forms.TextBox
    Friend WithEvents btn_Mas2 As System.Windows.Forms.Button
    Friend WithEvents lst_RVias As System.Windows.Forms.ListBox
    Friend WithEvents txt_RTotalSup As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cmb_RUsoSuelo As System.Windows.Forms.ComboBox
    Friend WithEvents txt_MCConservacion As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_OIConservacion As System.Windows.Forms.TextBox
    Friend WithEvents cmb_OIConcepto As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_OIMateriales As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_OIMateriales As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_OIConcepto As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_MCDenominacion As System.Windows.Forms.TextBox
    Friend WithEvents btn_OIAgregar As System.Windows.Forms.Button
    Friend WithEvents txt_MCEdad As System.Windows.Forms.TextBox
    Friend WithEvents txt_MCSuperficie As System.Windows.Forms.TextBox
    Friend WithEvents txt_MCPlantasHa As System.Windows.Forms.TextBox
    Friend WithEvents lst_OIConservacion As System.Windows.Forms.ListBox
    Friend WithEvents cmb_MCDenominacion As System.Windows.Forms.ComboBox
    Friend WithEvents lst_MCConservacion As System.Windows.Forms.ListBox
    Friend WithEvents btn_MCAgregar As System.Windows.Forms.Button
    Friend WithEvents lst_RRiego As System.Windows.Forms.ListBox
    Friend WithEvents lst_RTopografía As System.Windows.Forms.ListBox
    Friend WithEvents lst_RTipoRiesgos As System.Windows.Forms.ListBox
    Friend WithEvents lst_RFormaPredio As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_RTopografia As System.Windows.Forms.TextBox
    Friend WithEvents txt_RTipoRiesgos As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The selected date is read from SelectionStart and SelectionEnd, which can differ when a
    ''' range is picked.
    ''' </summary>
    Friend WithEvents cal_Escritura As System.Windows.Forms.MonthCalendar
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_NuevoBloque As System.Windows.Forms.TextBox
    Friend WithEvents txt_RFormaPredio As System.Windows.Forms.TextBox
    Friend WithEvents cmb_ZonaHomo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' These are CheckBoxes rather than RadioButtons, so the control itself allows both to be
    ''' checked at once, or neither.
    ''' </summary>
    Friend WithEvents chk_LindSi As System.Windows.Forms.CheckBox
    Friend WithEvents chk_LindNo As System.Windows.Forms.CheckBox
    Friend WithEvents cmb_CSuelo As System.Windows.Forms.ComboBox
    Friend WithEvents chk_Dimensiones As System.Windows.Forms.CheckBox
    Friend WithEvents chk_OtraFuente As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Desconoce As System.Windows.Forms.CheckBox
    Friend WithEvents frm_TerrenoRural As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btn_AgrTerreno As System.Windows.Forms.Button
    Friend WithEvents frmErosión As System.Windows.Forms.GroupBox
    Friend WithEvents pag_OtrasInver As System.Windows.Forms.TabPage
    Friend WithEvents txt_RSuperficie As System.Windows.Forms.TextBox
    Friend WithEvents txt_EscrituraNo As System.Windows.Forms.TextBox
    Friend WithEvents lst_EscrNO As System.Windows.Forms.ListBox
    Friend WithEvents txt_RPoblaciones As System.Windows.Forms.TextBox
    Friend WithEvents lst_RPoblaciones As System.Windows.Forms.ListBox
    Friend WithEvents txt_RDrenaje As System.Windows.Forms.TextBox
    Friend WithEvents lst_RDrenaje As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_RErosion As System.Windows.Forms.TextBox
    Friend WithEvents frmDrenaje As System.Windows.Forms.GroupBox
    Friend WithEvents lst_RErosion As System.Windows.Forms.ListBox
    Friend WithEvents txt_RRiego As System.Windows.Forms.TextBox
    Friend WithEvents txt_RVias As System.Windows.Forms.TextBox
    Friend WithEvents frm_Poblaciones As System.Windows.Forms.GroupBox

#End Region
#Region "Variables"
    ''' <summary>
    ''' This field and the next one have almost the same name but are separate strings, and writing
    ''' one leaves the other unchanged.
    ''' </summary>
    Private AcciónPredialFicha_local As String
    Private Local_AcciónPredialFicha As String
    ''' <summary>
    ''' Declared as the untyped System.Array, so its elements come back as Object and must be
    ''' converted before numeric use.
    ''' </summary>
    Private Alicuotas As Array
    ''' <summary>
    ''' 0x100, which is 256, is the Win32 key-down message number as it appears in Message.Msg.
    ''' Being a Const, it is fixed at compile time and never Nothing.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100

    ''' <summary>
    ''' ArrayLists store their items as Object, so items read back need a cast, and nothing stops
    ''' mixed types from being added.
    ''' </summary>
    Private ArrOriginal As System.Collections.ArrayList
    Private ArrCambios As System.Collections.ArrayList
    ''' <summary>
    ''' DataTable is a reference type. Assigning one of these fields to another shares the same
    ''' rows, so an independent snapshot needs DataTable.Copy.
    ''' </summary>
    Private dtEdifOrig As DataTable
    Private dtEdifCambios As DataTable
    Private dtbloqOrig As DataTable
    Private dtbloqCambios As DataTable
    Private dtOInvOrig As DataTable
    Private dtOInvCambios As DataTable

    Private dtTerrOrig As DataTable
    Private dtTerrCambios As DataTable

    Private dtCultivOrig As DataTable
    Private dtCultivCambios As DataTable

    Private dtObIntOrig As DataTable
    Private dtObIntCambios As DataTable

    ''' <summary>
    ''' TipoPH (String), PropHorizontal (Boolean), PHorizontal (String) and FlagPH (Boolean) are
    ''' four independent fields, and none of them is kept in step with the others by its
    ''' declaration.
    ''' </summary>
    Private TipoPH As String

    ''' <summary>
    ''' Each helper field stays Nothing until it is constructed, and calling a member on it before
    ''' then throws a NullReferenceException.
    ''' </summary>
    Private DATOSII As Clas_DatosII
    Private LISTAS As Clas_UrbanoRural
    Private TERRENOS As Clas_SeleccionRural1
    Private INVERSIONES As Clas_InversionesPermanentes
    Private OTRASINVER As Clas_OtrasInversiones
    Private VAL_RURAL As Clas_ValoracionRural
    Private SAVE_RURAL As Clas_IngresoU_R
    Private MODIFICAR As Clas_ModificacionRural
    Private AUDITORIA As Clas_Auditoria
    Private ObjModi As Clas_ModificacionUrbano

    ''' <summary>
    ''' Dim at class level declares a Private field, so these fields have the same access as the
    ''' Private ones above.
    ''' </summary>
    Dim Temp_RUC As String
    Dim Temp_Cedula As String
    Dim Temp_Cedularl As String
    ''' <summary>
    ''' This is the only Public non-control field, so code outside the form can assign it before the
    ''' form is shown or read it afterward.
    ''' </summary>
    Public OBJModiGen As CatModG_Urbano
    ''' <summary>
    ''' A DataView filters and sorts the rows of its source table without copying them, so rows
    ''' added to that table later appear in the view.
    ''' </summary>
    Dim dvTrasDominio As DataView
#End Region
#Region "Variables"

    Dim dtBloques As DataTable
    Dim tipoPredio As String
    ''' <summary>
    ''' Int16 holds only -32768 to 32767, and with VB's default overflow checking, adding 1 to 32767
    ''' throws an OverflowException instead of wrapping.
    ''' </summary>
    Dim indicePag As Int16
    Dim contValida As Int16
    ''' <summary>
    ''' These dates are held as plain strings, so their format is whatever text was stored in them.
    ''' </summary>
    Dim FechaNotaria As String
    Dim FechaProp As String
    Dim gridIni As Int16
    Dim gridInMC As Int16
    Dim gridInOI As Int16
    Dim gridInOInv As Int16
    Dim fecha As Int16

    Dim PropHorizontal As Boolean
    Dim flagModiNpisos As String

    Dim Rdt1 As DataTable
    Dim Rdt2 As DataTable
    Dim Rdt3 As DataTable
    Dim Rdt4 As DataTable
    Dim Rdt5 As DataTable
    Dim Rdt6 As DataTable
    Dim Rdt7 As DataTable
    Dim Rdt8 As DataTable
    Dim Rdt9 As DataTable

    ''' <summary>
    ''' dtTrasDomino is a distinct identifier from dvTrasDominio, and the two names differ by one
    ''' letter as well as by type.
    ''' </summary>
    Dim dtTrasDomino As DataTable
    Dim dtEscritura As DataTable


    Dim RdtUSuelo As DataTable
    ''' <summary>
    ''' RowFilter and Sort on this view change which rows show without altering the table behind it.
    ''' </summary>
    Dim RdvZonaHomo As DataView
    Dim RdtTerreno As DataTable
    Dim RdtCultivos As DataTable

    Dim RdtGrupo As DataTable
    Dim RdtClasif As DataTable
    Dim RdtDenomin As DataTable
    Dim RdtObrasInt As DataTable
    Dim RdtConcepto As DataTable
    Dim RdtTipo As DataTable
    Dim RdtMaterial As DataTable

    Dim RdtOInver As DataTable
    Dim RdtOtrasInver As DataTable
    Dim rdtOInvCodigos As DataTable
    Dim RdtCaliSuelo As DataTable


    ''' <summary>
    ''' This count is an Int16 and has the same -32768 to 32767 limit as the other Int16 fields.
    ''' </summary>
    Private bloques As Int16
    Private CodigoPredial As String

    Private PHorizontal As String

    Dim con As ManipulaDatos.ado
    Dim SP As Bdd_DatosPrincipalesI
    Private TipoOrg As String

    Dim ds_terreno As DataSet
    Private dv_ubicacion As DataView
    Private dv_calle As DataView
    Private dv_ProApellido As DataView
    Private dv_ProNombre As DataView
    Private dv_RLApellido As DataView
    Private dv_TipoOrg As DataView
    ''' <summary>
    ''' This field has the same type as LISTAS but is a separate reference, and the declarations do
    ''' not make the two point to one object.
    ''' </summary>
    Private Objlistas As Clas_UrbanoRural

#End Region
#Region "Variables Edificacion"

    Dim EddtEstructura As DataTable
    Dim EddtEdadConst As DataTable
    Dim EddtEstconserv As DataTable
    Dim EddtReparacion As DataTable
    Dim EddtNumPisos As DataTable
    Dim dtTemp As DataTable
    Dim Eddtotros As DataTable
    Dim DtEdificacion As DataTable

    Dim ObjLLenarGrillaresumen As Clas_Edificacion

    ''' <summary>
    ''' An array declared without a size stays Nothing until it is assigned or given a size with
    ''' ReDim, so reading Length or indexing it before then throws.
    ''' </summary>
    Dim ArrTipoconstr() As String
    Dim numFilasAnt As Int16
    Dim dtBloquesAux As DataTable
    Dim FlagPH As Boolean
    Dim cod As String

#End Region

#Region "Variables-Bloques_Otras_Inversiones"

    Dim ObjEd As Clas_Edificacion
    ''' <summary>
    ''' flagNpisos is a Boolean while flagModiNpisos above is a String, so the two cannot be
    ''' compared or assigned to each other directly.
    ''' </summary>
    Dim flagNpisos As Boolean
    Dim indexTempBloque As Int16

    ''' <summary>
    ''' As a Boolean field, this starts as False until it is set.
    ''' </summary>
    Dim flagbloque As Boolean
#End Region

End Class
