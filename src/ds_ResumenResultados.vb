''' <summary>
''' Datos del cuadro resumen de resultados para Crp_ResResultados: una fila en la tabla Resumen
''' con los valores de la pantalla en el orden en que CatRep_ResumenResultados los pone (la
''' columna Logo lleva los bytes de la imagen del municipio).
''' </summary>
Public Class ds_ResumenResultados
    Inherits Global.System.Data.DataSet

    Public ReadOnly Resumen As New ResumenDataTable

    Public Sub New()
        MyBase.New("ds_ResumenResultados")
        Me.Tables.Add(Resumen)
    End Sub

    Public Class ResumenDataTable
        Inherits Global.System.Data.DataTable

        Private Shared ReadOnly Columnas() As String = {"NumPredios", "ValoresPredios", "ValoresBomberos", "ServAdministrativos", _
            "OtrosImpuestos", "ProyeccionTotal", "ExentosRBU", "ExentosAncianos", "OtrasExenciones", "TotalExenciones", "NoExentos", _
            "Num0_5", "Num5_10", "Num10_20", "Num20_30", "Num30_40", "Num40_50", "Num50_60", "Num60_70", "Num70_80", "Num80_90", _
            "Num90_100", "Num100_200", "Num200_300", "Num300_400", "Num400", "ValorPromedio", "Logo", "TipoPredio", _
            "Porc0_5", "Porc5_10", "Porc10_20", "Porc20_30", "Porc30_40", "Porc40_50", "Porc50_60", "Porc60_70", "Porc70_80", _
            "Porc80_90", "Porc90_100", "Porc100_200", "Porc200_300", "Porc300_400", "Porc400"}

        Public Sub New()
            MyBase.New("Resumen")
            For Each columna As String In Columnas
                Me.Columns.Add(columna, If(columna = "Logo", GetType(Byte()), GetType(String)))
            Next
        End Sub

        Public Sub AddResumenRow(ByVal row As Global.System.Data.DataRow)
            Me.Rows.Add(row)
        End Sub
    End Class

End Class
