' Declares the Windows Forms controls and private state of the PestañaUrbano form, which inherits
' System.Windows.Forms.Form and is marked Partial, so its members can be spread across several
' declarations of the same class. It has no methods; the fields are plain storage. They include
' WithEvents control fields whose events can be bound with Handles clauses, DataTable and DataView
' fields, and a few String, Int16, Boolean and Array fields. Option Strict Off allows late binding
' and implicit narrowing conversions everywhere in the file. The Imports bring SqlClient,
' ManipulaDatos, Crystal Reports, System.Management and System.Drawing.Printing into scope by
' short name.
Option Strict Off
Option Explicit On 
Imports System.Data.SqlClient
Imports ManipulaDatos
Imports Crystaldecisions.Shared
Imports Crystaldecisions.ReportSource
Imports Crystaldecisions.CrystalReports.Engine
Imports System.Management
Imports System.Drawing.Printing

Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each WithEvents field lets a method attach to its control's events with a Handles clause;
    ''' assigning a new object to the field moves those handlers to the new object. Friend makes the
    ''' field visible to any code in the same assembly. A ComboBox reports SelectedIndex -1 when
    ''' nothing is selected.
    ''' </summary>
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A Panel only groups and clips child controls; hiding or disabling it hides or disables every
    ''' control placed inside it.
    ''' </summary>
    Friend WithEvents Panel_Infraest As System.Windows.Forms.Panel
    Friend WithEvents panel_DescTerreno As System.Windows.Forms.Panel
    Friend WithEvents frm_Escritura As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons with AutoCheck on (the default) clear each other only when they share the same
    ''' parent container, so the grouping depends on which GroupBox or Panel each one is placed in.
    ''' </summary>
    Friend WithEvents rbt_EscrNo As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_USgestion As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_USintercambio As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_USconsumo As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Observaciones As System.Windows.Forms.TextBox
    Friend WithEvents rbt_EscrSi As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_USproduccion As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' In a CheckedListBox each item is checked on its own; CheckedItems and CheckedIndices list
    ''' only the checked ones, and both are empty when nothing is checked.
    ''' </summary>
    Friend WithEvents Ckl_USgestion As System.Windows.Forms.CheckedListBox
    Friend WithEvents Ckl_USintercambio As System.Windows.Forms.CheckedListBox
    Friend WithEvents frm_EnConstruccion As System.Windows.Forms.GroupBox
    Friend WithEvents Ckl_USproduccion As System.Windows.Forms.CheckedListBox
    Friend WithEvents Ckl_USconsumo As System.Windows.Forms.CheckedListBox
    Friend WithEvents frmEscNo As System.Windows.Forms.GroupBox
    Friend WithEvents frmEscSi As System.Windows.Forms.GroupBox
    Friend WithEvents txt_RPropiedad As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents btn_Mas1 As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents btn_Mas2 As System.Windows.Forms.Button
    Friend WithEvents frm_TrasDominio As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Npisos As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_EAños As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents ckl_EEstructura As System.Windows.Forms.CheckedListBox
    Friend WithEvents ckl_EEstConserv As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ListBox keeps SelectedIndex at -1 while no item is selected, so reading
    ''' Items(SelectedIndex) in that state throws an ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents lst_EscrNO As System.Windows.Forms.ListBox
    Friend WithEvents txt_EscrituraNo As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Two CheckBox controls never exclude each other by themselves, so both can be checked at once
    ''' unless code clears one.
    ''' </summary>
    Friend WithEvents chk_LindNo As System.Windows.Forms.CheckBox
    Friend WithEvents chk_LindSi As System.Windows.Forms.CheckBox
    Friend WithEvents txt_NuevoBloque As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A MonthCalendar exposes its pick through SelectionStart and SelectionEnd, which can differ
    ''' when a range of days is selected.
    ''' </summary>
    Friend WithEvents cal_Escritura As System.Windows.Forms.MonthCalendar
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txt_CaracSuelo As System.Windows.Forms.TextBox
    Friend WithEvents lst_CaracSuelo As System.Windows.Forms.ListBox
    Friend WithEvents txt_topografia As System.Windows.Forms.TextBox
    Friend WithEvents lst_topografia As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_localizacion As System.Windows.Forms.TextBox
    Friend WithEvents lst_localizacion As System.Windows.Forms.ListBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txt_forma As System.Windows.Forms.TextBox
    Friend WithEvents lst_forma As System.Windows.Forms.ListBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Ckl_Aguas As System.Windows.Forms.CheckedListBox
    Friend WithEvents txt_Amedidor As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbl_med2 As System.Windows.Forms.Label
    Friend WithEvents Ckl_Otros As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_med1 As System.Windows.Forms.Label
    Friend WithEvents txt_EEmedidor As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ckl_EElectrica As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Area_Num As System.Windows.Forms.TextBox
    Friend WithEvents lst_ViasMaterial As System.Windows.Forms.ListBox
    Friend WithEvents cmb_OtrasInv As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lst_viasUso As System.Windows.Forms.ListBox
    ''' <summary>
    ''' This is the older Windows Forms DataGrid; it shows whatever DataSource and DataMember point
    ''' to, and edits in the grid are written to the bound rows.
    ''' </summary>
    Friend WithEvents dtg_OtrasInver As System.Windows.Forms.DataGrid
    Friend WithEvents txt_víasUso As System.Windows.Forms.TextBox
    Friend WithEvents lst_OInvRubros As System.Windows.Forms.ListBox
    Friend WithEvents txt_Viasmaterial As System.Windows.Forms.TextBox
    Friend WithEvents txt_OInvRubros As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btn_OInvAgregar As System.Windows.Forms.Button
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_OInvCodPadre As System.Windows.Forms.TextBox
    Friend WithEvents txt_alcantarillado As System.Windows.Forms.TextBox
    Friend WithEvents chk_Ampliacion As System.Windows.Forms.CheckBox
    Friend WithEvents lst_alcantarillado As System.Windows.Forms.ListBox
    Friend WithEvents chk_NuevoBloque As System.Windows.Forms.CheckBox
    Friend WithEvents txt_CodAnterior As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A NumericUpDown returns Value as Decimal and keeps it between Minimum and Maximum, which
    ''' default to 0 and 100, so setting a value outside that range throws an
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents nup_Ampliacion As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_sitio As System.Windows.Forms.TextBox
    Friend WithEvents txt_ocupacion As System.Windows.Forms.TextBox
    Friend WithEvents lst_Ocupacion As System.Windows.Forms.ListBox
    Friend WithEvents Label31R As System.Windows.Forms.Label
    Friend WithEvents Label42R As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label40R As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14R As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_Edbloques As System.Windows.Forms.ComboBox
    Friend WithEvents Label35R As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_Notaria As System.Windows.Forms.TextBox
    Friend WithEvents Label33R As System.Windows.Forms.Label
    Friend WithEvents txt_Lugar As System.Windows.Forms.TextBox
    Friend WithEvents lst_Rlapellidos As System.Windows.Forms.ListBox
    Friend WithEvents lst_ProNombre As System.Windows.Forms.ListBox
    Friend WithEvents lst_ProApellidos As System.Windows.Forms.ListBox
    Friend WithEvents lst_calle As System.Windows.Forms.ListBox
    Friend WithEvents lst_Sitio As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ProANombres As System.Windows.Forms.TextBox
    Friend WithEvents cmb_tipoOrg As System.Windows.Forms.ComboBox
    Friend WithEvents rbt_org2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_org1 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_tipoOrg As System.Windows.Forms.Label
    Friend WithEvents txt_ProDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProCiudad As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProRuc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ProTelf As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_RlDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txt_RlRuc As System.Windows.Forms.TextBox
    Friend WithEvents txt_Rlnombres As System.Windows.Forms.TextBox
    Friend WithEvents txt_RlApellidos As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_auxReL As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ProMail As System.Windows.Forms.TextBox
    Friend WithEvents txt_auxPro As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents lbl_numerU As System.Windows.Forms.Label
    Friend WithEvents lbl_calleU As System.Windows.Forms.Label
    Friend WithEvents lbl_SitioUrbano As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_numeroU As System.Windows.Forms.TextBox
    Friend WithEvents txt_auxCalle As System.Windows.Forms.TextBox
    Friend WithEvents txt_Auxsitio As System.Windows.Forms.TextBox
    Friend WithEvents Div_Politica1 As SisCatastro.Uc_DivPolitica
    Friend WithEvents frm_ubicacion As System.Windows.Forms.GroupBox
    Friend WithEvents frm_OtrasInver As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents frm_Observaciones As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_Cabecera1 As SisCatastro.Uc_botonesU_R
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_valoracion As System.Windows.Forms.Button
    ''' <summary>
    ''' A TabPage shows only while it belongs to a TabControl's TabPages collection, and its
    ''' position in that collection sets its tab order.
    ''' </summary>
    Friend WithEvents Pag_edificacion As System.Windows.Forms.TabPage
    Friend WithEvents gpb_TipoConst As System.Windows.Forms.GroupBox
    Friend WithEvents cmb_RTipoConst As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_PHoriz As System.Windows.Forms.Label
    Friend WithEvents txt_sector As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_manzana As System.Windows.Forms.TextBox
    Friend WithEvents txt_PHorz As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_predio As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_zona As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TabControl reports SelectedIndex -1 only when it has no pages; otherwise the first page is
    ''' selected by default.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Calling Print on a PrintDocument raises PrintPage once per page; printing continues only
    ''' while the handler sets e.HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' An ErrorProvider shows an icon with a message beside whichever control SetError is called
    ''' for, and it keeps showing until SetError is called again for that control.
    ''' </summary>
    Friend WithEvents ErrorVacio As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' AxMaskEdBox hosts an ActiveX control through AxHost, so the form can create it only on a
    ''' machine where that control is registered.
    ''' </summary>
    Friend WithEvents msk_FechaNotaria As AxMSMask.AxMaskEdBox
    Friend WithEvents msk_FechaProp As AxMSMask.AxMaskEdBox
