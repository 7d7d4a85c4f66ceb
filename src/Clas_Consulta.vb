' Fills a list control with owner rows from one of two stored-procedure queries, and later maps
' the chosen entry back to that row's first column. llenarlistas must run first: it returns the
' DataTable that SelectIndexChanged then scans. Both methods build each row's display text the
' same way, so changing the format in one means changing it in the other.
Imports System.Data.SqlClient
Imports ManipulaDatos
Imports System.Data
Public Class Clas_Consulta
    Function llenarlistas(ByVal listas As Object, ByVal tipo As String) As DataTable
        Dim i As Int16, oC As New Bdd_Consultas
        Dim odt As New DataTable
        Dim oAdo As New ado
        oAdo.TipoBDD = Nombrebdd
        oAdo.DataSource = servidor
        ' The placeholder goes in first, so list positions sit one ahead of table rows. Any other
        ' tipo adds only this entry and returns Nothing.
        listas.Items.Add("Ninguno")
        If tipo = "C" Then
            odt = oAdo.EjecutaDataTable(oC.sp_BuscaPropietarioC)
            For i = 0 To odt.Rows.Count - 1
                listas.Items.Add(odt.Rows(i).Item(1) & "  " & odt.Rows(i).Item(2))
            Next
            Return odt
        ElseIf tipo = "I" Then
            odt = oAdo.EjecutaDataTable(oC.sp_BuscaPropietarioI)
            For i = 0 To odt.Rows.Count - 1
                listas.Items.Add(odt.Rows(i).Item(1))
            Next
            Return odt
        Else

        End If
    End Function
    Sub SelectIndexChanged(ByVal txt As TextBox, ByVal lst As Object, ByVal dt As DataTable, ByVal Tipo As String)
        Dim i As Int16, Var
        Try
            If Tipo = "C" Then
                For i = 0 To dt.Rows.Count - 1
                    Var = dt.Rows(i).Item(1) & "  " & dt.Rows(i).Item(2)
                    ' A match needs exactly the text built in llenarlistas, here columns 1 and 2
                    ' joined by two spaces. The Ninguno test sits inside the loop, so with an
                    ' empty table the text box is left unchanged.
                    If Var = lst.SelectedItem Then
                        txt.Text = dt.Rows(i).Item(0)
                        Exit For
                    ElseIf lst.SelectedItem = "Ninguno" Then
                        txt.Text = ""
                        Exit For
                    End If
                Next i
            ElseIf Tipo = "I" Then
                For i = 0 To dt.Rows.Count - 1
                    Var = dt.Rows(i).Item(1)
                    If Var = lst.SelectedItem Then
                        txt.Text = dt.Rows(i).Item(0)
                        Exit For
                    ElseIf lst.SelectedItem = "Ninguno" Then
                        txt.Text = ""
                        Exit For
                    End If
                Next i
            End If
        Catch ex As Exception
            txt.Text = "-"
        End Try
    End Sub

End Class
