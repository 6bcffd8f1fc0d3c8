' Stand-in for Excel, a host program that cannot be had here: only the members that doexcel
' (src/Form1.vb) calls. The workbook work on the real .xls files is handed to NPOI.
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Public Class Application
    Public Visible As Boolean
    Public ReadOnly Workbooks As New Workbooks()

    Public Sub Quit()
    End Sub
End Class

Public Class Workbooks
    Public Function Open(ByVal path As String) As Workbook
        Using fs As New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read)
            Return New Workbook With {.book = New HSSFWorkbook(fs)}
        End Using
    End Function
End Class

Public Class Workbook
    Friend book As HSSFWorkbook

    Public ReadOnly Property Worksheets(ByVal index As Integer) As Worksheet
        Get
            Return New Worksheet With {.sheet = book.GetSheetAt(index - 1)}
        End Get
    End Property

    Public Sub SaveAs(ByVal path As String)
        Using fs As New IO.FileStream(path, IO.FileMode.Create)
            book.Write(fs)
        End Using
    End Sub

    Public Sub Close()
        book.Close()
    End Sub
End Class

Public Class Worksheet
    Friend sheet As ISheet

    Public Sub Activate()
        sheet.Workbook.SetActiveSheet(sheet.Workbook.GetSheetIndex(sheet))
    End Sub

    ' Column by its letters, as "k" or "CC"; rows and columns count from 1.
    Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As String) As Range
        Get
            Return New Range With {.cell = CellUtil.GetCell(CellUtil.GetRow(row - 1, sheet), CellReference.ConvertColStringToIndex(column))}
        End Get
    End Property
End Class

Public Class Range
    Friend cell As ICell

    ' The value as the cell shows it.
    Public ReadOnly Property Text As String
        Get
            Return New DataFormatter().FormatCellValue(cell, cell.Sheet.Workbook.GetCreationHelper().CreateFormulaEvaluator())
        End Get
    End Property

    Public WriteOnly Property Value As Object
        Set(ByVal v As Object)
            cell.SetCellValue(CStr(v))
        End Set
    End Property
End Class
