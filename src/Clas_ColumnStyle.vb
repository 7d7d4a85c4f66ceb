''' <summary>
''' Arma los estilos de columna que las pantallas agregan a las grillas (DataGrid / CustomGrid):
''' encabezado, campo, ancho, alineación, colores, formato, solo lectura y validación.
''' </summary>
Public Class Clas_ColumnStyle

    ''' <summary>
    ''' Validación de Columnavalida: 1 = solo enteros; otro valor admite decimales.
    ''' </summary>
    Public tipo As Integer

    ''' <summary>
    ''' Columna de texto de solo lectura con colores de fondo y de letra.
    ''' </summary>
    Public Function Columna(ByVal campo As String, ByVal encabezado As String, ByVal ancho As Integer, _
                            ByVal fondo As Brush, ByVal letra As Brush, ByVal alineacion As HorizontalAlignment) As DataGridColumnStyle
        Return Columnaformat(campo, encabezado, ancho, fondo, letra, "", alineacion)
    End Function

    ''' <summary>
    ''' Como Columna, con formato de presentación (por ejemplo "n2").
    ''' </summary>
    Public Function Columnaformat(ByVal campo As String, ByVal encabezado As String, ByVal ancho As Integer, _
                                  ByVal fondo As Brush, ByVal letra As Brush, ByVal formato As String, ByVal alineacion As HorizontalAlignment) As DataGridColumnStyle
        Dim col As New ColumnaTexto
        col.Fondo = fondo
        col.Letra = letra
        col.Format = formato
        col.ReadOnly = True
        Return Preparar(col, campo, encabezado, ancho, alineacion)
    End Function

    ''' <summary>
    ''' Columna de casillas; soloLectura la deja sin edición.
    ''' </summary>
    Public Function ColumnaBool(ByVal campo As String, ByVal encabezado As String, ByVal ancho As Integer, _
                                ByVal fondo As Brush, ByVal letra As Brush, ByVal soloLectura As Boolean) As DataGridColumnStyle
        Dim col As New ColumnaCasilla
        col.Fondo = fondo
        col.Letra = letra
        col.AllowNull = False
        col.ReadOnly = soloLectura
        Return Preparar(col, campo, encabezado, ancho, HorizontalAlignment.Center)
    End Function

    ''' <summary>
    ''' Columna de texto editable.
    ''' </summary>
    Public Function ColumnaEscritura(ByVal campo As String, ByVal encabezado As String, ByVal ancho As Integer, ByVal alineacion As HorizontalAlignment) As DataGridColumnStyle
        Return Preparar(New DataGridTextBoxColumn, campo, encabezado, ancho, alineacion)
    End Function

    ''' <summary>
    ''' Columna editable para valores numéricos: formato, largo máximo y solo dígitos y separador
    ''' decimal (sin decimales cuando tipo = 1).
    ''' </summary>
    Public Function Columnavalida(ByVal campo As String, ByVal encabezado As String, ByVal ancho As Integer, _
                                  ByVal formato As String, ByVal alineacion As HorizontalAlignment, ByVal largo As Integer) As DataGridColumnStyle
        Dim col As New DataGridTextBoxColumn
        col.Format = formato
        col.TextBox.MaxLength = largo
        AddHandler col.TextBox.KeyPress, AddressOf ValidarNumero
        Return Preparar(col, campo, encabezado, ancho, alineacion)
    End Function

    Private Function Preparar(ByVal col As DataGridColumnStyle, ByVal campo As String, ByVal encabezado As String, _
                              ByVal ancho As Integer, ByVal alineacion As HorizontalAlignment) As DataGridColumnStyle
        col.MappingName = campo
        col.HeaderText = encabezado
        col.Width = ancho
        col.Alignment = alineacion
        col.NullText = ""
        Return col
    End Function

    Private Sub ValidarNumero(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then Exit Sub
        If tipo <> 1 And (e.KeyChar = "."c Or e.KeyChar = ","c) Then Exit Sub
        e.Handled = True
    End Sub

    ' Columna de texto que pinta con sus propios colores
    Private Class ColumnaTexto
        Inherits DataGridTextBoxColumn
        Public Fondo, Letra As Brush
        Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, _
                                      ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
            MyBase.Paint(g, bounds, source, rowNum, Elegir(Me, rowNum, Fondo, backBrush), Elegir(Me, rowNum, Letra, foreBrush), alignToRight)
        End Sub
    End Class

    ' Columna de casillas que pinta con sus propios colores
    Private Class ColumnaCasilla
        Inherits DataGridBoolColumn
        Public Fondo, Letra As Brush
        Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, _
                                      ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
            MyBase.Paint(g, bounds, source, rowNum, Elegir(Me, rowNum, Fondo, backBrush), Elegir(Me, rowNum, Letra, foreBrush), alignToRight)
        End Sub
    End Class

    ' Los colores propios, salvo en la fila seleccionada
    Private Shared Function Elegir(ByVal col As DataGridColumnStyle, ByVal fila As Integer, ByVal propio As Brush, ByVal dado As Brush) As Brush
        Dim grilla As DataGrid = Nothing
        If col.DataGridTableStyle IsNot Nothing Then grilla = col.DataGridTableStyle.DataGrid
        If propio Is Nothing OrElse (grilla IsNot Nothing AndAlso grilla.IsSelected(fila)) Then Return dado
        Return propio
    End Function

End Class
