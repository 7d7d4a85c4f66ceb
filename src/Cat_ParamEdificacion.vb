''' <summary>
''' Rubros de la edificación por grupo (estructura, acabados, instalaciones, otras inversiones)
''' con su coeficiente urbano y rural (DESC_EDIFICACION); los leen la ficha y la valoración de
''' las edificaciones.
''' </summary>
Public Class Cat_ParamEdificacion
    Private objParam As New Clas_ParamGenerales
    Private bdd As New Bdd_Parametros
    ''' <summary>
    ''' "U" muestra solo el coeficiente urbano, "R" solo el rural y "" los dos.
    ''' </summary>
    Private tipoPredio As String

    Public Sub New(ByVal tipo As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        tipoPredio = tipo
        If tipo = "U" Then Me.Text = "Edificación - Urbano"
        If tipo = "R" Then Me.Text = "Edificación - Rural"
    End Sub

    Private Sub Cat_ParamEdificacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim crep As New Clas_ColumnStyle
        Dim ts As New DataGridTableStyle
        ts.MappingName = "Edificacion"
        ts.GridColumnStyles.Add(crep.Columna("DesEd_Codigo", "Código", 80, Brushes.GhostWhite, Brushes.Navy, 2))
        ts.GridColumnStyles.Add(crep.ColumnaEscritura("DesEd_Descripcion", "Descripción", 220, 0))
        If tipoPredio <> "R" Then
            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columnavalida("DesEd_CoefUrb", "Coef. Urbano", 100, "n4", 1, 20))
        End If
        If tipoPredio <> "U" Then
            crep = New Clas_ColumnStyle
            ts.GridColumnStyles.Add(crep.Columnavalida("DesEd_CoefRur", "Coef. Rural", 100, "n4", 1, 20))
        End If
        ts.AllowSorting = False
        Dtg_Edificacion.TableStyles.Add(ts)

        objParam.LlenarLista(lst_grupo, objParam.Consultar(bdd.sp_grupos_Edificacion))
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
        If lst_grupo.SelectedValue Is Nothing OrElse TypeOf lst_grupo.SelectedValue Is DataRowView Then Return
        Dim dt As DataTable = objParam.Consultar(bdd.sp_consultar_Edificacion, lst_grupo.SelectedValue)
        dt.TableName = "Edificacion"
        Dtg_Edificacion.DataSource = dt
    End Sub

    Private Sub nuevo(ByVal sender As Object, ByVal e As EventArgs)
        If Not Dtg_Edificacion.DataSource Is Nothing Then objParam.AgregarFila(Dtg_Edificacion)
    End Sub

    Private Sub eliminar(ByVal sender As Object, ByVal e As EventArgs)
        If Not Dtg_Edificacion.DataSource Is Nothing Then objParam.QuitarFila(Dtg_Edificacion, bdd.sp_Edificacion()(4))
    End Sub

    ''' <summary>
    ''' Graba los rubros nuevos (código siguiente del grupo), cambiados y quitados, y los deja en
    ''' la pista de auditoría.
    ''' </summary>
    Private Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        Dim grupo As String = CStr(lst_grupo.SelectedValue)
        Try
            objParam.GrabarCambios(CType(Dtg_Edificacion.DataSource, DataTable), 1, 4, bdd.sp_Edificacion, grupo, New Object() {grupo}, "Parámetros Edificación")
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub

End Class
