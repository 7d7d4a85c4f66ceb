''' <summary>
''' Rubros de edificación de cada bloque. La tabla de la ficha (DtEdificacion) lleva una fila por
''' rubro: codigo, nombre, coeficiente, bloque y nombreLista (el texto del elemento de la lista o
''' el número escrito). Los catálogos vienen de Clas_UrbanoRural.llenarlistas: código, ficha,
''' descripción, coeficiente y código padre.
''' </summary>
Public Class Clas_Edificacion

    ' Rubros de las características generales que todo bloque necesita: estructura, edad,
    ' estado de conservación y número de pisos.
    Private ReadOnly RubrosObligatorios() As String = {"0101", "0102", "0103", "0105"}

    ''' <summary>
    ''' Fila del elemento elegido de una lista de una sola opción (estructura, estado) para el
    ''' bloque; Nothing si quedó desmarcado.
    ''' </summary>
    Public Function llenarDTEdificacion(ByVal ckl As CheckedListBox, ByVal catalogo As DataTable, _
                                        ByVal dtEdif As DataTable, ByVal bloque As String) As DataRow
        If ckl.SelectedIndex < 0 OrElse Not ckl.GetItemChecked(ckl.SelectedIndex) Then Return Nothing
        Return NuevaFila(dtEdif, catalogo.Rows(ckl.SelectedIndex), bloque, ckl.SelectedItem)
    End Function

    ''' <summary>
    ''' Rubro de las listas de varias opciones: marcado devuelve su fila nueva; desmarcado quita
    ''' la del bloque y devuelve Nothing. otros reúne los catálogos de la sección.
    ''' </summary>
    Public Function LLenarEdificacion(ByVal ckl As CheckedListBox, ByVal otros As DataTable, ByVal dtEdif As DataTable, _
                                      ByVal bloque As String, ByVal seccion As String, ByVal grupo As String) As DataRow
        Dim fila As DataRow = FilaCatalogo(otros, grupo, CStr(ckl.SelectedItem))
        If fila Is Nothing Then Return Nothing
        For i As Integer = dtEdif.Rows.Count - 1 To 0 Step -1
            If CStr(dtEdif.Rows(i)(0)) = CStr(fila(0)) And CStr(dtEdif.Rows(i)(3)) = bloque Then dtEdif.Rows.RemoveAt(i)
        Next
        If Not ckl.GetItemChecked(ckl.SelectedIndex) Then Return Nothing
        Return NuevaFila(dtEdif, fila, bloque, ckl.SelectedItem)
    End Function

    ''' <summary>
    ''' Quita del bloque las filas del grupo (p. ej. "0101") antes de grabar la nueva elección;
    ''' sin elemento seleccionado (la lista se limpió) no hay elección nueva y nada se quita.
    ''' </summary>
    Public Function BorrarDTedificacion(ByVal ckl As CheckedListBox, ByVal dtEdif As DataTable, _
                                        ByVal bloque As String, ByVal grupo As String) As DataTable
        If ckl.SelectedIndex >= 0 Then borrarEdificacionColumPared(grupo, dtEdif, bloque)
        Return dtEdif
    End Function

    ''' <summary>
    ''' Quita del bloque la fila de ese código exacto (p. ej. "7777", el porcentaje a reparar).
    ''' </summary>
    Public Function BorrarDTEdificacion3(ByVal dtEdif As DataTable, ByVal bloque As String, ByVal codigo As String) As DataTable
        For i As Integer = dtEdif.Rows.Count - 1 To 0 Step -1
            If CStr(dtEdif.Rows(i)(0)) = codigo And CStr(dtEdif.Rows(i)(3)) = bloque Then dtEdif.Rows.RemoveAt(i)
        Next
        Return dtEdif
    End Function

    ''' <summary>
    ''' Quita del bloque las filas cuyo código empieza por grupo.
    ''' </summary>
    Public Sub borrarEdificacionColumPared(ByVal grupo As String, ByVal dtEdif As DataTable, ByVal bloque As String)
        For i As Integer = dtEdif.Rows.Count - 1 To 0 Step -1
            If CStr(dtEdif.Rows(i)(0)).StartsWith(grupo) And CStr(dtEdif.Rows(i)(3)) = bloque Then dtEdif.Rows.RemoveAt(i)
        Next
    End Sub

    ''' <summary>
    ''' En estructura soportante la pared es la misma columna: el elemento de paredes debe estar
    ''' marcado también en la sección de columnas; si no, se avisa y se desmarca. Sin elemento
    ''' seleccionado (la lista se limpió) no hay pared que comparar.
    ''' </summary>
    Public Function CompararColumnaPared(ByVal paredes As CheckedListBox, ByVal columnas As CheckedListBox, _
                                         ByVal seccion As String, ByVal dtEdif As DataTable) As Boolean
        If paredes.SelectedIndex < 0 Then Return False
        Dim texto As String = Descripcion(CStr(paredes.SelectedItem))
        For Each elemento As Object In columnas.CheckedItems
            If Descripcion(CStr(elemento)) = texto Then Return True
        Next
        MsgBox("En estructura soportante la pared debe ser igual a la columna marcada en " & seccion, MsgBoxStyle.Information)
        paredes.SetItemChecked(paredes.SelectedIndex, False)
        Return False
    End Function

    ''' <summary>
    ''' Pasa a otros las filas de catalogo que aún no tiene y lo devuelve.
    ''' </summary>
    Public Function TableMerge(ByVal catalogo As DataTable, ByVal otros As DataTable, ByVal bloque As String) As DataTable
        For Each fila As DataRow In catalogo.Rows
            If otros.Select("codigo = '" & Replace(CStr(fila(0)), "'", "''") & "'").Length = 0 Then
                otros.Rows.Add(fila(0), fila(1), fila(2), fila(3), fila(4))
            End If
        Next
        Return otros
    End Function

    ''' <summary>
    ''' Muestra en el control lo grabado para el bloque en los rubros que empiezan por grupo: marca
    ''' los elementos de una lista o escribe el valor en una caja.
    ''' </summary>
    Public Sub LLenarListas_Bloque(ByVal dtEdif As DataTable, ByVal grupo As String, ByVal bloque As String, ByVal control As Control)
        For Each fila As DataRow In dtEdif.Rows
            If CStr(fila(0)).StartsWith(grupo) And CStr(fila(3)) = bloque Then
                If TypeOf control Is CheckedListBox Then
                    Dim ckl As CheckedListBox = CType(control, CheckedListBox)
                    Dim i As Integer = ckl.Items.IndexOf(CStr(fila(4)))
                    If i >= 0 Then ckl.SetItemChecked(i, True)
                Else
                    control.Text = CStr(fila(4))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Edad, años de reparación o pisos escritos en txt: elige el rango del catálogo (el último
    ''' cuya descripción empieza por un número no mayor que el escrito), reemplaza la fila del
    ''' bloque y devuelve su código ("" si la caja está vacía o si es una reparación de 0 años: el
    ''' bloque no tiene reparación).
    ''' </summary>
    Public Function años_pisos(ByVal catalogo As DataTable, ByVal dtEdif As DataTable, ByVal txt As TextBox, ByVal bloque As String) As String
        If catalogo.Rows.Count = 0 Then Return ""
        borrarEdificacionColumPared(CStr(catalogo.Rows(0)(4)), dtEdif, bloque)
        If txt.Text.Trim = "" Or (Val(txt.Text) = 0 And CStr(catalogo.Rows(0)(4)) = "0104") Then Return ""
        Dim elegida As DataRow = catalogo.Rows(0)
        For Each fila As DataRow In catalogo.Rows
            If Val(fila(2)) <= Val(txt.Text) Then elegida = fila
        Next
        dtEdif.Rows.Add(NuevaFila(dtEdif, elegida, bloque, txt.Text))
        Return CStr(elegida(0))
    End Function

    ''' <summary>
    ''' True si el bloque tiene estructura, edad, estado de conservación y pisos.
    ''' </summary>
    Public Function ValidarRubrosBloque(ByVal dtEdif As DataTable, ByVal bloque As Object) As Boolean
        If dtEdif Is Nothing Then Return False
        For Each grupo As String In RubrosObligatorios
            Dim hay As Boolean = False
            For Each fila As DataRow In dtEdif.Rows
                If CStr(fila(0)).StartsWith(grupo) And CStr(fila(3)) = CStr(bloque) Then hay = True
            Next
            If Not hay Then Return False
        Next
        Return True
    End Function

    Private Function NuevaFila(ByVal dtEdif As DataTable, ByVal catalogo As DataRow, ByVal bloque As String, ByVal texto As Object) As DataRow
        Dim fila As DataRow = dtEdif.NewRow
        fila(0) = catalogo(0)
        fila(1) = catalogo(2)
        fila(2) = catalogo(3)
        fila(3) = bloque
        fila(4) = texto
        Return fila
    End Function

    ' Fila del catálogo del grupo cuyo elemento de lista es texto.
    Private Function FilaCatalogo(ByVal otros As DataTable, ByVal grupo As String, ByVal texto As String) As DataRow
        For Each fila As DataRow In otros.Rows
            If CStr(fila(4)) = grupo And fila(1) & "  " & fila(2) = texto Then Return fila
        Next
        Return Nothing
    End Function

    ' Texto del elemento sin el código de ficha.
    Private Function Descripcion(ByVal elemento As String) As String
        Return Mid(elemento, InStr(elemento, "  ") + 2)
    End Function
End Class
