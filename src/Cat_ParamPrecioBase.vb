''' <summary>
''' Precio base del m2 de terreno urbano por zona, sector y manzana de cada parroquia; lo lee la
''' valoración urbana (Bdd_ValoracionUrb.sp_VBPrecioBase).
''' </summary>
Public Class Cat_ParamPrecioBase
    Private objParam As New Clas_ParamGenerales
    Private bdd As New Bdd_Parametros
    Private dtPrecios As DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Lista las parroquias del cantón; elegir una carga sus precios en la grilla.
    ''' </summary>
    Private Sub Cat_ParamPrecioBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim crep As New Clas_ColumnStyle
        Dim ts As New DataGridTableStyle
        ts.MappingName = "PrecioBase"
        ' La parroquia (columna 0) no se muestra; las filas nuevas toman la elegida.
        crep.tipo = 1
        ts.GridColumnStyles.Add(crep.Columnavalida("PreBa_Zona", "Zona", 100, "", 2, 2))
        ts.GridColumnStyles.Add(crep.Columnavalida("PreBa_Sector", "Sector", 100, "", 2, 2))
        ts.GridColumnStyles.Add(crep.Columnavalida("PreBa_Manzana", "Manzana", 100, "", 2, 2))
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columnavalida("PreBa_Valor", "Valor m2", 120, "n2", 1, 20))
        ts.AllowSorting = False
        Dtg_PrecioBase.TableStyles.Add(ts)

        objParam.LlenarLista(lst_parroquia, objParam.Consultar(bdd.sp_cargarparroquia(DP, 6), DP, 6))
        AsignarEventos(Me)
        AddHandler Uc_CabeceraP1.btn_buscar.Click, AddressOf buscar
    End Sub

    Private Sub lst_parroquia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst_parroquia.SelectedIndexChanged
        buscar(sender, e)
    End Sub

    ''' <summary>
    ''' Vuelve a leer de la base los precios de la parroquia elegida, sin los cambios no grabados.
    ''' </summary>
    Private Sub buscar(ByVal sender As Object, ByVal e As EventArgs)
        If lst_parroquia.SelectedValue Is Nothing OrElse TypeOf lst_parroquia.SelectedValue Is DataRowView Then Return
        dtPrecios = objParam.Consultar(bdd.sp_consultar_PrecioBase, lst_parroquia.SelectedValue)
        dtPrecios.TableName = "PrecioBase"
        dtPrecios.Columns(0).DefaultValue = lst_parroquia.SelectedValue
        Dtg_PrecioBase.DataSource = dtPrecios
    End Sub

    Private Sub nuevo(ByVal sender As Object, ByVal e As EventArgs)
        If Not dtPrecios Is Nothing Then objParam.AgregarFila(Dtg_PrecioBase)
    End Sub

    Private Sub eliminar(ByVal sender As Object, ByVal e As EventArgs)
        If Not dtPrecios Is Nothing Then objParam.QuitarFila(Dtg_PrecioBase, "")
    End Sub

    ''' <summary>
    ''' Graba las manzanas nuevas, cambiadas y quitadas de la parroquia y las deja en la pista de
    ''' auditoría.
    ''' </summary>
    Private Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        Try
            objParam.GrabarCambios(dtPrecios, 4, 5, bdd.sp_PrecioBase, "", Nothing, "Parámetros Precio Base")
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub

End Class
