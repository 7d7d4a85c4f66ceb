' A combo box that swallows WM_KEYUP window messages, so the base control never handles key
' releases; all other messages pass through.
Imports System.Windows.Forms

Public Class ComboSinKeyUp
    Inherits ComboBox

    Private WM_KEYUP As Integer = &H101

    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_KEYUP Then

        Else
            MyBase.WndProc(m)
        End If
    End Sub

End Class
