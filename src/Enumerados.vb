''' <summary>
''' Alineación del contenido de una columna de grilla, como la pasa Cat_resumenEdif a
''' Clas_ColumnStyle (un HorizontalAlignment).
''' </summary>
Namespace Enumerados
    Public Enum DataGridContentAlignment
        TopCenter = HorizontalAlignment.Center
    End Enum
End Namespace
