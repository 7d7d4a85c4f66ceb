' Fills three cascading combo boxes from the DIVISION_POLITICA table, where a code's prefix names
' its parent and its length gives its level: 2 for provinces, 4 for cantons and 6 for parishes, as
' the queries here use them. On load, the province is taken from the first two characters of DP,
' then canton and parroquia2 run in that order, each reading the text box the step before it
' filled. Picking a parish name writes its code into txt_parrq, and typing a six-character code
' there selects the matching name, so the two paths feed each other. Every query reuses the shared
' dt field.
Imports ManipulaDatos
Imports System.Text

Public Class Uc_DivPolitica
    ''' <summary>
    ''' Holds only the latest query result; each method replaces it before reading it.
    ''' </summary>
    Dim dt As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub Div_Politica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DP needs at least two characters, or Substring throws.
        txt_prov.Text = DP.Substring(0, 2)
        provincia(txt_prov.Text)
    End Sub
    Public Sub provincia(ByVal prov As String)
        Dim ban As New ado
        ban.DataSource = servidor
        ban.TipoBDD = Nombrebdd

        dt = New DataTable
        dt = ban.EjecutaDataTable(sp_DivisionPolitica(prov, CShort("2")))
        llenarCombos(cmb_prov, dt)
        ' Throws if the query returned no rows, since index 0 would not exist.
        cmb_prov.SelectedIndex = 0
        canton(txt_prov.Text)
    End Sub

    Public Sub canton(ByVal cant As String)
        Dim ban As New ado
        ban.DataSource = servidor
        ban.TipoBDD = Nombrebdd

        dt = New DataTable
        dt = ban.EjecutaDataTable(sp_DivisionPolitica(cant, CShort("4")))
        llenarCombos(cmb_canton, dt)
        ' The whole DP value becomes the prefix that parroquia2 uses for the parish list.
        txt_canton.Text = DP
        dt = New DataTable
        ' Looks up the name of the four-character code that starts with DP. If DP is longer than
        ' four characters, no such code matches and the parish list is not loaded.
        dt = ban.EjecutaDataTable(sp_DivisionPolitica(txt_canton.Text, 4))
        If dt.Rows.Count > 0 Then
            Try
                cmb_canton.Text = dt.Rows(0).Item(0)
            Catch ex As Exception
            End Try

            parroquia2()
        End If

    End Sub
    Private Sub parroquia2()

        Dim ban As New ado
        ban.DataSource = servidor
        ban.TipoBDD = Nombrebdd

        dt = New DataTable
        dt = ban.EjecutaDataTable(sp_DivisionPolitica(txt_canton.Text, CShort("6")))
        llenarCombos(cmb_parroquia, dt)
        ' Setting index 0 raises SelectedIndexChanged, which writes that parish's code into
        ' txt_parrq.
        cmb_parroquia.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Example: prefix 01 with length 4 returns the names of the four-character codes under 01,
    ''' sorted by code. Single quotes are doubled so they stay inside the literal.
    ''' </summary>
    Function sp_DivisionPolitica(ByVal dp_codigo As String, ByVal tañ As Short) As String
        Dim cadena As New StringBuilder(String.Empty)
        cadena.Append("select DivPo_Nombre from DIVISION_POLITICA ")
        cadena.Append("where DivPo_codigo like " + "'" + Replace(dp_codigo, "'", "''") + "%' and len(DivPo_codigo) = " & tañ)
        cadena.Append(" order by DivPo_codigo")
        Return cadena.ToString
    End Function

    ''' <summary>
    ''' Finds a name's code at a given length, limited to codes under dp_codigo, so a name repeated
    ''' under another parent is not picked.
    ''' </summary>
    Private Function sp_DP_codigo(ByVal dp_nombre As String, ByVal tañ As Short, ByVal dp_codigo As String) As String
        Dim cadena As New StringBuilder(String.Empty)
        cadena.Append("select DivPo_codigo from DIVISION_POLITICA ")
        cadena.Append("where DivPo_nombre = " + "'" + Replace(dp_nombre, "'", "''") + "' and len(DivPo_codigo) = " & tañ)
        cadena.Append(" and DivPo_codigo like " + "'" + Replace(dp_codigo, "'", "''") + "%'")
        Return cadena.ToString
    End Function

    Private Sub cmb_parroquia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_parroquia.SelectedIndexChanged
        Dim ban As New ado
        ban.DataSource = servidor
        ban.TipoBDD = Nombrebdd

        dt = New DataTable
        ' Writing the code to txt_parrq raises TextChanged, so CambioParroquia selects the same
        ' name again.
        dt = ban.EjecutaDataTable(sp_DP_codigo(cmb_parroquia.Text, 6, txt_canton.Text))
        If dt.Rows.Count > 0 Then
            Try
                txt_parrq.Text = dt.Rows(0).Item(0)
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub txt_parrq_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_parrq.KeyUp
        CambioParroquia()
    End Sub

    Private Sub txt_parrq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_parrq.TextChanged
        ' KeyUp and TextChanged both run the lookup, so a single keystroke can query twice.
        CambioParroquia()
    End Sub

    Private Sub txt_parrq_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_parrq.Validated
        ValidarTxttañ(txt_parrq, 6)
    End Sub

    Private Sub CambioParroquia()
        Dim ban As New ado
        If txt_prov.Text <> "" Then
            ' Only a complete six-character code is looked up.
            If Len(txt_parrq.Text) = 6 Then
                Try
                    ban.DataSource = servidor
                    ban.TipoBDD = Nombrebdd

                    dt = New DataTable
                    dt = ban.EjecutaDataTable(sp_DivisionPolitica(txt_parrq.Text, CShort("6")))
                    If dt.Rows.Count > 0 Then
                        cmb_parroquia.Text = dt.Rows(0).Item(0)
                    Else
                        MsgBox("Codigo Equivocado, ingrese un código existente", MsgBoxStyle.Information)
                        ' Resetting the text to the canton code raises TextChanged again.
                        txt_parrq.Text = txt_canton.Text
                        txt_parrq.Select(4, 1)
                        txt_parrq.Focus()
                    End If
                Catch ex As Exception
                    MsgBox("No se pudo consultar la parroquia: " & ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
        End If

    End Sub



    Private Sub llenarCombos(ByVal cmb As ComboBox, ByVal dt As DataTable)
        cmb.Items.Clear()
        ' The parameter dt hides the shared field.
        For i As Short = 0 To dt.Rows.Count - 1
            cmb.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub

    Private Sub txt_parrq_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_parrq.GotFocus
        txt_parrq.Focus()
    End Sub

End Class
