' Defines a Windows Forms window that takes a string key through its constructor and keeps it in a
' private field for the life of the form. Construction runs the base Form setup, then builds the
' declared controls with InitializeComponent, and only then records the key. Alongside the labels,
' group boxes, radio buttons, grid, timer and menu, the class holds data tables and helper objects
' that are created fresh for each instance. Dispose releases the designer's component container
' before handing off to the base Form.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class CatTes_TituloUrbano
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The key is stored exactly as passed, with no check, so Nothing or an empty value is kept as
    ''' is. It is assigned after InitializeComponent, so code run while the controls are being built
    ''' still sees claveCatastral as Nothing.
    ''' </summary>
    Public Sub New(ByVal clave As String)
        ' The base Form constructor runs first. In Visual Basic, the field initializers further
        ' down (spBdd, DT_PAGOS, ObjTitulo and the rest) run right after this call, before
        ' InitializeComponent.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        claveCatastral = clave
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not for finalization. Managed
        ' components are released only in that case, because during finalization they may already
        ' have been collected.
        If disposing Then
            ' components stays Nothing when the designer added nothing that needs a container, and
            ' this check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Form dispose always runs, whichever way disposing is set, so the window handle
        ' and child controls are released in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl_preNumero As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_Calle As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' This button is Public while the other controls are Friend, so code outside this assembly can
    ''' reach it.
    ''' </summary>
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl_Precalle_Nombre As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorTerreno As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorConstrucción As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorOInversiones As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_IPU As System.Windows.Forms.Label
    Friend WithEvents btn_imprimir As System.Windows.Forms.Button
    Friend WithEvents lbl_ServAdministrativos As System.Windows.Forms.Label
    Friend WithEvents lbl_SNEdificado As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Bomberos As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Presitio As System.Windows.Forms.Label
    Friend WithEvents lbl_descuentos As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Recargos As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Interes As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalCobrado As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_fechaEmision As System.Windows.Forms.Label
    Friend WithEvents lbl_FechaRecaudacion As System.Windows.Forms.Label
    Friend WithEvents lbl_Municipio As System.Windows.Forms.Label
    Friend WithEvents lbl_TipoImpuesto As System.Windows.Forms.Label
    Friend WithEvents lbl_Numero As System.Windows.Forms.Label
    Friend WithEvents lbl_OtrasInversiones As System.Windows.Forms.Label
    Friend WithEvents lbl_ProDir As System.Windows.Forms.Label
    Friend WithEvents GradientPanelXP2 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents lbl_Hora As System.Windows.Forms.Label
    Friend WithEvents lbl_SNE As System.Windows.Forms.Label
    Friend WithEvents tmr_Hora As System.Windows.Forms.Timer
    Friend WithEvents lbl_NumeroTitulo As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rbt_Todos As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Individual As System.Windows.Forms.RadioButton
    Friend WithEvents grp_FormaEmision As System.Windows.Forms.GroupBox
    Friend WithEvents rbt_TitUnico As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_TitIndiv As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Cultivos As System.Windows.Forms.Label
    Friend WithEvents lbl_NumeroTitulos As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalPagar As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GradientPanelXP1 As Lybra.Forms.Controls.GradientPanelXP
    Friend WithEvents lbl_Proruc_ci As System.Windows.Forms.Label
    Friend WithEvents lbl_ValRecargoSNE As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_RecargoSNE As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_ValConstObsoleta As System.Windows.Forms.Label
    Friend WithEvents lbl_ConstObsol As System.Windows.Forms.Label
    Friend WithEvents lbl_RebajaHip As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbl_BaseImponible As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalDeuda As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' This menu item and ctm_Otros use the classic MenuItem/ContextMenu types rather than
    ''' ContextMenuStrip.
    ''' </summary>
    Friend WithEvents mnu_VerTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Procontribuyente As System.Windows.Forms.Label
    Friend WithEvents ctm_Otros As System.Windows.Forms.ContextMenu
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ClaveCatastral As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents grp_FormaCobro As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_ValorPropiedad As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtg_OtrasProp As CustomGrid.CustomGrid
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorEmitido As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Total As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
#End Region
    ''' <summary>
    ''' In this class the key is written only by the constructor.
    ''' </summary>
    Private claveCatastral As String
    ''' <summary>
    ''' Class-level Dim declares private instance fields. ObjBusq and the string fields below start
    ''' as Nothing until assigned.
    ''' </summary>
    Dim ObjBusq As System.Windows.Forms.Form
    Dim EstadoTitulo As String
    ''' <summary>
    ''' Unlike DT_PAGOS, dtTemporal and dtTemp, this table is declared without New. It is Nothing
    ''' until something assigns it, so using it first throws a NullReferenceException.
    ''' </summary>
    Dim DT_OTROS As DataTable
    Dim estado As String
    Dim nombres As String
    Dim RucCi As String
    Dim apellidos As String
    '--------OBJETOS------
    Dim spBdd As New Bdd_Tesoreria
    ''' <summary>
    ''' Holds no style until one is assigned.
    ''' </summary>
    Dim StiloDtg As DataGridTableStyle
    Dim DT_PAGOS As New DataTable
    ''' <summary>
    ''' Visual Basic array bounds are upper indexes, so (2, 2) gives a 3 by 3 array of 9 Object
    ''' slots, indexed 0 to 2 in each dimension, all starting as Nothing.
    ''' </summary>
    Dim DT_DIV(2, 2) As Object
    Dim dtTemporal As New DataTable
    Dim dtTemp As New DataTable
    ''' <summary>
    ''' Point is a value type, so this starts at (0, 0) rather than Nothing.
    ''' </summary>
    Dim p As Point
    ''' <summary>
    ''' Starts as an empty string instead of Nothing, so string methods can be called on it before
    ''' any assignment.
    ''' </summary>
    Dim tipPro As String = ""
    ''' <summary>
    ''' Created once for each form instance, alongside spBdd, when the field initializers run.
    ''' </summary>
    Dim ObjTitulo As New Clas_Titulo
End Class
