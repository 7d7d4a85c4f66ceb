' Clicking the button starts a visible Excel instance, opens a price template workbook from a
' fixed path and renames its first worksheet "Precio Base". The whole sheet's cell range is then
' taken into a variable; the load handler does nothing.
Imports System.Data.OleDb
Imports ManipulaDatos
Partial Public Class prototipo2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim app As New Excel.ApplicationClass()
        Dim workbook As Excel.Workbook
        Dim workbooks As Excel.Workbooks
        Dim sheets As Excel.Sheets
        Dim worksheet As Excel.Worksheet
        Dim x As Excel.Range
        Dim fuente As String = "E:\SisCatastro\Images\Plantillas\plantillaPrecioBase.xls"
        Dim ds As DataTable

        app.Visible = True
        ' With alerts off, Excel shows no confirmation dialogs while the user watches this
        ' instance.
        app.DisplayAlerts = False


        workbooks = app.Workbooks
        Dim fn As String
        workbooks.Open("E:\SisCatastro\Images\Plantillas\plantillaPrecioBase.xls")
        ' Excel collections are 1-based, so index 1 is the first open workbook, which in this new
        ' instance is the template.
        workbook = workbooks(1)
        sheets = workbook.Worksheets
        worksheet = sheets(1)
        worksheet.Name = "Precio Base"
        ' Cells spans every cell on the sheet.
        x = worksheet.Cells


    End Sub

End Class
