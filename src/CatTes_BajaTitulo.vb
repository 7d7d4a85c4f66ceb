' Declares part of a Windows Forms form: the label, panel and group box controls it exposes with
' events, the private fields holding its inputs, its constructor and its disposal. The constructor
' runs InitializeComponent first and then copies its four arguments into ClaveCatastral,
' tipoReporte, Titulo and TIPO, so the form's other members read them after construction. Dispose
' frees the components container only when disposing is true, and then always calls the base
' form's Dispose.
Imports System.Data
Imports System.Data.SqlClient
Imports Cn_Datos
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class CatTes_BajaTitulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these WithEvents lets handlers in the class bind to the controls through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents lbl_Interes As System.Windows.Forms.Label
    Friend WithEvents lbl_Recargos As System.Windows.Forms.Label
    Friend WithEvents lbl_descuentos As System.Windows.Forms.Label
    Friend WithEvents lbl_ValorEmitido As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Bomberos As System.Windows.Forms.Label
    Friend WithEvents lbl_SNEdificado As System.Windows.Forms.Label
    Friend WithEvents lbl_ServAdministrativos As System.Windows.Forms.Label
    Friend WithEvents lbl_IPU As System.Windows.Forms.Label
    Friend WithEvents lbl_ConstObsol As System.Windows.Forms.Label
    Friend WithEvents lbl_ValConstObsoleta As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lbl_preNumero As System.Windows.Forms.Label
    Friend WithEvents lbl_Calle As System.Windows.Forms.Label
    Friend WithEvents lbl_Precalle_Nombre As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbl_Presitio As System.Windows.Forms.Label
    Friend WithEvents lbl_ProDir As System.Windows.Forms.Label
    Friend WithEvents lbl_Proruc_ci As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbl_TipoImpuesto As System.Windows.Forms.Label
    Friend WithEvents lbl_Numero As System.Windows.Forms.Label
    Friend WithEvents lbl_SNE As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' A Dim at class level is Private, so these fields are visible only inside this form.
    ''' </summary>
    Dim tipoUR As String
    Dim TIPO As Int16


    Dim estadoTitulo As String
    Dim nuevoEstado As String
    Dim ClaveCatastral As String
    Dim tipoReporte As String
    ''' <summary>
    ''' Field initializers run for each new form, before the constructor body, so every instance
    ''' gets its own ObjTitulo.
    ''' </summary>
    Dim ObjTitulo As New Clas_Titulo
    Dim Titulo As String
    ''' <summary>
    ''' Starts as an empty DataTable with no columns or rows.
    ''' </summary>
    Dim DT_BAJA As New DataTable

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A is optional with a default of 0, so a caller passing only three arguments leaves TIPO at
    ''' 0.
    ''' </summary>
    Public Sub New(ByVal clave As String, ByVal tipoRep As String, ByVal numTitulo As String, Optional ByVal A As Int16 = 0)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ClaveCatastral = clave
        tipoReporte = tipoRep
        Titulo = numTitulo
        TIPO = A
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are freed only on an explicit Dispose, not from a finalizer, where
        ' disposing is false.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
