' Stores the optional object passed in, makes every checked list on the rural tab toggle its check
' with one click, and releases the designer's components when the form is disposed with disposing
' set to True.
Option Explicit On
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Partial Public Class PestañaRural
    Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "

    ''' <summary>
    ''' Obj is optional, so the form can be opened with no object.
    ''' </summary>
    Public Sub New(Optional ByVal Obj As CatModG_Urbano = Nothing)
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Keeps the caller's object in OBJModiGen, which stays Nothing when the constructor gets
        ' no argument.
        OBJModiGen = Obj

        'Agregue cualquier inicialización después de la llamada a InitializeComponent()
        Me.ckl_ServBasicos.CheckOnClick = True
        ' With CheckOnClick set, a single click checks or unchecks an item instead of only
        ' selecting it first.
        Me.ckl_EEstConserv.CheckOnClick = True
        Me.ckl_EEstructura.CheckOnClick = True

        Me.ckl_estruc1.CheckOnClick = True
        Me.ckl_estruc2.CheckOnClick = True
        Me.ckl_estruc3.CheckOnClick = True
        Me.ckl_estruc4.CheckOnClick = True
        Me.ckl_estruc5.CheckOnClick = True
        Me.ckl_estruc6.CheckOnClick = True

        Me.ckl_acab1.CheckOnClick = True
        Me.ckl_acab2.CheckOnClick = True
        Me.ckl_acab3.CheckOnClick = True
        Me.ckl_acab4.CheckOnClick = True
        Me.ckl_acab5.CheckOnClick = True
        Me.ckl_acab6.CheckOnClick = True
        Me.ckl_acab7.CheckOnClick = True
        Me.ckl_acab8.CheckOnClick = True
        Me.ckl_acab9.CheckOnClick = True
        Me.ckl_acab10.CheckOnClick = True

        Me.ckl_inst1.CheckOnClick = True
        Me.ckl_inst2.CheckOnClick = True
        Me.ckl_inst3.CheckOnClick = True

    End Sub

    'Descartar reemplazos del formulario para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, when disposing is True, not on the
        ' finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form's cleanup runs in both cases, after the components.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
