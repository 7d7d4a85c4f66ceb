Imports ManipulaDatos

''' <summary>
''' Maneja la lista de plantaciones perennes, sus grupos y la matriz de crecimiento, producción y
''' decrecimiento de Cat_Plantaciones, y la graba en CONSERV_CULTIVOS. La lista y la matriz se
''' manejan como las forestales.
''' </summary>
Public Class Clas_Plantaciones
    Inherits Clas_Forestal

    ''' <summary>
    ''' ConCu_Tipo de cada valor, en el orden de las columnas 2 a 4 de la matriz.
    ''' </summary>
    Public Shared ReadOnly TiposConservacion() As String = {"Crecimiento", "Produccion", "Decrecimiento"}

    ''' <summary>
    ''' Matriz que graba Guardar_Plantaciones: código, descripción y sus tres valores.
    ''' </summary>
    Public DTplantacionesIng As DataTable
    ' Filas que tenía la matriz al cargarse y si se le agregaron otras; las fija Cat_Plantaciones
    ' antes de grabar. Guardar_Plantaciones reescribe la matriz entera y no las necesita.
    Public indi As Integer
    Public nuevasfilas As Boolean

    Public Overrides Function llenarlistas(ByVal lista As CheckedListBox) As DataTable
        Return Listar(lista, New Bdd_Parametros().sp_listas_plantacion(False))
    End Function

    ''' <summary>
    ''' Llena el combo con los grupos de plantaciones bajo codigoPadre ("" los de primer nivel) y
    ''' devuelve su tabla (descripción, código).
    ''' </summary>
    Public Function llenarCmb_descripcion(ByVal combo As ComboBox, ByVal codigoPadre As String) As DataTable
        Dim con As New ado
        Dim dt As DataTable
        con.TipoBDD = Nombrebdd
        con.DataSource = servidor
        con.agregaParametro("@padre", OleDb.OleDbType.VarChar, codigoPadre)
        dt = con.EjecutaDataTable(New Bdd_Parametros().sp_grupos_plantacion)
        combo.Items.Clear()
        combo.Text = ""
        For Each fila As DataRow In dt.Rows
            combo.Items.Add(fila(0))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Llena el combo con los subgrupos del grupo elegido.
    ''' </summary>
    Public Function llenarCmb_codpadre1(ByVal codigo As Object, ByVal combo As ComboBox) As DataTable
        Return llenarCmb_descripcion(combo, CStr(codigo))
    End Function

    Public Function llenarDTPlantaciones(ByVal lista As CheckedListBox, ByVal especies As DataTable, ByVal matriz As DataTable) As DataRow
        Return llenarDTForestal(lista, especies, matriz)
    End Function

    Public Function BorrarDTPlantaciones(ByVal lista As CheckedListBox, ByVal matriz As DataTable) As DataTable
        Return BorrarDTForestal(lista, matriz)
    End Function

    ''' <summary>
    ''' Reescribe en CONSERV_CULTIVOS los valores de las especies de la lista con la matriz
    ''' DTplantacionesIng, en una transacción: una fila por especie y tipo de valor.
    ''' </summary>
    Public Sub Guardar_Plantaciones()
        Dim bdd As New Bdd_Parametros
        Dim lote As New ArrayList
        lote.Add(New Object() {bdd.sp_borrar_valoresplantacion(False)})
        For Each fila As DataRow In DTplantacionesIng.Rows
            For j As Integer = 0 To TiposConservacion.Length - 1
                lote.Add(New Object() {bdd.sp_grabar_plantacion, fila(0), TiposConservacion(j), CDbl(DatoACero(fila(j + 2)))})
            Next
        Next
        Call New Clas_ParamGenerales().EjecutarTransaccion(lote)
    End Sub

End Class
