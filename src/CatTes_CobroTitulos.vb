' Defines the fields, constructor and disposal for a Windows Forms window that works with title
' and portfolio records for one contributor. The WithEvents control fields let handlers attach to
' control events through Handles clauses. Private fields keep the constructor's arguments and
' several DataTables for the form's other methods to read. The constructor builds the controls
' first and then stores its arguments. Dispose releases the component container before base-class
' disposal.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports SisCatastro.ManipulaDatos
Imports SisCatastro.Reportes.Tesoreria
Imports System.Management

Partial Public Class CatTes_CobroTitulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend WithEvents fields can be reached from other classes in the assembly, and their events
    ''' can be handled with Handles clauses. A handler stops receiving events if the field is set to
    ''' another instance without re-wiring.
    ''' </summary>
    Friend WithEvents mnu_VerTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents ctm_Otros As System.Windows.Forms.ContextMenu
    Friend WithEvents grp_Total As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Contribuyente As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalPagar As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_NumeroTitulos As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalDeuda As System.Windows.Forms.Label
    Friend WithEvents grp_FormaCobroRural As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_Dividendos As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Anual As System.Windows.Forms.RadioButton
    Friend WithEvents grp_FormaCobroUrbano As System.Windows.Forms.GroupBox
    Friend WithEvents grp_TitulosActuales As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_SubtotalTitulos As System.Windows.Forms.Label
    ''' <summary>
    ''' These grids use the CustomGrid type rather than the standard DataGridView, so any code that
    ''' binds or reads rows has to go through that type's API.
    ''' </summary>
    Friend WithEvents dtg_OtrasProp As CustomGrid.CustomGrid
    Friend WithEvents lbl_Municipio As System.Windows.Forms.Label
    Friend WithEvents grp_Cartera As System.Windows.Forms.GroupBox
    Friend WithEvents dtg_Cartera As CustomGrid.CustomGrid
    Friend WithEvents lbl_SubtotalCartera As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Proruc_ci As System.Windows.Forms.Label
    Friend WithEvents lbl_ProDir As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_imprimir As System.Windows.Forms.Button
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents GradientPanelXP2 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lbl_TipoImp As System.Windows.Forms.Label
    Friend WithEvents cmb_TipoPredio As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Crear As System.Windows.Forms.Button
    Friend WithEvents lbl_TotalCuenta As System.Windows.Forms.Label

#Region "Declaracion de Variables"
    Friend WithEvents lnk_Selec As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_Deselec As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselecCV As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelecCV As System.Windows.Forms.LinkLabel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents rbt_UTitUnif As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbt_UTitIndiv As System.Windows.Forms.RadioButton
    Friend WithEvents grp_UCartera As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_UCartIndiv As System.Windows.Forms.RadioButton
    Friend WithEvents grp_RTitulos As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents rbt_RTitUnif As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_RTitIndiv As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents pan_RAnual As System.Windows.Forms.Panel
    ''' <summary>
    ''' These strings are set only by the constructor and stay the same for the life of the form.
    ''' CONTRIBUYENTE is always uppercase.
    ''' </summary>
    Private CONTRIBUYENTE, RUC_CI, PROPIETARIO, CLAVE As String
    ''' <summary>
    ''' COMBINACION holds the constructor's tipo argument unchanged. Alerta gets no value here, so
    ''' it starts at 0.
    ''' </summary>
    Private COMBINACION, Alerta As Short
    Private flagIntg As Boolean
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' None of these tables is created with New, so each one is Nothing until it is assigned. Any
    ''' code that reads a table has to assign it or check it first.
    ''' </summary>
    Private DT_TITULOS, DT_CARTERA As DataTable
    Private DT_TITURB, DT_TITRUR, DT_CARTURB, DT_CARTRUR As DataTable
    Private DT_CARTURB_OR, DT_CARTRUR_OR, DT_INTERESES As DataTable
    Friend WithEvents pan_RDividendos As System.Windows.Forms.Panel
    Friend WithEvents rbt_RUnDividendo As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_RDosIndividual As System.Windows.Forms.RadioButton
    Private DT_TIT_MARC, DT_CAR_MARC As DataTable
    ''' <summary>
    ''' Field initializers like this run right after MyBase.New, before InitializeComponent. That
    ''' means ObjTitulo and Objbdd already exist while the controls are being built.
    ''' </summary>
    Private ObjTitulo As New Clas_Titulo
    Private Objbdd As New Bdd_Tesoreria
    Friend WithEvents rbt_RDosUnificado As System.Windows.Forms.RadioButton
    Friend WithEvents pan_Resultados As System.Windows.Forms.Panel
    Friend WithEvents lbl_TitNumSelec As System.Windows.Forms.Label
    Friend WithEvents btn_Contribuyente As System.Windows.Forms.Button
    Friend WithEvents pan_ResTitulos As System.Windows.Forms.Panel
    Friend WithEvents UC_CarteraAnt As UC_VisorReporte
    Friend WithEvents pan_ResCartera As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Pag_CarteraAnt As System.Windows.Forms.TabPage
    Friend WithEvents UC_Cartera As UC_VisorReporte
    Friend WithEvents Pag_Cartera As System.Windows.Forms.TabPage
    Friend WithEvents UC_Titulos As UC_VisorReporte
    Friend WithEvents Pag_Titulo As System.Windows.Forms.TabPage
    Friend WithEvents ftTab_Titulos As FlatTabControl.FlatTabControl
    Friend WithEvents rtb_U As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_TitValSelec As System.Windows.Forms.Label
    Friend WithEvents rtb_R As System.Windows.Forms.RadioButton
    Friend WithEvents grp_RCartera As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_RCartIndiv As System.Windows.Forms.RadioButton
    Friend WithEvents Pan_APagar As System.Windows.Forms.Panel
    Friend WithEvents lbl_SelecTotal As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lbl_CartNumSelec As System.Windows.Forms.Label
    Friend WithEvents lbl_CartValSelect As System.Windows.Forms.Label
    Friend WithEvents grp_UTitulos As System.Windows.Forms.GroupBox
#End Region

#Region "Constructor"
    ''' <summary>
    ''' nombre must not be Nothing, because ToUpper is called on it and would throw a
    ''' NullReferenceException. claveCat and flag are optional, so callers can pass only the first
    ''' four arguments.
    ''' </summary>
    Public Sub New(ByVal nombre As String, ByVal cedula As String, ByVal tipo As Short, ByVal PROP As String, Optional ByVal claveCat As String = "", Optional ByVal flag As Boolean = False)
        MyBase.New()
        InitializeComponent()
        ' The name is normalized to uppercase, so "abc" and "Abc" are both stored as "ABC". The
        ' casing of the caller's input therefore never reaches the form.
        Me.CONTRIBUYENTE = nombre.ToUpper()
        Me.RUC_CI = cedula
        Me.COMBINACION = tipo
        Me.PROPIETARIO = PROP
        Me.CLAVE = claveCat
        ' flagIntg defaults to False when the caller leaves flag out.
        flagIntg = flag
    End Sub
#End Region

    ''' <summary>
    ''' When disposing is True the call comes from Dispose(), so managed components are released.
    ''' When it is False the call comes from finalization, and only the base class runs.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components can still be Nothing if no component needed the container, so it is
            ' checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call always runs, whatever disposing is, so the form's own window resources are
        ' freed either way.
        MyBase.Dispose(disposing)
    End Sub

End Class
