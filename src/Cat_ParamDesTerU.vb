''' <summary>
''' Descripción del terreno (DESC_TERRENO) e infraestructura y servicios (INFRA_SERV) de los
''' predios urbanos: los rubros de cada grupo de la ficha con su coeficiente.
''' </summary>
Public Class Cat_ParamDesTerU
    Private Objlista As New Clas_ParamGenerales
    Private bdd As New Bdd_Parametros
    ''' <summary>
    ''' Grupos de la ficha urbana: tabla ("T" terreno, "I" infraestructura), código y nombre.
    ''' </summary>
    Private Shared ReadOnly Grupos(,) As String = { _
        {"T", "01", "OCUPACIÓN"}, {"T", "02", "CARACTERÍSTICAS DEL SUELO"}, {"T", "03", "TOPOGRAFÍA"}, _
        {"T", "04", "LOCALIZACIÓN EN LA MANZANA"}, {"T", "05", "FORMA"}, _
        {"I", "0101", "VÍAS: USO"}, {"I", "0102", "VÍAS: MATERIAL"}, {"I", "02", "ENERGÍA ELÉCTRICA"}, _
        {"I", "03", "AGUA POTABLE"}, {"I", "04", "ALCANTARILLADO"}, {"I", "05", "OTROS SERVICIOS"}}

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Cat_ParamDesTerU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim micolumna As New Clas_ColumnStyle
        Dim ts As New DataGridTableStyle
        ts.MappingName = "DescTerrenoU"
        ts.GridColumnStyles.Add(micolumna.ColumnaEscritura("Descripcion", "  Descripción", 300, 0))
        ts.GridColumnStyles.Add(micolumna.Columnavalida("Valor", "Valor", 120, "n4", 1, 20))
        ts.AllowSorting = False
        Dtg_Valores.TableStyles.Add(ts)
        For i As Integer = 0 To Grupos.GetLength(0) - 1
            lst_grupo.Items.Add(If(Grupos(i, 0) = "T", "TERRENO  ", "SERVICIOS  ") & Grupos(i, 1) & "  " & Grupos(i, 2))
        Next
        lst_grupo.SelectedIndex = 0
        AsignarEventos(Me)
        AddHandler Uc_CabeceraP1.btn_buscar.Click, AddressOf buscar
    End Sub

    Private Sub lst_grupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_grupo.SelectedIndexChanged
        buscar(sender, e)
    End Sub

    ''' <summary>
    ''' Vuelve a leer de la base los rubros del grupo elegido, sin los cambios no grabados.
    ''' </summary>
    Private Sub buscar(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = lst_grupo.SelectedIndex
        Dim dt As New DataTable("DescTerrenoU")
        dt.Columns.Add("codigo", GetType(String))
        dt.Columns.Add("Descripcion", GetType(String))
        dt.Columns.Add("Valor", GetType(Decimal))
        If Grupos(i, 0) = "T" Then
            Objlista.pasargrid(dt, Objlista.llenargridterren(Dtg_Valores, Grupos(i, 1), "U"))
        Else
            Objlista.pasargrid(dt, Objlista.llenargridinfra(Dtg_Valores, Grupos(i, 1), "U"))
        End If
        Dtg_Valores.DataSource = dt
    End Sub

    Private Sub nuevo(ByVal sender As Object, ByVal e As EventArgs)
        Objlista.AgregarFila(Dtg_Valores)
    End Sub

    Private Sub eliminar(ByVal sender As Object, ByVal e As EventArgs)
        Objlista.QuitarFila(Dtg_Valores, bdd.sp_DescTerreno(Grupos(lst_grupo.SelectedIndex, 0))(4))
    End Sub

    ''' <summary>
    ''' Graba los rubros nuevos (código siguiente del grupo), cambiados y quitados, y los deja en
    ''' la pista de auditoría.
    ''' </summary>
    Private Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = lst_grupo.SelectedIndex
        Try
            Objlista.GrabarCambios(CType(Dtg_Valores.DataSource, DataTable), 1, 3, bdd.sp_DescTerreno(Grupos(i, 0)), Grupos(i, 1), _
                                   New Object() {Grupos(i, 1), "U"}, "Parámetros Terreno Urbano")
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub

End Class
