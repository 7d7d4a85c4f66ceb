' Sustituto de la interoperabilidad de Microsoft Office Excel y Word
' (Microsoft.Office.Interop.Excel y Microsoft.Office.Interop.Word): una versión sencilla escrita a
' partir de quien la llama, con sólo los miembros que usa el programa. Excel guarda las celdas que
' se escriben y, cuando el libro se muestra (Visible = True), escribe cada hoja como CSV en la
' carpeta temporal, y un libro que se abre toma las celdas de ese CSV; Word lee el documento que
' abre y copia su texto para pegarlo en Excel.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSheetVisibility
        xlSheetVisible = -1
    End Enum

    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum

    Public Enum XlBordersIndex
        xlEdgeLeft = 7
        xlEdgeTop = 8
        xlEdgeBottom = 9
        xlEdgeRight = 10
        xlInsideVertical = 11
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum

    Public Enum XlPageOrientation
        xlLandscape = 2
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Private mVisible As Boolean

        ''' <summary>
        ''' DisplayAlerts and UseSystemSeparators are only stored in this stub and change nothing,
        ''' unlike Excel, which uses them for its prompts and number separators.
        ''' </summary>
        Public Property DisplayAlerts() As Boolean = True
        Public Property UseSystemSeparators() As Boolean = True
        Public ReadOnly Property Workbooks() As Workbooks

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        ' Al mostrarse, los libros se escriben en la carpeta temporal.
        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                ' In this stub, showing the application writes each sheet of every workbook as a
                ' CSV in the temp folder; in Excel, Visible only shows or hides the window.
                If value Then
                    For Each l As Workbook In Workbooks.Lista
                        l.Guardar()
                    Next
                End If
            End Set
        End Property

        Public Sub Quit()
            mVisible = False
            Workbooks.Lista.Clear()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Friend ReadOnly Lista As New List(Of Workbook)
        Private ReadOnly App As Application

        Friend Sub New(ByVal a As Application)
            App = a
        End Sub

        Public Function Add() As Workbook
            Dim l As New Workbook(App)
            Lista.Add(l)
            Return l
        End Function

        ' Un libro con el nombre del archivo; si el archivo existe, su primera hoja toma las celdas
        ' del CSV que escriben estos libros (una fila por línea, campos separados por comas).
        Public Function Open(ByVal Filename As String) As Workbook
            Dim l As Workbook = Add()
            l.Worksheets(1).Name = Path.GetFileNameWithoutExtension(Filename.Substring(Filename.LastIndexOfAny({"\"c, "/"c}) + 1))
            ' A missing file still gives an empty workbook here, whereas Excel's Workbooks.Open
            ' raises an error; an existing file is read only as this stub's own CSV, not as an
            ' Excel workbook.
            If File.Exists(Filename) Then
                Using lector As New Global.Microsoft.VisualBasic.FileIO.TextFieldParser(Filename, Encoding.UTF8)
                    lector.SetDelimiters(",")
                    lector.HasFieldsEnclosedInQuotes = True
                    Dim fila As Integer = 0
                    While Not lector.EndOfData
                        Dim campos() As String = lector.ReadFields()
                        fila += 1
                        For c As Integer = 0 To campos.Length - 1
                            If campos(c) <> "" Then l.Worksheets(1).Celdas((fila, c + 1)) = campos(c)
                        Next
                    End While
                End Using
            End If
            Return l
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Workbook
            Get
                Return Lista(Index - 1)
            End Get
        End Property
    End Class

    Public Class Workbook
        Private Shared Contador As Integer
        Friend ReadOnly App As Application
        Friend ReadOnly Numero As Integer
        Public ReadOnly Property Worksheets() As Sheets

        Friend Sub New(ByVal a As Application)
            App = a
            Contador += 1
            Numero = Contador
            Worksheets = New Sheets(Me)
        End Sub

        Friend Sub Guardar()
            For Each h As Worksheet In Worksheets.Lista
                h.Guardar()
            Next
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Lista As New List(Of Worksheet)

        Friend Sub New(ByVal l As Workbook)
            ' A new workbook has only the sheet Hoja1 here, while Excel creates the number of
            ' sheets its SheetsInNewWorkbook setting gives.
            Lista.Add(New Worksheet(l, "Hoja1"))
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Worksheet
            Get
                Return Lista(Index - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend Const MaxFila As Integer = 1048576
        Friend Const MaxColumna As Integer = 16384
        Friend ReadOnly Libro As Workbook
        Friend ReadOnly Celdas As New Dictionary(Of (Integer, Integer), Object)
        Friend Activa As (Integer, Integer) = (1, 1)

        Public Property Name() As String
        Public Property Visible() As XlSheetVisibility = XlSheetVisibility.xlSheetVisible
        Public ReadOnly Property PageSetup() As New PageSetup

        Friend Sub New(ByVal l As Workbook, ByVal nombre As String)
            Libro = l
            Name = nombre
        End Sub

        Public ReadOnly Property Cells() As Range
            Get
                Return New Range(Me, 1, 1, MaxFila, MaxColumna)
            End Get
        End Property

        Public ReadOnly Property Columns() As Range
            Get
                Return Cells
            End Get
        End Property

        Public Function Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Dim r As Range = Rango(CStr(Cell1))
            If Cell2 Is Nothing OrElse TypeOf Cell2 Is Missing Then Return r
            Dim r2 As Range = Rango(CStr(Cell2))
            Return New Range(Me, Math.Min(r.F1, r2.F1), Math.Min(r.C1, r2.C1), Math.Max(r.F2, r2.F2), Math.Max(r.C2, r2.C2))
        End Function

        ' Direcciones "A1", "A1:B2" y columnas enteras "A:B".
        Friend Function Rango(ByVal direccion As String) As Range
            Dim partes() As String = direccion.ToUpperInvariant().Replace("$", "").Split(":"c)
            Dim f1, c1, f2, c2 As Integer
            Celda(partes(0), f1, c1, 1)
            Celda(partes(partes.Length - 1), f2, c2, MaxFila)
            Return New Range(Me, f1, c1, f2, c2)
        End Function

        Private Shared Sub Celda(ByVal texto As String, ByRef fila As Integer, ByRef columna As Integer, ByVal filaSinNumero As Integer)
            Dim i As Integer = 0
            columna = 0
            While i < texto.Length AndAlso Char.IsLetter(texto(i))
                columna = columna * 26 + (AscW(texto(i)) - AscW("A"c) + 1)
                i += 1
            End While
            fila = If(i < texto.Length, CInt(texto.Substring(i)), filaSinNumero)
        End Sub

        ' Pega en la celda activa el texto copiado: una fila por línea, una celda por tabulador.
        Public Sub PasteSpecial(Optional ByVal Format As Object = Nothing, Optional ByVal Link As Object = Nothing, Optional ByVal DisplayAsIcon As Object = Nothing)
            ' Format, Link and DisplayAsIcon are ignored, and only text copied with the Word
            ' stub's Selection.Copy is pasted; Excel's PasteSpecial reads the system clipboard.
            Dim texto As String = Global.Microsoft.Office.Interop.Word.Portapapeles.Texto
            If texto Is Nothing Then Return
            Dim lineas() As String = texto.Replace(vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10))
            For f As Integer = 0 To lineas.Length - 1
                Dim campos() As String = lineas(f).Split(ChrW(9))
                For c As Integer = 0 To campos.Length - 1
                    If campos(c) <> "" Then Celdas((Activa.Item1 + f, Activa.Item2 + c)) = campos(c)
                Next
            Next
            Cambio()
        End Sub

        ' Con el libro a la vista, cada cambio se vuelve a escribir en el archivo.
        Friend Sub Cambio()
            If Libro.App.Visible Then Guardar()
        End Sub

        Friend Sub Guardar()
            If Celdas.Count = 0 Then Return
            Dim filas As Integer = Celdas.Keys.Max(Function(k) k.Item1)
            Dim cols As Integer = Celdas.Keys.Max(Function(k) k.Item2)
            Dim sb As New StringBuilder
            For f As Integer = 1 To filas
                Dim campos(cols - 1) As String
                For c As Integer = 1 To cols
                    Dim v As Object = Nothing
                    Celdas.TryGetValue((f, c), v)
                    campos(c - 1) = Csv(Convert.ToString(v))
                Next
                sb.AppendLine(String.Join(",", campos))
            Next
            Dim nombre As String = "Excel_Libro" & Libro.Numero & "_" & Name
            For Each ch As Char In Path.GetInvalidFileNameChars()
                nombre = nombre.Replace(ch, "_"c)
            Next
            File.WriteAllText(Path.Combine(Path.GetTempPath(), nombre & ".csv"), sb.ToString(), Encoding.UTF8)
        End Sub

        Private Shared Function Csv(ByVal s As String) As String
            If s.IndexOfAny({","c, """"c, ChrW(10), ChrW(13)}) < 0 Then Return s
            Return """" & s.Replace("""", """""") & """"
        End Function
    End Class

    Public Class Range
        Friend ReadOnly Hoja As Worksheet
        Friend ReadOnly F1, C1, F2, C2 As Integer
        Private Combinada As Boolean

        Friend Sub New(ByVal h As Worksheet, ByVal fila1 As Integer, ByVal col1 As Integer, ByVal fila2 As Integer, ByVal col2 As Integer)
            Hoja = h
            F1 = fila1 : C1 = col1 : F2 = fila2 : C2 = col2
        End Sub

        ' Cells(fila, columna) relativo al rango, o Columns("A:B") por dirección.
        Default Public Property Item(ByVal RowIndex As Object, Optional ByVal ColumnIndex As Object = Nothing) As Object
            Get
                If ColumnIndex Is Nothing AndAlso TypeOf RowIndex Is String Then Return Hoja.Rango(CStr(RowIndex))
                Dim f As Integer = F1 + CInt(RowIndex) - 1
                Dim c As Integer = C1 + CInt(ColumnIndex) - 1
                Return New Range(Hoja, f, c, f, c)
            End Get
            Set(ByVal value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ' Un rango combinado guarda el valor sólo en su primera celda.
        Public Property Value() As Object
            Get
                Dim v As Object = Nothing
                Hoja.Celdas.TryGetValue((F1, C1), v)
                Return v
            End Get
            Set(ByVal value As Object)
                If Combinada Then
                    Hoja.Celdas((F1, C1)) = value
                Else
                    For f As Integer = F1 To F2
                        For c As Integer = C1 To C2
                            Hoja.Celdas((f, c)) = value
                        Next
                    Next
                End If
                Hoja.Cambio()
            End Set
        End Property

        ' La fórmula se guarda como texto, sin calcularla.
        Public Property Formula() As Object
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = value
            End Set
        End Property

        ''' <summary>
        ''' Font, borders, alignment, number format and sizes are only stored in this stub and never
        ''' reach the CSV, while Excel applies them to the cells.
        ''' </summary>
        Public ReadOnly Property Font() As New Font
        Public ReadOnly Property Borders() As New Borders
        Public Property HorizontalAlignment() As Object
        Public Property NumberFormat() As Object
        Public Property ColumnWidth() As Object
        Public Property RowHeight() As Object
        Public Property WrapText() As Object

        Public ReadOnly Property Columns() As Range
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Rows() As Range
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' Does nothing in this stub; Excel's AutoFit resizes the columns or rows to fit their
        ''' contents.
        ''' </summary>
        Public Sub AutoFit()
        End Sub

        Public Sub Merge(Optional ByVal Across As Object = Nothing)
            ' Only marks the range so that a later Value goes to its first cell; Across is
            ' ignored, and other cells that are already filled keep their values, unlike Excel,
            ' which keeps only the upper-left value.
            Combinada = True
        End Sub

        Public Sub [Select]()
            Hoja.Activa = (F1, C1)
        End Sub
    End Class

    Public Class Font
        Public Property Bold() As Object
        Public Property Size() As Object
        Public Property Name() As Object
    End Class

    Public Class Borders
        Private ReadOnly Lista As New Dictionary(Of XlBordersIndex, Border)

        Default Public ReadOnly Property Item(ByVal Index As XlBordersIndex) As Border
            Get
                If Not Lista.ContainsKey(Index) Then Lista(Index) = New Border
                Return Lista(Index)
            End Get
        End Property
    End Class

    Public Class Border
        Public Property LineStyle() As Object
    End Class

    Public Class PageSetup
        Public Property Orientation() As XlPageOrientation
        Public Property TopMargin() As Double
        Public Property BottomMargin() As Double
        Public Property LeftMargin() As Double
        Public Property RightMargin() As Double
        Public Property Zoom() As Object
        Public Property CenterFooter() As String
    End Class

End Namespace

Namespace Microsoft.Office.Interop.Word

    ' Lo último copiado con Selection.Copy, que Excel pega con PasteSpecial.
    Friend Module Portapapeles
        Friend Texto As String
    End Module

    Public Enum WdAlertLevel
        wdAlertsNone = 0
    End Enum

    <ProgId("Word.Application")>
    Public Class Application
        Private mVisible As Boolean
        Public Property DisplayAlerts() As WdAlertLevel
        Public ReadOnly Property Documents() As Documents
        Public ReadOnly Property Selection() As New Selection

        Public Sub New()
            Documents = New Documents(Me)
        End Sub

        ' Al mostrarse, los documentos se escriben como texto en la carpeta temporal.
        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                ' Showing the application writes each open document as a text file in the temp
                ' folder in this stub; in Word, Visible only shows or hides the window.
                If value Then
                    For Each d As Document In Documents.Lista
                        d.Guardar()
                    Next
                End If
            End Set
        End Property

        Public Sub Quit()
            Documents.Lista.Clear()
        End Sub
    End Class

    Public Class Documents
        Friend ReadOnly Lista As New List(Of Document)
        Private ReadOnly App As Application

        Friend Sub New(ByVal a As Application)
            App = a
        End Sub

        ' Documento vacío; lo que se escribe con Selection.TypeText va a él.
        Public Function Add() As Document
            Dim d As New Document(App, "")
            Lista.Add(d)
            App.Selection.Documento = d
            Return d
        End Function

        ' Lee el archivo como texto.
        Public Function Open(ByVal FileName As Object) As Document
            Dim d As New Document(App, File.ReadAllText(CStr(FileName)))
            Lista.Add(d)
            Return d
        End Function
    End Class

    Public Class Document
        Private Shared Contador As Integer
        Private ReadOnly App As Application
        Friend Texto As String
        Private ReadOnly Numero As Integer

        Friend Sub New(ByVal a As Application, ByVal t As String)
            App = a
            Texto = t
            Contador += 1
            Numero = Contador
        End Sub

        Friend Sub Guardar()
            File.WriteAllText(Path.Combine(Path.GetTempPath(), "Word_Documento" & Numero & ".txt"), Texto, Encoding.UTF8)
        End Sub

        Public Sub [Select]()
            App.Selection.Texto = Texto
        End Sub

        Public Sub Close()
            App.Documents.Lista.Remove(Me)
        End Sub
    End Class

    Public Class Selection
        Friend Texto As String
        Friend Documento As Document

        ' Escribe el texto al final del documento agregado.
        Public Sub TypeText(ByVal Text As String)
            If Not Documento Is Nothing Then Documento.Texto &= Text
        End Sub

        Public Sub [Select]()
        End Sub

        Public Sub Copy()
            ' Copies into a field of this stub, not into the system clipboard that Word's Copy
            ' uses.
            Portapapeles.Texto = Texto
        End Sub
    End Class

End Namespace
