' Holds the form's state and constructor: helper objects, many empty named DataTables and
' DataViews, counters and flags, all created when the form instance is built. Main starts the
' application on a new form built without an argument. The constructor calls the base constructor,
' then InitializeComponent, and only after that stores the optional CatModG_Urbano and sets every
' listed checked list box to toggle on one click. Dispose frees the designer's component container
' before the base Form cleans up.
Imports ManipulaDatos.ado
Imports System.Runtime.InteropServices
Imports ADODB.DataTypeEnum
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Partial Public Class PestañaUrbano
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This instance is only temporary, because the constructor always overwrites the field with
    ''' its argument, even when that argument is Nothing.
    ''' </summary>
    Dim OBJModiGen As New CatModG_Urbano
    ''' <summary>
    ''' Array.CreateInstance gives a String array of length 5 (indices 0 to 4), and each element
    ''' starts as Nothing.
    ''' </summary>
    Dim Alicuotas As Array = Array.CreateInstance(GetType(String), 5)
    Dim ArrOriginal As New ArrayList
    Dim ArrCambios As New ArrayList
    ''' <summary>
    ''' Kept as the text "0", not a number, so any comparison against it must use a string.
    ''' </summary>
    Dim TipoPH As String = "0"
    Dim Temp_RUC As New String("")
    Dim Temp_Cedula As New String("")
    Dim Temp_Cedularl As New String("")
    Dim con As New ManipulaDatos.ado
    Dim SP As New Bdd_DatosPrincipalesI
    Public Tipopredio As String = "Urbano"

    Dim dv_ubicacion As New DataView
    Dim dv_calle As New DataView
    Dim dv_ProApellido As New DataView
    Dim dv_ProNombre As New DataView
    Dim dv_RLApellido As New DataView
    Dim dv_TipoOrg As New DataView

    ''' <summary>
    ''' WithEvents lets methods declared with Handles Objlistas.&lt;event&gt; receive this object's
    ''' events; LISTAS further down is a separate Clas_UrbanoRural instance that has no such wiring.
    ''' </summary>
    Friend WithEvents Objlistas As New Clas_UrbanoRural
    'Variables para leer Listas desplegables
    Dim dt1 As New DataTable("ocup")
    Dim dt2 As New DataTable("suelo")
    Dim dt3 As New DataTable("top")
    Dim dt4 As New DataTable("loc")
    Dim dt5 As New DataTable("form")

    Dim DtValTerr As New DataTable("Terreno")
    Dim ISdt1 As New DataTable("vuso")
    Dim ISdt2 As New DataTable("vmat")
    Dim ISdt3 As New DataTable("ee")
    Dim ISdt4 As New DataTable("agua")
    Dim ISdt5 As New DataTable("alc")
    Dim ISdt6 As New DataTable("otros")
    Dim DtValIS As New DataTable("InfraServ")
    Dim USdt1 As New DataTable("prod")
    Dim USdt2 As New DataTable("con")
    Dim USdt3 As New DataTable("interc")
    Dim USdt4 As New DataTable("gestion")

    Dim DtSuelo As New DataTable()
    Dim EddtEstructura As New DataTable("Est1")
    Dim EddtEdadConst As New DataTable("Edconst")
    Dim EddtEstconserv As New DataTable("Estconsv")
    Dim EddtReparacion As New DataTable("Tinterv")
    Dim EddtNumPisos As New DataTable("Npiso")
    Dim dtTemp As New DataTable()
    Dim Eddtotros As New DataTable("otros")
    Dim DtEdificacion As New DataTable("Edific")
    Dim ObjLLenarGrillaresumen As New Clas_Edificacion
    ''' <summary>
    ''' In VB the bound is the last index, so String(20) gives 21 slots (0 to 20), all Nothing at
    ''' first.
    ''' </summary>
    Dim ArrTipoconstr() As String = New String(20) {}

    'MODULO RURAL ****************************************************************************************

    Dim Objval As New Clas_ValoracionU

    Dim Objgrab As New Clas_IngresoU_R

    Dim DATOSII As New Clas_DatosII
    Dim LISTAS As New Clas_UrbanoRural
    Dim TERRENOS As New Clas_SeleccionRural1
    Dim INVERSIONES As New Clas_InversionesPermanentes
    Dim OTRASINVER As New Clas_OtrasInversiones
    Dim VAL_RURAL As New Clas_ValoracionRural

    ''' <summary>
    ''' Starts at -1, below any zero-based index, while the grid counters below start at 0.
    ''' </summary>
    Dim indicePag As Integer = -1
    Dim gridIni As Integer = 0
    Dim gridInMC As Integer = 0
    Dim gridInOI As Integer = 0
    Dim gridInOInv As Integer = 0

    Dim Rdt1 As New DataTable("R_TOPOGRAFIA")
    Dim Rdt2 As New DataTable("R_FORMAPREDIO")
    Dim Rdt3 As New DataTable("R_TIPORIESGOS")
    Dim Rdt4 As New DataTable("R_EROSION")
    Dim Rdt5 As New DataTable("R_DRENAJE")
    Dim Rdt6 As New DataTable("R_POBCERCANAS")
    Dim Rdt7 As New DataTable("R_VIAS")
    Dim Rdt8 As New DataTable("R_RIEGO")
    Dim Rdt9 As New DataTable("R_SERVBASICOS")


    Dim dtTrasDomino As New DataTable("TRAS_DOMINIO")
    Dim dtEscritura As New DataTable("ESCRITURA")

    Dim RdtUSuelo As New DataTable("R_USOSUELO")
    Dim RdvZonaHomo As New DataView
    Dim RdtTerreno As New DataTable("R_TERRENOS")
    Dim RdtCultivos As New DataTable
    Dim RdtGrupo As New DataTable
    Dim RdtClasif As New DataTable
    Dim RdtDenomin As New DataTable
    Dim RdtObrasInt As New DataTable
    Dim RdtConcepto As New DataTable
    Dim RdtTipo As New DataTable
    Dim RdtMaterial As New DataTable
    Dim RdtOInver As New DataTable
    Dim RdtOtrasInver As New DataTable("OTRAS_INVER")
    Dim rdtOInvCodigos As New DataTable
    Dim RdtCaliSuelo As New DataTable
    Dim numFilasAnt As Integer = 0

    Dim ObjModi As New Clas_ModificacionUrbano
    ''' <summary>
    ''' ObjSuelo and objDtSuelo are two independent Clas_SueloU instances, so state held by one is
    ''' not seen through the other.
    ''' </summary>
    Private ObjSuelo As New Clas_SueloU
    Private objDtSuelo As New Clas_SueloU
    Dim cod As String = "00"
    Private ObjEd As New Clas_Edificacion
    ''' <summary>
    ''' New Boolean produces False, so this flag starts cleared, while flagbloque starts True.
    ''' </summary>
    Dim flagNpisos As New Boolean
    Private indexTempBloque As Integer = 1
    Dim flagbloque As Boolean = True

#Region " Código generado por el Diseñador de Windows Forms "
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for COM-backed features
    ''' such as the clipboard, drag-and-drop and common dialogs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' The form is created without an argument, so OBJModiGen ends up Nothing when started this
        ' way.
        System.Windows.Forms.Application.Run(New PestañaUrbano)
    End Sub
    Public Sub New(Optional ByVal Obj As CatModG_Urbano = Nothing)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Must run after InitializeComponent, because the controls set up below do not exist
        ' before that call.
        OBJModiGen = Obj

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()

        Ckl_Aguas.CheckOnClick = True
        ' With CheckOnClick set to True, the first click on an item toggles its check; otherwise
        ' the first click only selects the item and a second click toggles it.
        ckl_EElectrica.CheckOnClick = True
        Ckl_Otros.CheckOnClick = True
        Ckl_USconsumo.CheckOnClick = True
        Ckl_USproduccion.CheckOnClick = True
        Ckl_USintercambio.CheckOnClick = True
        Ckl_USgestion.CheckOnClick = True
        ckl_EEstConserv.CheckOnClick = True
        ckl_EEstructura.CheckOnClick = True
        ckl_estruc1.CheckOnClick = True
        ckl_estruc2.CheckOnClick = True
        ckl_estruc3.CheckOnClick = True
        ckl_estruc4.CheckOnClick = True
        ckl_estruc5.CheckOnClick = True
        ckl_estruc6.CheckOnClick = True
        ckl_acab1.CheckOnClick = True
        ckl_acab2.CheckOnClick = True
        ckl_acab3.CheckOnClick = True
        ckl_acab4.CheckOnClick = True
        ckl_acab5.CheckOnClick = True
        ckl_acab6.CheckOnClick = True
        ckl_acab7.CheckOnClick = True
        ckl_acab8.CheckOnClick = True
        ckl_acab9.CheckOnClick = True
        ckl_acab10.CheckOnClick = True
        ckl_inst1.CheckOnClick = True
        ckl_inst2.CheckOnClick = True
        ckl_inst3.CheckOnClick = True

    End Sub


    'Descartar reemplazos del Dispose para limpiar la lista de componentes.

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only in that case.
        If disposing Then
            ' components stays Nothing when the designer created no non-visual components, hence
            ' the check.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always called, whatever disposing is, so the base Form still frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms

    Public WithEvents txt_ProApellidos As System.Windows.Forms.TextBox
    Public WithEvents txt_proNombres As System.Windows.Forms.TextBox
#End Region

End Class
