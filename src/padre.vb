' The main window of a Windows Forms program, set up to reach Win32 calls that read the Windows
' and system directories and that edit the window's system menu. It also holds a DirectX 7 object,
' two public flags other code can read or change, and the menu, timer, status bar and picture
' controls the form shows. The constructor runs InitializeComponent, and Dispose releases the
' components container before handing off to the base form. Option Strict Off lets the rest of the
' file use implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On
Imports DxVBLib

Partial Public Class padre
    Inherits System.Windows.Forms.Form
    'Variables Api para leer directorio de windows

    Private Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    ''' <summary>
    ''' These ANSI calls write into the String passed ByVal, so the caller must hand in a String
    ''' already sized to at least nSize characters. The return value is the number of characters
    ''' copied; a value above nSize means the buffer was too small and nothing usable was written.
    ''' </summary>
    Private Declare Function GetSystemDirectory Lib "kernel32" Alias "GetSystemDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer

    'variables para inibilitar botón de cerrar
    Private Declare Function GetSystemMenu Lib "User32" (ByVal hWnd As Integer, ByVal bRevert As Boolean) As IntPtr
    ''' <summary>
    ''' With MF_BYPOSITION, items are indexed from zero, so the last item of a menu is at count
    ''' minus one. For example, a count of 7 puts the last item at position 6.
    ''' </summary>
    Private Declare Function GetMenuItemCount Lib "User32" (ByVal hMenu As Int32) As IntPtr
    ''' <summary>
    ''' nPosition is read as an index or as an item id depending on wFlags. Passing MF_BYPOSITION
    ''' makes it an index, which is how the count from GetMenuItemCount is meant to be used.
    ''' </summary>
    Private Declare Function RemoveMenu Lib "User32" (ByVal hMenu As Int32, ByVal nPosition As Int32, ByVal wFlags As Int32) As IntPtr
    ''' <summary>
    ''' Redraws the window's menu bar after RemoveMenu, so the change shows at once instead of on a
    ''' later repaint.
    ''' </summary>
    Private Declare Function DrawMenuBar Lib "User32" (ByVal hWnd As Int32) As IntPtr

    ''' <summary>
    ''' The String handed to the directory functions as their output buffer.
    ''' </summary>
    Private buf As String
    ''' <summary>
    ''' Long is 64 bits in VB.NET, wider than the Integer these functions return, so storing their
    ''' result here widens it without loss.
    ''' </summary>
    Private ret As Long

    'constantes
    Private Const MF_BYPOSITION As Integer = &H400
    ''' <summary>
    ''' Flags are combined with Or: MF_BYPOSITION Or MF_REMOVE gives &amp;H1400, which removes by
    ''' index rather than by id.
    ''' </summary>
    Private Const MF_REMOVE As Integer = &H1000
    ''' <summary>
    ''' MF_DISABLED greys out an item instead of removing it, so the item stays in the menu.
    ''' </summary>
    Private Const MF_DISABLED As Integer = &H2

    ''' <summary>
    ''' The field initializer runs right after MyBase.New and before InitializeComponent. The
    ''' DirectX 7 COM object is therefore created as soon as the form is constructed, whether or not
    ''' it is used.
    ''' </summary>
    Dim Direct As DirectX7 = New DirectX7Class()
    ''' <summary>
    ''' Stays Nothing until something assigns it, so any use must come after that step.
    ''' </summary>
    Private DirectD As DirectDraw7
    ''' <summary>
    ''' Both dimensions start at 0, so any code that divides by them or sizes things with them must
    ''' run after they are set.
    ''' </summary>
    Private ScreenWith As Integer
    Private ScreenHight As Integer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Public and True from the start, so other forms can read or clear this flag through the
    ''' instance.
    ''' </summary>
    Public seccion As Boolean = True
    ''' <summary>
    ''' Public and False from the start, so it is read as unset until some code turns it on.
    ''' </summary>
    Public reca As Boolean = False

    ''' <summary>
    ''' WithEvents lets handlers bind to these items with Handles clauses, and Friend lets other
    ''' code in the same assembly reach them. Each field is Nothing until InitializeComponent
    ''' assigns it.
    ''' </summary>
    Friend WithEvents Mnu_PrecioBase As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Descterural As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ReporteGeneral As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_PlantaPerennes As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_PlantForestal As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_AcercaD As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_FichaReg As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_UsuariosSist As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RepNotificacion As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_FCU As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_DescTerR As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' As a WithEvents field, this timer's Tick can be handled with a Handles clause. It only fires
    ''' once it is enabled.
    ''' </summary>
    Friend WithEvents tmr_Hora As System.Windows.Forms.Timer
    Friend WithEvents mnu_consultas As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_IngR As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_FCR As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_modU As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Tesorería As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ingU As System.Windows.Forms.MenuItem
    Friend WithEvents panel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnu_PVU As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents mnu_PVR As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_FichaCatastral As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Configuracion As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_ParamValor As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Reportes As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_Salir As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Digitacion As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_modR As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_admiDivPp As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_valoresadicionales As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_UrbMarginal As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ObInternas As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_deprec As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_paramGeneral As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_consTecnicas As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_estadotitulosTeso As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ConsultaVal As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_estadotitulos As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_respaldos As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_determinacion As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_conR As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_consU As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_NombresCartera As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CopiaBaja As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CierreRec As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CierreContable As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_DetalleContable As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ResumenContable As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CajaDetalleCobro As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CajaResumenCobro As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_recuprarrespaldo As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CierreTeso As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu only shows on the form once it is assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Panel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_interesmora As System.Windows.Forms.MenuItem
    Friend WithEvents panel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_cambioanioemision As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_TitulosNoCobrados As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The status bar's panels draw from its Panels collection, so the StatusBarPanel fields here
    ''' only appear once they are added to that collection.
    ''' </summary>
    Friend WithEvents stb_Usuario As System.Windows.Forms.StatusBar
    Friend WithEvents mnu_division As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_AuditoriaControl As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_PruebaTarifas As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_excenciones As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ImpresionFichas As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_salirSistema As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_BajaTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_cambiousuario As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_VisualizacionTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_valoresRango As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_titulosdesmarcados As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_nombreMunicipio As System.Windows.Forms.Label
    Friend WithEvents Mnu_Procesos As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RImpresion As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_UImpresion As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_submenuOtros As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_submenuEmision As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_submenuValidacion As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RepTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents sep_Rural As System.Windows.Forms.MenuItem
    Friend WithEvents Sep_Parametros As System.Windows.Forms.MenuItem
    Friend WithEvents Sep_Urbano As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_PU As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Edificación As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_edifR As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_edifU As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_modificaionGeneralRural As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_modificaionGeneralUrbano As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RBajaTitulo As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_prediosEmitidosFcha As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_emisionR As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_prediosIngresados As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_PR As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ReportesTesoreria As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_bajasporFechas As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_cobradosporFechas As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CierreEmisionRural As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_CierreEmisionUrbano As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_PUValorGral As System.Windows.Forms.MenuItem
    Friend WithEvents Panel As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents Mnu_PRValorGral As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_UDesmarcar As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_emisionU As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_cuadroRes As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Pbx_logoMunic As System.Windows.Forms.PictureBox
    Friend WithEvents mnu_PUPropHorizontal As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_Descteu As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_TesoRural As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_TesoUrbano As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RepValidacion As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RegCatastral As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_ULiquidIPU As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RDesmarcar As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_RLiquidIPU As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' MyBase.New builds the base form first, and then the field initializers run, including the
    ''' DirectX 7 object. InitializeComponent comes last, so code that touches controls must follow
    ''' it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True when Dispose is called directly and False when it is called from the
    ''' finalizer. Only in the first case are the managed components released.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components stays Nothing when no component was registered in it, so the check avoids
            ' a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form releases its window handle and controls here, and it is called whatever
        ' the value of disposing.
        MyBase.Dispose(disposing)
    End Sub
End Class
