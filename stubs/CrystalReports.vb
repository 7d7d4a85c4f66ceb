' Sustituto de Crystal Reports para .NET (CrystalDecisions.CrystalReports.Engine, .Shared,
' .ReportSource y .Windows.Forms): una versión sencilla escrita a partir de quien la llama, con
' sólo los miembros que usa el programa. El informe guarda los datos y los parámetros que recibe;
' el visor los muestra en una grilla y PrintToPrinter los escribe como texto en la carpeta temporal.
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Namespace CrystalDecisions.[Shared]

    Public Interface IParameterField
    End Interface

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.[Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private mNombre As String = ""
        ' Datos recibidos con SetDataSource
        Friend Datos As New DataSet("Informe")

        Public Overridable Property ResourceName() As String
            Get
                Return mNombre
            End Get
            Set(ByVal value As String)
                mNombre = value
            End Set
        End Property

        Public ReadOnly Property ReportDefinition() As New ReportDefinition
        Public ReadOnly Property DataDefinition() As New DataDefinition

        ' Acepta un DataSet, una DataTable o una DataView; las tablas sueltas se copian.
        Public Sub SetDataSource(ByVal dataSource As Object)
            If TypeOf dataSource Is DataSet Then
                Datos = CType(dataSource, DataSet)
                Return
            End If
            Datos = New DataSet("Informe")
            If TypeOf dataSource Is DataTable Then
                Datos.Tables.Add(CType(dataSource, DataTable).Copy())
            ElseIf TypeOf dataSource Is DataView Then
                Datos.Tables.Add(CType(dataSource, DataView).ToTable())
            End If
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            ' Any name is accepted and added, and names are matched without regard to case; the
            ' Crystal Reports engine instead throws when the report has no parameter of that name.
            DataDefinition.ParameterFields.Poner(name, val)
        End Sub

        ' Escribe el informe como texto en la carpeta temporal, una vez por copia.
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim nombre As String = Path.GetFileNameWithoutExtension(ResourceName)
            Dim archivo As String = Path.Combine(Path.GetTempPath(), "Informe_" & nombre & "_" & Now.ToString("yyyyMMddHHmmssfff") & ".txt")
            Dim texto As String = ComoTexto()
            ' Only nCopies is used. collated and the page range are ignored, and every copy goes
            ' into one text file, while Crystal Reports sends the chosen pages to the printer. A
            ' count below one still writes one copy.
            Using sw As New StreamWriter(archivo, False, Encoding.UTF8)
                For i As Integer = 1 To Math.Max(nCopies, 1)
                    sw.Write(texto)
                Next
            End Using
        End Sub

        Friend Function ComoTexto() As String
            Dim sb As New StringBuilder
            sb.AppendLine("Informe: " & ResourceName)
            For Each p As ParameterFieldDefinition In DataDefinition.ParameterFields.Lista
                sb.AppendLine(p.Nombre & " = " & Convert.ToString(p.Valor))
            Next
            For Each t As DataTable In Datos.Tables
                sb.AppendLine()
                sb.AppendLine(t.TableName)
                sb.AppendLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    If r.RowState <> DataRowState.Deleted Then
                        sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                    End If
                Next
            Next
            Return sb.ToString()
        End Function

        ' Los datos y los parámetros juntos, para el visor.
        Friend Function ComoDataSet() As DataSet
            Dim ds As DataSet = Datos.Copy()
            Dim par As New DataTable("Parametros")
            par.Columns.Add("Nombre", GetType(String))
            par.Columns.Add("Valor", GetType(String))
            For Each p As ParameterFieldDefinition In DataDefinition.ParameterFields.Lista
                par.Rows.Add(p.Nombre, Convert.ToString(p.Valor))
            Next
            ds.Tables.Add(par)
            Return ds
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields() As New ParameterFieldDefinitions
    End Class

    Public Class ParameterFieldDefinitions
        Friend ReadOnly Lista As New List(Of ParameterFieldDefinition)

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return Lista(index)
            End Get
        End Property

        Friend Sub Poner(ByVal nombre As String, ByVal valor As Object)
            Dim p As ParameterFieldDefinition = Lista.Find(Function(x) String.Equals(x.Nombre, nombre, StringComparison.OrdinalIgnoreCase))
            If p Is Nothing Then
                p = New ParameterFieldDefinition With {.Nombre = nombre}
                Lista.Add(p)
            End If
            p.Valor = valor
        End Sub
    End Class

    Public Class ParameterFieldDefinition
        Implements Global.CrystalDecisions.[Shared].IParameterField
        Friend Nombre As String
        Friend Valor As Object
    End Class

    Public Class ReportDefinition
        ''' <summary>
        ''' Nothing in this stub fills the section list, so any index into Sections throws, whereas
        ''' a real report definition holds the report's sections.
        ''' </summary>
        Public ReadOnly Property Sections() As New Sections
    End Class

    Public Class Sections
        Friend ReadOnly Lista As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Return Lista(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

    Public Class EngineException
        Inherits Exception

        Public ReadOnly Property ErrorID() As Integer

        Friend Sub New(ByVal mensaje As String, ByVal id As Integer)
            MyBase.New(mensaje)
            ErrorID = id
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class ExceptionEventArgs
        Inherits EventArgs

        Public ReadOnly Property Exception() As Exception
        Public Property Handled() As Boolean

        Friend Sub New(ByVal ex As Exception)
            Exception = ex
        End Sub
    End Class

    Public Delegate Sub ExceptionEventHandler(ByVal source As Object, ByVal e As ExceptionEventArgs)

    ' Visor: muestra en una grilla las tablas del informe y sus parámetros.
    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.Control

        Public Event HandleException As ExceptionEventHandler

        Private ReadOnly Grilla As New Global.System.Windows.Forms.DataGrid
        Private mFuente As Object

        Public Sub New()
            Grilla.Dock = Global.System.Windows.Forms.DockStyle.Fill
            Grilla.ReadOnly = True
            Controls.Add(Grilla)
        End Sub

        ''' <summary>
        ''' These display settings are only stored. The viewer has no toolbar or group tree for them
        ''' to affect, unlike the Crystal Reports viewer, where they show or hide those parts.
        ''' </summary>
        Public Property ActiveViewIndex() As Integer
        Public Property DisplayBackgroundEdge() As Boolean = True
        Public Property DisplayGroupTree() As Boolean = True
        Public Property EnableDrillDown() As Boolean = True
        Public Property ShowCloseButton() As Boolean = True
        Public Property ShowExportButton() As Boolean = True
        Public Property ShowGroupTreeButton() As Boolean = True
        Public Property ShowPrintButton() As Boolean = True
        Public Property ShowRefreshButton() As Boolean = True
        Public Property ShowTextSearchButton() As Boolean = True
        Public Property ShowZoomButton() As Boolean = True

        ' Un ReportDocument se muestra; otra fuente (la ruta de un .rpt) no se puede cargar aquí.
        Public Property ReportSource() As Object
            Get
                Return mFuente
            End Get
            Set(ByVal value As Object)
                mFuente = value
                Grilla.DataSource = Nothing
                Grilla.CaptionText = ""
                Dim rep As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, Global.CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If rep IsNot Nothing Then
                    Grilla.CaptionText = rep.ResourceName
                    Grilla.DataSource = rep.ComoDataSet()
                ElseIf value IsNot Nothing Then
                    Dim ex As New Global.CrystalDecisions.CrystalReports.Engine.EngineException("No se puede cargar el informe " & value.ToString(), 0)
                    RaiseEvent HandleException(Me, New ExceptionEventArgs(ex))
                End If
            End Set
        End Property

        ' 1 = ancho de página y 2 = página entera; otro valor es un porcentaje.
        Public Sub Zoom(ByVal zoomLevel As Integer)
            If zoomLevel > 2 Then
                Grilla.Font = New Global.System.Drawing.Font(Font.FontFamily, Font.Size * zoomLevel / 100.0F)
            Else
                Grilla.Font = Font
            End If
        End Sub
    End Class

End Namespace
