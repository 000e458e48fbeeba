' Stand-in for Microsoft.Office.Interop.Excel: these machines have no Excel and no COM.
' It offers only the members that frmSplitExcel calls, shaped as Excel's own, and hands
' the reading and writing of .xls and .xlsx files to NPOI.

Public Enum XlFileFormat
    xlWorkbookDefault = 51
    xlExcel8 = 56
End Enum

Public Class Application
    Public ReadOnly Property Workbooks As Workbooks
    Public Property ActiveWorkbook As Workbook
    ' No Excel window stands behind this stand-in.
    Public ReadOnly Property Hwnd As Integer = 0

    Public Sub New()
        Workbooks = New Workbooks(Me)
    End Sub

    ' No Excel process runs beside this stand-in, so there is nothing to end.
    Public Sub Quit()
    End Sub
End Class

Public Class Workbooks
    Private ReadOnly myApplication As Application

    Friend Sub New(ByVal app As Application)
        myApplication = app
    End Sub

    Public Function Open(ByVal Filename As String) As Workbook
        Using stream As New FileStream(Filename, FileMode.Open, FileAccess.Read)
            myApplication.ActiveWorkbook = New Workbook(myApplication, WorkbookFactory.Create(stream))
        End Using
        Return myApplication.ActiveWorkbook
    End Function
End Class

Public Class Workbook
    Friend ReadOnly ExcelApplication As Application
    Friend ReadOnly Book As IWorkbook

    Friend Sub New(ByVal app As Application, ByVal book As IWorkbook)
        ExcelApplication = app
        Me.Book = book
    End Sub

    Public ReadOnly Property Sheets As Sheets
        Get
            Return New Sheets(Me)
        End Get
    End Property

    ' Writes every sheet's cells as .xls for xlExcel8, else as .xlsx.
    Public Sub SaveAs(ByVal Filename As String, ByVal FileFormat As XlFileFormat, ByVal Password As String)
        If Password <> "" Then Throw New NotSupportedException("This stand-in writes no passwords.")
        Dim target As IWorkbook = If(FileFormat = XlFileFormat.xlExcel8, New HSSFWorkbook(), New XSSFWorkbook())
        For i = 0 To Book.NumberOfSheets - 1
            Worksheet.CopyCells(Book.GetSheetAt(i), target)
        Next
        Using stream As New FileStream(Filename, FileMode.Create)
            target.Write(stream)
        End Using
    End Sub

    Public Sub Close()
        Book.Close()
        If ExcelApplication.ActiveWorkbook Is Me Then ExcelApplication.ActiveWorkbook = Nothing
    End Sub
End Class

Public Class Sheets
    Private ReadOnly myWorkbook As Workbook

    Friend Sub New(ByVal book As Workbook)
        myWorkbook = book
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return myWorkbook.Book.NumberOfSheets
        End Get
    End Property

    ' Index is a 1-based position or a sheet's name; Excel hands the sheet back As Object.
    Default Public ReadOnly Property Item(ByVal Index As Object) As Object
        Get
            If TypeOf Index Is String Then
                Return New Worksheet(myWorkbook, myWorkbook.Book.GetSheetAt(myWorkbook.Book.GetSheetIndex(CStr(Index))))
            End If
            Return New Worksheet(myWorkbook, myWorkbook.Book.GetSheetAt(CInt(Index) - 1))
        End Get
    End Property
End Class

Public Class Worksheet
    Private ReadOnly myWorkbook As Workbook
    Private ReadOnly mySheet As ISheet

    Friend Sub New(ByVal book As Workbook, ByVal sheet As ISheet)
        myWorkbook = book
        mySheet = sheet
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return mySheet.SheetName
        End Get
    End Property

    Public ReadOnly Property Range(ByVal Cell1 As String) As Range
        Get
            Dim ref As New CellReference(Cell1)
            Dim row = mySheet.GetRow(ref.Row)
            Return New Range(If(row Is Nothing, Nothing, row.GetCell(ref.Col)))
        End Get
    End Property

    ' Copies the sheet into a new workbook of its own, which becomes the active workbook.
    Public Sub Copy()
        Dim book As New XSSFWorkbook()
        CopyCells(mySheet, book)
        myWorkbook.ExcelApplication.ActiveWorkbook = New Workbook(myWorkbook.ExcelApplication, book)
    End Sub

    Friend Shared Sub CopyCells(ByVal source As ISheet, ByVal target As IWorkbook)
        Dim sheet = target.CreateSheet(source.SheetName)
        For Each row As IRow In source
            Dim newRow = sheet.CreateRow(row.RowNum)
            For Each cell In row.Cells
                Dim newCell = newRow.CreateCell(cell.ColumnIndex)
                Select Case cell.CellType
                    Case CellType.String : newCell.SetCellValue(cell.StringCellValue)
                    Case CellType.Numeric : newCell.SetCellValue(cell.NumericCellValue)
                    Case CellType.Boolean : newCell.SetCellValue(cell.BooleanCellValue)
                    Case CellType.Formula : newCell.SetCellFormula(cell.CellFormula)
                    Case CellType.Error : newCell.SetCellErrorValue(cell.ErrorCellValue)
                End Select
            Next
        Next
    End Sub
End Class

Public Class Range
    Private ReadOnly myCell As ICell

    Friend Sub New(ByVal cell As ICell)
        myCell = cell
    End Sub

    ' Text as String, a number as Double, true/false as Boolean, an empty cell as Nothing;
    ' a formula gives its last computed result.
    Public ReadOnly Property Value As Object
        Get
            If myCell Is Nothing Then Return Nothing
            Dim type = If(myCell.CellType = CellType.Formula, myCell.CachedFormulaResultType, myCell.CellType)
            Select Case type
                Case CellType.String : Return myCell.StringCellValue
                Case CellType.Numeric : Return myCell.NumericCellValue
                Case CellType.Boolean : Return myCell.BooleanCellValue
            End Select
            Return Nothing
        End Get
    End Property
End Class