#Region "Variables"
    ''' <summary>
    ''' Stays Nothing until something assigns it, so any code that walks or disposes it has to test
    ''' for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' &amp;H100 is hexadecimal for 256, the Windows message number for a key press, which code can
    ''' compare against Message.Msg when filtering keyboard messages.
    ''' </summary>
    Private Const WM_KEYDOWN As Integer = &H100
    ''' <summary>
    ''' One As clause covers every name in the list, so all four fields are DataTable and all start
    ''' as Nothing; any use before assignment throws a NullReferenceException.
    ''' </summary>
    Private dtEdifOrig, dtOInvOrig, dtEdifCambios, dtOInvCambios As DataTable
    ''' <summary>
    ''' Declared the same way as the line above: both are DataTable and Nothing until assigned.
    ''' </summary>
    Private dtbloqOrig, dtbloqCambios As DataTable
    ''' <summary>
    ''' Int16 holds -32768 to 32767, and Visual Basic checks integer overflow by default, so adding
    ''' 1 to 32767 throws an OverflowException instead of wrapping around.
    ''' </summary>
    Private bloques As Int16
    ''' <summary>
    ''' Under Option Strict Off a number can be assigned straight into this String, and it is
    ''' converted implicitly with the current culture's formatting.
    ''' </summary>
    Private CodigoPredial As String
    Private TipoOrg As String

    '==Variables para lugar (TErreno)

    '==Variables para las Instalcioens especiales

    '==Variables para el suelo
    ''' <summary>
    ''' Boolean fields start as False.
    ''' </summary>
    Dim contValida As Boolean
    Private AcciónPredialFicha_local As String
    ''' <summary>
    ''' A DataView filters and sorts a DataTable through RowFilter and Sort without changing the
    ''' table, but editing a row through the view changes that row in the underlying table.
    ''' </summary>
    Private dvTrasDominio As DataView
    Private dtBloques As DataTable
    ''' <summary>
    ''' Kept as text, so ordering compares character by character: "10/01" sorts before "9/01"
    ''' because '1' precedes '9'.
    ''' </summary>
    Private FechaNotaria As String
    Private FechaProp As String

    '==Variable que funciona para el ingreso a los diferentes gridview (Bloques y otros)
    Private fecha As Int16

#End Region
    Private PropHorizontal As Boolean
    '=====SUELO VACANTE
    ''' <summary>
    ''' Assigning one DataTable to this field only shares the same table. A separate copy needs
    ''' DataTable.Copy or Clone, so edits through one reference are otherwise visible through the
    ''' other.
    ''' </summary>
    Private dtBloquesAux As DataTable '=== para obtener una copia del datatable
    ''' <summary>
    ''' A String that starts as Nothing; comparing it with = "" is True under Visual Basic string
    ''' comparison, but calling a method such as Trim on it throws until it is assigned.
    ''' </summary>
    Private flagModiNpisos As String
    ''' <summary>
    ''' System.Array is the base type of every array, so this field can hold an array of any element
    ''' type and rank; with Option Strict Off, indexing it is resolved at run time, and a wrong
    ''' index or type fails only when that line runs.
    ''' </summary>
    Private a As Array
    ''' <summary>
    ''' Starts as Nothing like the other String fields; nothing in this declaration limits what text
    ''' it may hold.
    ''' </summary>
    Private UScod As String
    Private tañ As String
End Class
