''' <summary>
''' Reversibly shifts text with a repeating key: Encriptar adds each key character's code to the
''' text character's code and DesEncriptar subtracts it, both through ConvertirClave with an action
''' flag. The metodo argument picks the key, and an empty key falls back to the m_sClave field.
''' </summary>
Public Class Clas_encriptar
    Private m_sOriginal As String
    Private m_sClave As String
    Const mc_sClave As String = "123456"
    Private m_RaiseError As Boolean

    Private Function ConvertirClave(sOriginal As String, sclave As String, vAccion As String) As String
        Dim iNumASC As Long, iNumCLAVE As Long
        Dim iNumTEMP As Long, lIndice As Long, i As Long
        Dim j As Long, k As Long, vClave As String
        Try
            ' Empty arguments fall back to the m_sOriginal and m_sClave fields. The Ascii_1_5
            ' method and any unmatched metodo pass an empty key, so they reach this fallback.
            If Len(sOriginal) = 0 Then sOriginal = m_sOriginal
            If Len(sclave) = 0 Then sclave = m_sClave
            k = Len(sOriginal)
            j = Len(sclave)
            vClave = Space(k)
            lIndice = 0
            For i = 1 To k
                lIndice = lIndice + 1
                ' The key repeats across the text: with a 3-character key, text positions 1 to 5
                ' use key positions 1, 2, 3, 1, 2.
                If lIndice > j Then lIndice = 1
                iNumASC = Asc(Mid$(sOriginal, i, 1))
                iNumCLAVE = Asc(Mid$(sclave, lIndice, 1))
                If vAccion = "E" Then
                    iNumTEMP = iNumASC + iNumCLAVE
                    ' Wraps by 255: 200 + 100 = 300 becomes 45, and decrypting gives 45 - 100 =
                    ' -55, which adds 255 back to return 200.
                    If iNumTEMP > 255 Then iNumTEMP = iNumTEMP - 255
                Else
                    iNumTEMP = iNumASC - iNumCLAVE
                    If iNumTEMP < 0 Then iNumTEMP = iNumTEMP + 255
                End If
                Mid(vClave, i, 1) = Chr(iNumTEMP)
            Next i
            Return vClave
        Catch ex As Exception
            Throw
        End Try
    End Function
    Function DesEncriptar(sOriginal As String, Optional metodo As String = "0") As String
        Dim sPasw As String
        Dim Res As String
        Try
            Select Case metodo
                Case "C", "0"
                    sPasw = "CLAVE_PRIVADA"
                Case "Ascii_1_5", "1"
                    sPasw = ""
                Case "Ascii_251_255", "2"
                    sPasw = Chr(251) & Chr(252) & Chr(253) & Chr(254) & Chr(255)
                Case Else

            End Select
            Res = ConvertirClave(sOriginal, sPasw, "D")
            Return Res
        Catch ex As Exception
            ' After showing the message the function ends without Return, so the caller gets
            ' Nothing.
            MsgBox(ex.Message & vbCrLf & "No se pudo desproteger el texto", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End Try
    End Function
    Function Encriptar(sOriginal As String, Optional metodo As String = "0") As String
        Dim sPasw As String
        Dim Res As String
        Try
            Select Case metodo
                Case "C", "0"
                    sPasw = "CLAVE_PRIVADA"
                Case "Ascii_1_5", "1"
                    sPasw = ""
                Case "Ascii_251_255", "2"
                    sPasw = Chr(251) & Chr(252) & Chr(253) & Chr(254) & Chr(255)
                Case Else

            End Select
            Res = ConvertirClave(sOriginal, sPasw, "E")
            Return Res
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "No se pudo proteger el texto", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
        End Try
    End Function
End Class
