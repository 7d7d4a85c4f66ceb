''' <summary>
''' Runs the daily accounting close for two types in a fixed order, Urbano then Rural, gathering one
''' result line per type and showing them together at the end. For each type it asks
''' Clas_CierreContable whether that type already closed, loads the day's rows, and hands them,
''' along with the status bar and progress bar, to GrabarParteDiario.
''' </summary>
Public Class CatTes_CierreContable

    Public Sub New(ByVal _TIPO As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        TIPO = _TIPO
    End Sub

    ''' <summary>
    ''' Set by the constructor, but the close loop overwrites it with "Urbano" or "Rural" before
    ''' reading it.
    ''' </summary>
    Dim TIPO As String

    Private Sub btn_Cierre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cierre.Click
        Dim Cierre As New Clas_CierreContable
        Dim Dt As DataTable = New DataTable
        Dim Resultado As String = ""

        ' Answering No leaves before any close is attempted.
        If MessageBox.Show("Este proceso se debe efectuar una sola vez al día..." & ControlChars.NewLine & _
            "Desea Continuar?", "Cierre Contable", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
           MessageBoxDefaultButton.Button1, _
           MessageBoxOptions.DefaultDesktopOnly) = DialogResult.No Then Exit Sub

        ' Index 0 is Urbano and 1 is Rural; the Try sits inside the loop, so an error in the
        ' Urbano pass still lets the Rural pass run.
        For i As Short = 0 To 1
            If i = 0 Then
                TIPO = "Urbano"
                stb_Cantidad.Panels(0).Text = "Preparando cierre Urbano"
            ElseIf i = 1 Then
                TIPO = "Rural"
                stb_Cantidad.Panels(0).Text = "Preparando cierre Rural"
            End If
            Try
                pgb_Valorando.Value = 0

                ' The already-closed check receives only the first letter, "U" or "R".
                If Cierre.ConsultarYaCerro(TIPO.Substring(0, 1)) = True Then
                    Resultado += "No se puedo ejecutar el  Cierre " & TIPO & " este proceso ya ha sido cerrado este día" & ControlChars.NewLine
                Else
                    stb_Cantidad.Panels(1).Text = "Cargando Valores...."
                    Dt = Cierre.ConsultaDiario(TIPO)
                    If Dt.Rows.Count > 0 Then
                        pgb_Valorando.Minimum = 0
                        ' The range is zero-based, so 5 rows give 0 to 4.
                        pgb_Valorando.Maximum = Dt.Rows.Count - 1
                        Cierre.GrabarParteDiario(Dt, TIPO, stb_Cantidad, pgb_Valorando, Me, 0)
                        stb_Cantidad.Panels(1).Text = "Proceso listo..."
                        Resultado += "Proceso de Cierre " & TIPO & " ejecutado exitosamente" & ControlChars.NewLine
                    Else
                        Resultado += "No se puedo ejecutar el  Cierre " & TIPO & ", no existen títulos cobrados este día" & ControlChars.NewLine
                        stb_Cantidad.Panels(0).Text = "Proceso finalizado..."
                    End If
                End If


            Catch ex As Exception
                ' A failed type adds no line to Resultado; the error is only shown here.
                MsgBox("Error de cierre: " & ex.ToString)
            End Try
        Next

        stb_Cantidad.Panels(0).Text = "Cierre Urbano y Rural"
        stb_Cantidad.Panels(1).Text = "Proceso listo..."

        MessageBox.Show(Resultado, "Resultados de Cierre Contable", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.Close()
    End Sub

    Private Sub CatTes_CierreContable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
