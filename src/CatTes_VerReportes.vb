' Shows a Crystal Reports viewer whose content depends on the report code given to the
' constructor. On load, each code either calls a Clas_Titulo report method or only adjusts the
' viewer toolbar. Two specific engine error IDs are turned into messages. The exit button closes
' the form and reopens the calling form modally.
Imports System.Windows.Forms

Public Class CatTes_VerReportes
    ''' <summary>
    ''' When formaLlama is Nothing, closing this form reopens nothing.
    ''' </summary>
    Dim formaLlama As Form
    Dim tipoRep As String
    ''' <summary>
    ''' Callers must set PredioUR after construction and before the form loads, because every report
    ''' call in Load reads it.
    ''' </summary>
    Public PredioUR As String   'PARA IMPRIMIR DESDE EL ZOOM DE TITULOS

    Public Sub New(ByVal rep As String, Optional ByVal frm As System.Windows.Forms.Form = Nothing)
        Me.InitializeComponent()
        tipoRep = rep
        formaLlama = frm
    End Sub

    Private Sub crv_Diario_HandleException(ByVal source As Object, ByVal e As CrystalDecisions.Windows.Forms.ExceptionEventArgs) Handles crv_Diario.HandleException
        ' Other exception types and other ErrorIDs leave Handled false, so the viewer applies its
        ' default error handling to them.
        If TypeOf e.Exception Is CrystalDecisions.CrystalReports.Engine.EngineException Then
            Dim _engineException As CrystalDecisions.CrystalReports.Engine.EngineException = DirectCast(e.Exception, CrystalDecisions.CrystalReports.Engine.EngineException)
            If (_engineException.ErrorID = 5888) Then
                e.Handled = True
                MessageBox.Show("An error has occurred while connecting to the " + "database.")
            ElseIf (_engineException.ErrorID = 6144) Then
                e.Handled = True
                MessageBox.Show("Incorrect Logon Parameters. Check your user " + "name and password.")
            End If
        End If
    End Sub

    Private Sub CatTes_RepDiario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'DEVUELVE EL REPORTE DE CADA PRUDUCTO
        Dim Clatitu As Clas_Titulo
        Dim CladiarioCaja As Clas_Titulo
        Dim ClaBajas As Clas_Titulo
        Try
            ' The _D and _G codes share a branch, and tipoRep itself is passed on so the report
            ' method can tell them apart.
            Select Case tipoRep
                Case "DIARIO_IMP"
                    Clatitu = New Clas_Titulo
                    crv_Diario.ReportSource = Clatitu.fnc_EjecutaRepDiarioCaja(PredioUR, DP, Nothing, Nothing, Nothing)
                    crv_Diario.Zoom(1)
                Case "DIARIO_GRL"

                Case "DIARIO_TDS_D", "DIARIO_TDS_G"
                    'TODOS LAS OFICINAS A LA VEZ, ES EL REPORTE GENERAL
                    CladiarioCaja = New Clas_Titulo
                    ' If perfil is neither Recaudador nor Tesorería, no ReportSource is assigned
                    ' and the viewer stays empty.
                    If perfil = "Recaudador" Then
                        crv_Diario.ReportSource = CladiarioCaja.EjecutaRepDiarioTodosCaja(PredioUR, tipoRep)
                        crv_Diario.Zoom(1)
                    ElseIf perfil = "Tesorería" Then
                        crv_Diario.ReportSource = CladiarioCaja.EjecutaRepDiarioTodos(PredioUR, tipoRep)
                        crv_Diario.Zoom(1)
                    End If
                Case "BAJAS_D", "BAJAS_G"
                    ClaBajas = New Clas_Titulo
                    crv_Diario.ReportSource = ClaBajas.EjecutaBajas(PredioUR, tipoRep)
                    crv_Diario.Zoom(1)
                Case "ZOOM_TIT"
                    ' ZOOM_TIT assigns no report here. It only hides the export, print and zoom
                    ' buttons and shows a label explaining how to go back.
                    crv_Diario.ShowExportButton = False
                    crv_Diario.ShowPrintButton = False
                    crv_Diario.ShowZoomButton = False
                    MsjWin.AddIcon(Me)
                    Me.lbl_zoomTit.Visible = True
                    Me.lbl_zoomTit.Text = "Para volver a la pantalla anterior, presione el botón SALIR..."
                Case "PISTAS"
                    crv_Diario.ShowExportButton = False

            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btn_salir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Try
            Me.Close()
            Me.lbl_zoomTit.Visible = False
            ' The caller is shown with ShowDialog, so it reopens modally once this form has
            ' closed.
            If Not formaLlama Is Nothing Then formaLlama.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

End Class
