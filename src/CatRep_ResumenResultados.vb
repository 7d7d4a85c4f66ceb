' Declares the state and lifetime code of a Windows Forms form: its group boxes, labels and exit
' button, four Double fields, a set of DataTables, a few string fields and a Clas_Determinacion
' instance, plus the constructor and the Dispose override. The constructor calls
' InitializeComponent before anything else. Dispose releases the components container only when
' disposing is True, then always hands off to the base Form.
Imports Lybra.Forms.Controls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class CatRep_ResumenResultados
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' btn_salir is Public while the other controls are Friend, so code outside this assembly can
    ''' also reach this button.
    ''' </summary>
    Public WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lbl_valor2Text As System.Windows.Forms.Label
    Friend WithEvents lbl_valor2Val As System.Windows.Forms.Label

    ''' <summary>
    ''' This can still be Nothing when Dispose runs, which is why Dispose checks it before calling
    ''' it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As class-level Doubles these start at 0.0 until assigned.
    ''' </summary>
    Private RBU, auxRBU, ServAdm, TotalServAdmin As Double

    ''' <summary>
    ''' These tables start as Nothing, so any member access before assignment throws a
    ''' NullReferenceException.
    ''' </summary>
    Private Dt_Izq, Dt_menor25Rbu, Dt_Anciano, Dt_OtrasExenc, dt_Rangos As DataTable
    Private dt_DominioTasa As DataTable
    Private dt_DominioTasaEmision As DataTable
    Private dt_MatricesPH, dt_DominioPublico As DataTable
    Private Dt_UrbMarginal As DataTable
#Region "Variables para cargar los Id Valor de la tabla de ComboBox"
    ''' <summary>
    ''' In VB the bound is the upper index, so this array holds three elements, var(0) to var(2).
    ''' </summary>
    Private var(2) As String
    Private Dt_ValoresAdicionales As DataTable
    Private tempU As String
    Private TempR As String

    ''' <summary>
    ''' Field initializers run before the constructor body, so OBJCierre already exists once New
    ''' returns.
    ''' </summary>
    Private OBJCierre As New Clas_Determinacion
    ''' <summary>
    ''' Unlike tempU and TempR, which start as Nothing, valor1 and valor2 start as non-null strings,
    ''' so string members can be called on them before any assignment.
    ''' </summary>
    Private valor1 As String = ""
    Private valor2 As String = ""

    Private EMISION As String = "E"

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, the only case in which managed
        ' objects such as components are released here.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whatever disposing is, so the base Form always gets to release its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
