''' <summary>
''' Tabla de depreciación: factor de la edificación por rango de edad (de desde a hasta
''' inclusive, en años). La sube Subir_Depreciacion al arrancar y la lee la valoración
''' (Bdd_ValoracionUrb.sp_Depreciacion).
''' </summary>
Public Class Cat_ParamDepreciacion
    Private objParam As New Clas_ParamGenerales
    Private bdd As New Bdd_Parametros

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Cat_ParamDepreciacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim crep As New Clas_ColumnStyle
        Dim ts As New DataGridTableStyle
        ts.MappingName = "Depreciacion"
        crep.tipo = 1
        ts.GridColumnStyles.Add(crep.Columnavalida("Dep_EdadDesde", "Desde (años)", 120, "", 2, 4))
        ts.GridColumnStyles.Add(crep.Columnavalida("Dep_EdadHasta", "Hasta (años)", 120, "", 2, 4))
        crep = New Clas_ColumnStyle
        ts.GridColumnStyles.Add(crep.Columnavalida("Dep_Factor", "Factor", 120, "n4", 1, 20))
        ts.AllowSorting = False
        Dtg_Depreciacion.TableStyles.Add(ts)
        buscar(sender, e)
        AsignarEventos(Me)
        AddHandler Uc_CabeceraP1.btn_buscar.Click, AddressOf buscar
    End Sub

    ''' <summary>
    ''' Vuelve a leer la tabla de la base, sin los cambios no grabados.
    ''' </summary>
    Private Sub buscar(ByVal sender As Object, ByVal e As EventArgs)
        Dim dt As DataTable = objParam.Consultar(bdd.sp_consultar_Depreciacion)
        dt.TableName = "Depreciacion"
        Dtg_Depreciacion.DataSource = dt
    End Sub

    Private Sub nuevo(ByVal sender As Object, ByVal e As EventArgs)
        objParam.AgregarFila(Dtg_Depreciacion)
    End Sub

    Private Sub eliminar(ByVal sender As Object, ByVal e As EventArgs)
        objParam.QuitarFila(Dtg_Depreciacion, "")
    End Sub

    Private Sub grabar(ByVal sender As Object, ByVal e As EventArgs)
        Try
            objParam.GrabarCambios(CType(Dtg_Depreciacion.DataSource, DataTable), 1, 3, bdd.sp_Depreciacion, "", Nothing, "Parámetros Depreciación")
            MsgBox("Datos guardados exitosamente", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Los datos no se han guardado.", MsgBoxStyle.Information)
        End Try
    End Sub

End Class
