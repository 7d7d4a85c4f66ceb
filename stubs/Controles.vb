' Sustitutos de controles de terceros: Lybra.Forms.Controls.GradientPanelXP,
' CustomGrid.CustomGrid, FlatTabControl.FlatTabControl y el envoltorio del ActiveX MSMask
' (AxMSMask.AxMaskEdBox). Versiones sencillas escritas a partir de quien las llama, sobre los
' controles de Windows Forms.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Lybra.Forms.Controls

    ' Panel que pinta su fondo con un degradado de dos colores.
    Public Class GradientPanelXP
        Inherits Panel

        Private mColor1 As Color = Color.White
        Private mColor2 As Color = Color.LightSteelBlue
        Private mModo As LinearGradientMode = LinearGradientMode.Vertical

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Property BackColor1() As Color
            Get
                Return mColor1
            End Get
            Set(ByVal value As Color)
                mColor1 = value
                Invalidate()
            End Set
        End Property

        Public Property BackColor2() As Color
            Get
                Return mColor2
            End Get
            Set(ByVal value As Color)
                mColor2 = value
                Invalidate()
            End Set
        End Property

        Public Property Gradient() As LinearGradientMode
            Get
                Return mModo
            End Get
            Set(ByVal value As LinearGradientMode)
                mModo = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            If r.Width > 0 AndAlso r.Height > 0 Then
                Using b As New LinearGradientBrush(r, mColor1, mColor2, mModo)
                    e.Graphics.FillRectangle(b, r)
                End Using
            Else
                MyBase.OnPaintBackground(e)
            End If
        End Sub
    End Class

End Namespace

Namespace CustomGrid

    Public Class CustomGrid
        Inherits DataGrid

        Public Property tipo() As Integer
    End Class

End Namespace

Namespace FlatTabControl

    Public Class FlatTabControl
        Inherits TabControl
    End Class

End Namespace

Namespace AxMSMask

    ' Caja de texto con máscara. CtlText es el texto con literales y marcadores; ClipText, sólo
    ' lo escrito.
    Public Class AxMaskEdBox
        Inherits MaskedTextBox
        Implements ISupportInitialize

        Public Sub New()
            ' La máscara venía guardada en OcxState; el programa sólo usa este control para
            ' fechas dd/mm/aaaa.
            Mask = "00/00/0000"
            PromptChar = "_"c
            TextMaskFormat = MaskFormat.IncludePromptAndLiterals
        End Sub

        Public Property ContainingControl() As ContainerControl
        Public Property OcxState() As AxHost.State

        Public Property CtlText() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public ReadOnly Property ClipText() As String
            Get
                If MaskedTextProvider Is Nothing Then Return Text
                Return MaskedTextProvider.ToString(False, False).Trim()
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
