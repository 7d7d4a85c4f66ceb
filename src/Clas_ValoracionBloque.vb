Imports System.Windows.Forms
Imports System.Data.OleDb
Imports ManipulaDatos
''' <summary>
''' Each instance builds its own helper objects, grids and tables on construction, so no state is
''' shared between instances.
''' </summary>
Public Class Clas_ValoracionBloque
    Private Objval As New Clas_ValoracionU
    Private Objmodi As New Clas_ModificacionUrbano
    Private MODIFICAR As New Clas_ModificacionRural
    ''''''''''VARIABLES DE VALORACION'''''''''''''''''
    Private txt_AreaTotal As New TextBox
    Private txt_AreaConst As New TextBox
    Private txt_FrentePrincipal As New TextBox
    Private txt_FondoRelativo As New TextBox
    Private txt_FactorFf As New TextBox
    ''' <summary>
    ''' Fields declared without New, like this one and the con connection, stay Nothing until
    ''' assigned; reading them first throws NullReferenceException.
    ''' </summary>
    Private DT_AreasCons As DataTable
    Private txt_NBloques As New TextBox
    Private dtg_Bloques As New DataGrid

    Public dtBloques As New DataTable

    Private DtValTerr As DataTable
    Private DtValIS As DataTable
    Private DtEdificacion As DataTable
    Private RdtOtrasInver As DataTable
    Private dtg_OtrasInver As New DataGrid
    Private gridInOInv As Int16
    Private dtg_Rterreno As New DataGrid
    Private dtg_Cultivos As New DataGrid
    Private dtg_ObrasInternas As New DataGrid
    Private txt_RTotalSup As New TextBox
    Private txt_MCTotalSup As New TextBox
    Private RdtTerreno As New DataTable
    Private RdtCultivos As New DataTable
    Private RdtObrasInt As New DataTable

    Private gridIni As Int16
    Private gridInMC As Int16
    Private gridInOI As Int16

    ''' <summary>
    ''' Stays Nothing until the caller sets it.
    ''' </summary>
    Public ClaveCatastral As String
    Private con As ado
    Private Objsp As New Bdd_ValoracionUrb
    Private VAL_RURAL As New Clas_ValoracionRural


End Class
